Imports System.Data.SqlClient

Public Class frmUserPwdModify
    Private Sub frmUserPwdModify_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtUserId.Text = VARS_LOGIN_USER_NAME
    End Sub

    ''' <summary>
    ''' Disables the panel and both buttons before checking; on False the caller re-enables them,
    ''' and on True they stay disabled until the Finally in btnOk_Click. Checks run in order and
    ''' stop at the first failure, e.g. a new password "abc12" with a matching confirmation passes
    ''' the empty checks but fails the length check (5 &lt; 6).
    ''' </summary>
    Private Function fnFormValidCheck() As Boolean
        'DisEnableObject
        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False
        If txtOldPwd.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("기존 비밀번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtOldPwd.Focus()
            Return False
        End If
        If txtUserPwd.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("새 비밀번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        If txtUserPwd2.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("새 비밀번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        If txtUserPwd.Text.Length < 6 Then
            FUNC_MSGBOX.ShowMsg("비밀번호가 너무 짧습니다.", MsgBoxStyle.Exclamation)
            Return False
        End If
        If txtUserPwd.Text <> txtUserPwd2.Text Then
            FUNC_MSGBOX.ShowMsg("두개의 비밀번호가 일치하지 않습니다.", MsgBoxStyle.Exclamation)
            Return False
        End If

        Return True
    End Function

    Private Overloads Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' Validation left the controls disabled, so they must be restored here before leaving.
        If fnFormValidCheck() = False Then
            'EnableObject
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Exit Sub
        End If
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim IntResult As Integer = 0

            ' A zero login-user key selects the user-level procedure; any other value uses the
            ' login-user procedure, which also receives @LoginKey.
            If VARS_LOGIN_LOGINUSER_KEY = 0 Then
                ' Both passwords get the same fixed prefix and suffix before hashing, so a match
                ' depends on the stored value being built the same way.
                IntResult = DBCONN.fnGetExecProcScalar(0, "CS_USER_UPDATE_PWD_CHANGE",
                        New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                        New SqlParameter("@OldPwd", RiverControl.RcUserLib.fnGetMD5("ho" & txtOldPwd.Text & "use")),
                        New SqlParameter("@UserPwd", RiverControl.RcUserLib.fnGetMD5("ho" & txtUserPwd.Text & "use"))
                        )
            Else
                IntResult = DBCONN.fnGetExecProcScalar(0, "CS_USER_LOGINUSER_UPDATE_PWD_CHANGE",
                        New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                        New SqlParameter("@LoginKey", VARS_LOGIN_LOGINUSER_KEY),
                        New SqlParameter("@OldPwd", RiverControl.RcUserLib.fnGetMD5("ho" & txtOldPwd.Text & "use")),
                        New SqlParameter("@UserPwd", RiverControl.RcUserLib.fnGetMD5("ho" & txtUserPwd.Text & "use"))
                        )
            End If
            ' Positive means saved, -2 means the new password equals the old one, and every other
            ' value is treated as a wrong old password.
            If IntResult > 0 Then   '저장 성공
                Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "비밀번호 변경", 0)
                FUNC_MSGBOX.ShowMsg("비밀번호가 변경되었습니다.", MsgBoxStyle.Information)
                ' On a modally shown form, setting DialogResult closes it and hands OK back to the
                ' caller.
                Me.DialogResult = DialogResult.OK
            ElseIf IntResult = -2 Then
                FUNC_MSGBOX.ShowMsg("기존 비밀번호와 같습니다.", MsgBoxStyle.Exclamation)
                ' Exit Sub inside Try still runs Finally, so the controls and cursor are restored.
                Exit Sub
            Else
                FUNC_MSGBOX.ShowMsg("기존 비밀번호를 확인하여 주세요.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Catch ex As Exception
            ' Errors are reported under the form's title and the Finally below still re-enables
            ' the form.
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            'EnableObject
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
