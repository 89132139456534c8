Imports RiverControl.RcUserLib
Imports System.Data.SqlClient

Public Class frmUserRegisterStep3
    Inherits frm00ShowDialog


    ''' <summary>
    ''' Set only after a successful duplicate check, and sbInputValidate requires it before enabling
    ''' OK; it is never cleared, because the ID box is locked at that point.
    ''' </summary>
    Private blnUserIdAuthTF As Boolean = False

    Private Sub frmUserRegisterStep3_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub


    Public Function fnGetUserId() As String
        ' Lower-cased so the returned ID matches the form that the duplicate check sent to the
        ' server.
        Return txtUserId.Text.ToLower
    End Function

    Public Function fnGetUserPwd() As String
        '2016.7.6 Md5 해쉬값 Salt 입력하여 추가 패스워드 암호화
        Return fnGetMD5("ho" & txtUserPwd.Text & "use")
    End Function
    ''' <summary>
    ''' Always six mask characters whatever the real password length, so the length is never shown.
    ''' </summary>
    Public Function fnGetUserPwdMask() As String
        Return StrDup(6, "●")
    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' The dialog closes only on Yes; answering No keeps it open with its inputs intact.
        If (FUNC_MSGBOX.ShowMsg("회원가입을 취소하시겠습니까?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = DialogResult.Yes) Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    Private Sub btnDupliCheck_Click(sender As Object, e As EventArgs) Handles btnDupliCheck.Click


        ' Short IDs are rejected before any server call is made.
        If (txtUserId.Text.Length < 6) Then
            FUNC_MSGBOX.ShowMsg("아이디는 6자 이상으로 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If (Not fnValidSpCharTF(txtUserId.Text)) Then
            FUNC_MSGBOX.ShowMsg("아이디에 특수 문자는 사용할 수 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try

            Cursor = Cursors.WaitCursor
            ' Lower-cased before the query so the check and fnGetUserId use the same form; for
            ' example, "Hello1" is checked as "hello1".
            txtUserId.Text = txtUserId.Text.ToLower

            ' A count above zero means the ID is already taken; the result is cast to Integer, so
            ' a non-numeric reply throws and goes to the Catch.
            If (CType(DBREQ.fnGetServerReqScalar("CS_USER_SELECT_DUPLICHECK",
                                           New SqlParameter("@UserId", txtUserId.Text)), Integer)) > 0 Then

                FUNC_MSGBOX.ShowMsg("아쉽지만 누군가 사용중인 아이디입니다.", MsgBoxStyle.Exclamation)
                txtUserId.Focus()
            Else
                FUNC_MSGBOX.ShowMsg("멋진 아이디입니다. 사용해도 좋습니다.", MsgBoxStyle.Information)
                ' Locking the box and button stops the approved ID from being edited afterwards.
                txtUserId.Enabled = False
                btnDupliCheck.Enabled = False

                blnUserIdAuthTF = True
                ' Passwords may already be valid before the ID is approved, so OK is re-evaluated
                ' here.
                sbInputValidate()
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub txtUserPwd_TextChanged(sender As Object, e As EventArgs) Handles txtUserPwd.TextChanged
        sbInputValidate()
    End Sub

    Private Sub txtUserPwd2_TextChanged(sender As Object, e As EventArgs) Handles txtUserPwd2.TextChanged
        sbInputValidate()
    End Sub
    Private Sub sbInputValidate()

        ' Disabled first so every early exit leaves OK off.
        btnOk.Enabled = False
        If (txtUserPwd.Text.Length = 0 And txtUserPwd2.Text.Length = 0) Then Exit Sub

        ' For example, "abc123" in both boxes with an approved ID enables OK; "abc12", or two
        ' different entries, does not.
        If (txtUserPwd.Text.Length >= 6 AndAlso txtUserPwd.Text = txtUserPwd2.Text) Then
            If (blnUserIdAuthTF) Then
                btnOk.Enabled = True
            End If
        End If

    End Sub

End Class
