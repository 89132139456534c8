Imports RiverControl
Imports System.Data.SqlClient
Public Class frmUserPwdConfirm
    ''' <summary>
    ''' 비밀번호 확인화면 로드
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">EventArgs</param>
    Private Sub frmUserPwdConfirm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The ID is filled from the login, so only the password has to be typed.
        txtUserId.Text = VARS_LOGIN_USER_ID
    End Sub

    ''' <summary>
    ''' 필수 입력항목 확인
    ''' </summary>
    ''' <returns></returns>
    Private Function fnFormValidCheck() As Boolean
        ' The controls are disabled before the check. btnOk_Click enables them again when
        ' validation fails, and its Finally does so after the query.
        pnlMain.Enabled = False : btnOk.Enabled = False : btnCancel.Enabled = False
        ' Only emptiness is checked here; whether the password matches is decided by the
        ' procedure.
        If txtOldPwd.Text.Length = 0 Then
            ShowMsg("비밀번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtOldPwd.Focus()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' 확인
    ''' </summary>
    ''' <param name="sender">Object</param>
    ''' <param name="e">EventArgs</param>
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If fnFormValidCheck() = False Then
            pnlMain.Enabled = True : btnOk.Enabled = True : btnCancel.Enabled = True
            Exit Sub
        End If

        Try
            Cursor = Cursors.WaitCursor

            ' A scalar result greater than 0 means the password matched for this user and login.
            Dim iRtn As Integer = DBCONN.fnGetExecProcScalar(0, _
                                                            "CS_USER_SELECT_PWD_CONFIRM", _
                                                             New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                                                             New SqlParameter("@LoginKey", VARS_LOGIN_LOGINUSER_KEY), _
                                                             New SqlParameter("@UserPwd", RcUserLib.fnGetMD5("ho" + txtOldPwd.Text + "use")) _
                                                             )

            ' The work log entry and the OK result follow only a match. On a mismatch the dialog
            ' stays open for another try.
            If iRtn > 0 Then
                Call fnAddWorking(WORK_RUN, "비밀번호 확인", 0)
                ShowMsg("비밀번호가 확인되었습니다.", MsgBoxStyle.Information)

                ' Setting DialogResult on a modal form closes it and returns OK to the caller.
                DialogResult = Windows.Forms.DialogResult.OK

            Else
                ShowMsg("비밀번호를 확인하여 주세요.", MsgBoxStyle.Exclamation)

            End If


        Catch ex As Exception
            Call fnErrorReport(Text, ex)
        Finally
            ' Runs after a match, a mismatch or an exception, so the form never stays disabled.
            pnlMain.Enabled = True : btnOk.Enabled = True : btnCancel.Enabled = True
            Cursor = Cursors.Default
        End Try
    End Sub
End Class
