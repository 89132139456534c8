Imports RiverControl

Partial Public Class ucAttendList
    Inherits GalnoZo.uc00UserControl

    Public WithEvents btnMemberInfoPopupCoupon As RiverControl.RiverButtonTop
    Public WithEvents btnAttendDaySms As RiverControl.RiverButtonTop
    Public WithEvents btnSelectReverse As RiverControl.RiverButtonTop
    Public WithEvents btnDeSelectAll As RiverControl.RiverButtonTop
    Public WithEvents btnSelectAll As RiverControl.RiverButtonTop
    Public WithEvents Label17 As Label
    Public WithEvents Label12 As Label
    Public WithEvents btnAttendCheck As RiverControl.RiverButtonTop
    Public WithEvents btnAttendListSms As RiverControl.RiverButtonTop
    Public WithEvents btnAttendBoardSms As RiverControl.RiverButtonTop
    Public WithEvents btnCouponPrint As RiverControl.RiverButtonTop
    Public WithEvents btnAttendDayCall As RiverControl.RiverButtonTop
    Public WithEvents btnAttendListCall As RiverControl.RiverButtonTop
    Public WithEvents btnAttendBoardCall As RiverControl.RiverButtonTop
    Public WithEvents btnCouponCall As RiverControl.RiverButtonTop

    Private Sub ucAttendList_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


        ' Each source combo must be filled before it is copied, so the matching filters on the
        ' other tabs get the same items.
        Call fnSetAutoComboMemberStatus(cboMemberStatus, "회원 등록 상태", 1)
        Call rccode.fnSetComboCopy(cboMemberStatus, cboMemberStatusDay)
        Call rccode.fnSetComboCopy(cboMemberStatus, cboMemberStatusBoard)

        Call fnSetAutoComboGroup(cboMemberGroup, "그룹 선택")
        Call rccode.fnSetComboCopy(cboMemberGroup, cboMemberGroupDay)
        Call rccode.fnSetComboCopy(cboMemberGroup, cboMemberGroupBoard)

        ' The coach list is filled on the Day combo, which is the source for the other two.
        Call fnSetAutoComboLoginUserName(cboUserNameDay, "코치 선택")
        Call rccode.fnSetComboCopy(cboUserNameDay, cboUserName)
        Call rccode.fnSetComboCopy(cboUserNameDay, cboUserNameBoard)

        dtpCouponDate.fnSetDateThisMonth()

        ' Each permission flag switches the same button on all four tabs.
        btnAttendDaySms.Enabled = VARS_SMS_TF
        btnAttendListSms.Enabled = VARS_SMS_TF
        btnAttendBoardSms.Enabled = VARS_SMS_TF
        btnCouponSms.Enabled = VARS_SMS_TF

        btnAttendListExcel.Enabled = VARS_EXCEL_TF
        btnAttendDayExcel.Enabled = VARS_EXCEL_TF
        btnAttendBoardExcel.Enabled = VARS_EXCEL_TF
        btnCouponExcel.Enabled = VARS_EXCEL_TF


        btnAttendDayPrint.Enabled = VARS_PRINT_TF
        btnAttendListPrint.Enabled = VARS_PRINT_TF
        btnAttendBoardPrint.Enabled = VARS_PRINT_TF
        btnCouponPrint.Enabled = VARS_PRINT_TF

        ' Set only after the combos and buttons are ready, just before the first refresh.
        FORM_LOAD_COMPLETE_TF = True

        Call update_list()
    End Sub

    ''' <summary>
    ''' Starts a background refresh of the attendance list, or cancels the one already running. A
    ''' refresh requested while the worker is busy runs once the cancelled run completes.
    ''' </summary>
    Private Sub update_list()
        ' Does nothing until ucAttendList_Load sets the flag, so nothing runs while the filter combos are
        ' still being filled.
        If FORM_LOAD_COMPLETE_TF = False Then Return

        If BackgroundWorker1.IsBusy Then
            ' The request runs again when the cancelled run completes. CancelAsync throws unless
            ' WorkerSupportsCancellation is True.
            blnReloadAfterCancel = True
            BackgroundWorker1.CancelAsync()
            Exit Sub
        Else
            ' The progress panel is reset and shown only when a new run actually starts.
            ' RunWorkerAsync throws if the worker is busy, which the branch above rules out.
            ProgressBar1.Value = 0
            txtRate.Text = "0%"
            pnlProgress.Visible = True
            pnlProgress.BringToFront()

            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

End Class
