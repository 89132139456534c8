' Loads the community list control. It fills two combo boxes, titles the notice box and enables
' two buttons, then starts a reload. Each reload runs on BackgroundWorker1 and fills the list for
' the selected tab while pnlProgress shows the percentage. FORM_LOAD_COMPLETE_TF blocks reloads
' until Load finishes, and blnReloadAfterCancel passes a pending reload from update_list to the
' completion handler.
Imports RiverControl

Partial Public Class ucCommunityList
    Inherits GalnoZo.uc00UserControl

    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents btnBizLogConfirm As RiverControl.RiverButtonTop
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents btnNoticeModify As RiverControl.RiverButtonTop
    Public WithEvents imgNew As System.Windows.Forms.ImageList
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents btnMemoGroup As RiverControl.RiverButtonTop
    Public WithEvents btnPlanPrint As RiverControl.RiverButtonTop
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents btnPlanExcel As RiverControl.RiverButtonTop
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' RunWorkerCompleted clears this flag and reloads once, so many requests made during one run
    ''' queue a single follow-up run.
    ''' </summary>
    Private blnReloadAfterCancel As Boolean

    Private Sub ucCommunityList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FUNC_COMBO.fnSetAutoComboLoginUserName(cboUserName, "담당자 선택")
        FUNC_COMBO.fnSetAutoComboMemoGroup(cboMemoGroup, "메모 분류")

        ' Trim applies only to the title plus suffix, so the result always starts with exactly one
        ' space.
        Me.txtNoticeTitle.Text = " " & (VARS_LOGIN_COMPANY_TITLE & " 공지사항").Trim
        ' Or evaluates both sides. A login key of 0 enables the button even without admin
        ' permission.
        Me.btnBizLogConfirm.Enabled = (VARS_LOGIN_LOGINUSER_KEY = 0) Or (VARS_ADMIN_PERMIT_TF)
        Me.btnNoticeModify.Enabled = (VARS_LOGIN_LOGINUSER_KEY = 0) Or (VARS_ADMIN_PERMIT_TF)
        ' Must be set before update_list is called, or that call does nothing.
        FORM_LOAD_COMPLETE_TF = True

        update_list()
        update_notice()


    End Sub

    Private Sub update_list()
        ' Calls made before Load sets the flag are dropped, not deferred.
        If FORM_LOAD_COMPLETE_TF = True Then
            ' A refresh asked for while a run is in progress requests cancellation, and a new
            ' run is started once the current run completes.
            If BackgroundWorker1.IsBusy <> True Then
                Me.ProgressBar1.Value = 0
                Me.txtRate.Text = "0%"
                Me.pnlProgress.Visible = True
                Me.pnlProgress.BringToFront()
                'start the asynchronous operation
                BackgroundWorker1.RunWorkerAsync()
            Else
                blnReloadAfterCancel = True
                Me.BackgroundWorker1.CancelAsync()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Exceptions are caught and reported here, so RunWorkerCompleted receives no error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try

            update_newdata()
            ' Only these three tabs load a list. Any other tab runs update_newdata alone.
            If TabControl1.SelectedTab.Name = TabPage1.Name Then
                UpdateList_Plan()
            ElseIf TabControl1.SelectedTab.Name = tabBizLog.Name Then
                UpdateList_BizLog()
            ElseIf TabControl1.SelectedTab.Name = TabPage3.Name Then
                UpdateList_Memo()
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)

        End Try

    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ' Setting Value throws if the percentage is outside ProgressBar1's Minimum to Maximum
        ' range.
        Me.ProgressBar1.Value = e.ProgressPercentage
        Me.txtRate.Text = Me.ProgressBar1.Value & " %"

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' The panel is hidden on every completion. update_list shows it again if a reload is
        ' pending.
        Me.pnlProgress.Visible = False
        If blnReloadAfterCancel Then
            blnReloadAfterCancel = False
            update_list()
        End If
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' All three keys go back to 0 before the new tab's list loads.
        intPlanKey = 0
        intBizLogKey = 0
        intMemoKey = 0
        update_list()
    End Sub

    Private Sub update_newdata()

    End Sub

End Class
