Public Class frmNewUserGreeting
    ''' <summary>
    ''' The steps form a chain: each handler opens its settings dialog modally and, once that dialog
    ''' closes, enables the next step's button, whatever result the dialog returned.
    ''' </summary>
    Private Sub btnStep1_Click(sender As Object, e As EventArgs) Handles btnStep1.Click
        Try
            ' The Using block disposes the dialog as soon as ShowDialog returns.
            Using frmTmp As New frmConfigShopInfo(0)
                frmTmp.ShowDialog()
            End Using
            ' This runs only if the dialog returns without throwing; an exception skips it, so
            ' step 2 stays disabled and the error goes to fnErrorReport instead.
            btnStep2.Enabled = True
            lblStepMsg.fnSetText = "사업자 정보를 등록하여 주시기 바랍니다."
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnStep2_Click(sender As Object, e As EventArgs) Handles btnStep2.Click
        Try
            Using frmTmp As New frmConfigCompanyInfo(0)
                frmTmp.ShowDialog()
            End Using
            btnStep3.Enabled = True
            lblStepMsg.fnSetText = "엔트로FIT의 시스템 설정을 확인하여 주세요."
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnStep3_Click(sender As Object, e As EventArgs) Handles btnStep3.Click
        Try
            Using frmTmp As New frmConfigSystem("")
                frmTmp.ShowDialog()
            End Using
            btnStep4.Enabled = True
            lblStepMsg.fnSetText = "자동 알림 등의 메시지 사용 설정을 확인하여 주세요."
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnStep4_Click(sender As Object, e As EventArgs) Handles btnStep4.Click
        Try
            Using frmTmp As New frmConfigMessage("")
                frmTmp.ShowDialog()
            End Using
            btnStep5.Enabled = True
            lblStepMsg.fnSetText = "그룹, 등록 목적 등의 기초 자료를 설정하여 주세요."
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnStep5_Click(sender As Object, e As EventArgs) Handles btnStep5.Click
        Try
            ' This is the last step, so instead of enabling another step button it unlocks the
            ' checkbox and reveals btnCancel.
            Using frmTmp As New frmConfigBasic()
                frmTmp.ShowDialog()
            End Using
            chkNewUserGreetingTF.Enabled = True
            lblStepMsg.fnSetText = "설정이 완료되었습니다. 이제 엔트로FIT을 시작합니다."
            btnCancel.Visible = True
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' The checkbox state is written to user settings, and Save persists it before the form
        ' closes.
        My.Settings.CONFIG_NEW_USER_GREETING_TF = chkNewUserGreetingTF.Checked

        My.Settings.Save()

        ' Setting DialogResult on a modal form closes it and returns Cancel to the caller.
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
