Imports System.Data.SqlClient
Imports RiverControl

''' <summary>
''' Lets a user withdraw their account. btnOk_Click validates the three fields and asks for
''' confirmation, then runs CS_USER_SECEDE and, on success, clears the login values in VARS.
''' </summary>
Public Class frmUserSecede

    Private Sub frmUserSecede_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' In test mode the id box shows a placeholder and all inputs and the OK button are
        ' disabled, so a withdrawal cannot be started from this form.
        If VARS.VARS_LOGIN_TEST_MODE_TF = True Then
            '엔트로FIT 데모 계정..에서 탈퇴 실행 못하도록..
            Me.txtUserEmailId.Text = "데모 모드"
            txtUserEmailId.Enabled = False
            txtUserPwd.Enabled = False
            txtLastFeed.Enabled = False
            btnOk.Enabled = False
        End If
    End Sub

    Private Function fnFormValidCheck() As Boolean

        ' Controls are locked before any check; when this returns False, btnOk_Click re-enables
        ' them, so each early Return depends on that caller.
        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False

        ' Fields are checked in the order id, password, last message, and only the first empty one
        ' is reported.
        If txtUserEmailId.Text.Length = 0 Then

            FUNC_MSGBOX.ShowMsg("아이디를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False

        ElseIf txtUserPwd.Text.Length = 0 Then

            FUNC_MSGBOX.ShowMsg("비밀번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False

        ElseIf txtLastFeed.Text.Length = 0 Then

            FUNC_MSGBOX.ShowMsg("마지막으로 전달할 말씀을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False

        Else
            '입력 확인..
            If FUNC_MSGBOX.ShowMsg("정말로 회원 탈퇴를 하시겠습니까? (마지막 확인 질문입니다.)", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = DialogResult.No Then

                Return False

            End If

        End If

        Return True

    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click

        If fnFormValidCheck() = False Then

            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Exit Sub

        End If

        Try

            Me.Cursor = Cursors.WaitCursor

            ' The password is sent as the MD5 of "ho" + password + "use", so it only matches a
            ' value stored with the same wrapping.
            Dim intResult As Integer = CInt(DBCONN.fnGetExecProcScalar(0, "CS_USER_SECEDE",
                                                                  {New SqlParameter("@UserEmailId", txtUserEmailId.Text),
                                                                   New SqlParameter("@UserPwd", RcUserLib.fnGetMD5("ho" + txtUserPwd.Text + "use")),
                                                                   New SqlParameter("@LastFeed", txtLastFeed.Text)}))

            ' A positive scalar counts as success; zero or less means the id and password did not
            ' match.
            If intResult > 0 Then

                VARS.VARS_LOGIN_USER_KEY = 0
                VARS.VARS_LOGIN_USER_NAME = ""
                VARS.VARS_LOGIN_USER_TEL = ""
                VARS.VARS_LOGIN_USER_MOBILE = ""

                FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "회원 탈퇴", 0)

                FUNC_MSGBOX.ShowMsg("회원 탈퇴가 완료되었습니다. 감사합니다.", MsgBoxStyle.Information)
                ' When the form is shown with ShowDialog, this closes it and returns OK to the
                ' caller.
                Me.DialogResult = DialogResult.OK

            Else

                FUNC_MSGBOX.ShowMsg("일치하는 정보가 없습니다. 다시 입력하여 주세요.", MsgBoxStyle.Exclamation)

            End If

        Catch ex As Exception

            ' The form title is passed as context for the report; Finally still restores the
            ' controls and cursor.
            FUNC_COMMON.fnErrorReport(Text, ex)

        Finally

            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Me.Cursor = Cursors.Default

        End Try

    End Sub

End Class
