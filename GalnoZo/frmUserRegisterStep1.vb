''' <summary>
''' Sign-up step 1: the owner's name and a mobile number verified through frmMobileAuth. frmLogin
''' reads both after OK and passes them to CS_USER_INSERT after steps 2 and 3.
''' </summary>
Public Class frmUserRegisterStep1

    Function fnGetUserName() As String
        Return txtUserName.Text.Trim
    End Function
    Function fnGetUserMobile() As String
        Return txtUserMobile.Text.Replace("-", "")
    End Function

    Private Sub btnMobileAuth_Click(sender As Object, e As EventArgs) Handles btnMobileAuth.Click
        Try
            Dim f As New RiverControl.frmMobileAuth("엔트로FIT", My.Resources.galnozo_icon)
            If f.ShowDialog() = DialogResult.OK Then txtUserMobile.Text = f.fnGetNumber
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub sbInputValidate() Handles txtUserName.TextChanged, txtUserMobile.TextChanged
        btnOk.Enabled = fnGetUserName().Length > 0 And fnGetUserMobile().Length >= 10
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        If FUNC_MSGBOX.ShowMsg("회원가입을 취소하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = DialogResult.Yes Then
            Me.DialogResult = DialogResult.Cancel
        End If
    End Sub
End Class
