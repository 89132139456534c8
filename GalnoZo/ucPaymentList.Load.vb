' Fills the filter combo boxes, switches off tabs and export, SMS and print buttons according to
' global flags, and then loads the list for the selected tab on a BackgroundWorker. Every reload
' goes through update_list. It does nothing until the load handler sets FORM_LOAD_COMPLETE_TF. If
' a worker is already running, it records a pending reload and cancels the worker.
' RunWorkerCompleted then hides the progress panel and starts the pending reload. Changing tabs
' clears the member, payment and account keys before reloading, so no selection carries over from
' the previous tab.
Partial Public Class ucPaymentList
    Inherits uc00UserControl

    Public WithEvents Panel24 As Panel
    Public WithEvents btnInnoPayLink As RiverControl.RiverButtonTop
    Public WithEvents Label36 As Label
    Public WithEvents btnInnoPayCall As RiverControl.RiverButtonTop
    Public WithEvents btnInnoPayCancel As RiverControl.RiverButtonTop
    Public WithEvents btnInnoPayPrint As RiverControl.RiverButtonTop
    Public WithEvents Label34 As Label
    Public WithEvents btnInnoPayMemberPopup As RiverControl.RiverButtonTop
    Public WithEvents btnInnoPaySms As RiverControl.RiverButtonTop
    Public WithEvents btnInnoPayExcel As RiverControl.RiverButtonTop
    Public WithEvents Label35 As Label
    Public WithEvents btnInnoPayRefresh As RiverControl.RiverButtonTop
    ''' <summary>
    ''' True only between a cancel request and the next RunWorkerCompleted, so at most one queued
    ''' reload exists however many times update_list is called while the worker is busy.
    ''' </summary>
    Private blnReloadPending As Boolean = False

    Private Sub ucPaymentList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '그룹 리스트
        Call FUNC_COMBO.fnSetAutoComboGroup(cboMemberGroup, "그룹 선택")
        ' The copies read cboMemberGroup's items, so the source combo must be filled first; the
        ' same order applies to the product and user copies below.
        Call RiverControl.RcCode.fnSetComboCopy(cboMemberGroup, cboMemberGroupKsCat)
        Call RiverControl.RcCode.fnSetComboCopy(cboMemberGroup, cboMemberGroup2)
        Call RiverControl.RcCode.fnSetComboCopy(cboMemberGroup, cboMemberGroup3)

        '프로그램 리스트
        Call FUNC_COMBO.fnSetAutoComboProduct(cboProduct, "프로그램 선택")
        Call RiverControl.RcCode.fnSetComboCopy(cboProduct, cboProduct2)

        '결제 방법 리스트
        Call FUNC_COMBO.fnSetAutoComboPayMethod(cboPayMethod, "납부 방법")

        '로그인 가능한 유저 리스트
        Call FUNC_COMBO.fnSetAutoComboLoginUserName(cboUserName, "수납자 선택")
        Call RiverControl.RcCode.fnSetComboCopy(cboUserName, cboUserName2)


        '결과 구분 리스트
        cboResultDiv.Items.Add(New RiverControl.RcCode("결과 구분", 0))
        cboResultDiv.Items.Add(New RiverControl.RcCode("성공건", 1))
        cboResultDiv.Items.Add(New RiverControl.RcCode("실패건", 2))
        ' Index 0 is the header entry with code 0, so the list starts filtered to successful rows
        ' rather than showing all results.
        cboResultDiv.SelectedIndex = 1 '성공건

        '거래 구분 리스트
        cboKsCodeDiv.Items.Add(New RiverControl.RcCode("거래 구분", 0))
        cboKsCodeDiv.Items.Add(New RiverControl.RcCode("신용거래", 1))
        cboKsCodeDiv.Items.Add(New RiverControl.RcCode("-신용승인", 2))
        cboKsCodeDiv.Items.Add(New RiverControl.RcCode("-신용취소", 3))
        cboKsCodeDiv.Items.Add(New RiverControl.RcCode("현금거래", 4))
        cboKsCodeDiv.Items.Add(New RiverControl.RcCode("-현금승인", 5))
        cboKsCodeDiv.Items.Add(New RiverControl.RcCode("-현금취소", 6))
        cboKsCodeDiv.SelectedIndex = 0 '전체

        '적립 구분 리스트 (적립/차감)
        cboPointDiv.Items.Add(New RiverControl.RcCode("적립 구분", 0))
        cboPointDiv.Items.Add(New RiverControl.RcCode("적립", 1))
        ' Deductions carry code -1, so the code's sign matches the point direction, while 0 stays
        ' the unfiltered header entry.
        cboPointDiv.Items.Add(New RiverControl.RcCode("차감", -1))
        cboPointDiv.SelectedIndex = 0 '전체

        ' Without member-payment permission, the payment, card-approval and monthly-sales tabs are
        ' removed entirely rather than only disabled.
        If VARS_MEMBER_PAYMENT_TF = False Then
            tabTable.Dispose()
            tabKsNet.Dispose()
            TabPage2.Dispose()
        End If

        btnPaymentSms.Enabled = VARS_SMS_TF
        btnKsCatSms.Enabled = VARS_SMS_TF
        btnUnPaySms.Enabled = VARS_SMS_TF
        btnRefundSms.Enabled = VARS_SMS_TF
        btnPointSms.Enabled = VARS_SMS_TF

        btnPaymentExcel.Enabled = VARS_EXCEL_TF
        btnKsCatExcel.Enabled = VARS_EXCEL_TF
        btnUnPayExcel.Enabled = VARS_EXCEL_TF
        btnRefundExcel.Enabled = VARS_EXCEL_TF
        btnMonthlyExcel.Enabled = VARS_EXCEL_TF
        txtPointExcel.Enabled = VARS_EXCEL_TF

        btnPaymentPrint.Enabled = VARS_PRINT_TF
        btnKsCatPrint.Enabled = VARS_PRINT_TF
        btnUnPayPrint.Enabled = VARS_PRINT_TF
        btnRefundPrint.Enabled = VARS_PRINT_TF
        btnMonthlyPrint.Enabled = VARS_PRINT_TF
        txtPointPrint.Enabled = VARS_PRINT_TF

        ' The flag is set only after all combos are populated, so this call is the first one to
        ' get past the guard in update_list.
        FORM_LOAD_COMPLETE_TF = True
        Call update_list()
    End Sub

    Private Sub update_list()
        ' Calls made while the form is still loading are dropped; the load handler issues the
        ' first real load itself.
        If FORM_LOAD_COMPLETE_TF = False Then Exit Sub

        '이미 백그라운드 프로그램이 돌아간다면 중지
        If BackgroundWorker1.IsBusy Then
            ' This asks the running load to stop and returns. The new load starts from
            ' RunWorkerCompleted once the running one has finished.
            blnReloadPending = True
            BackgroundWorker1.CancelAsync()
            Exit Sub
        Else
            'progress bar 초기화
            ProgressBar1.Value = 0
            ' The progress display is reset before each run, so a restarted load does not show the
            ' previous run's percentage.
            txtRate.Text = "0%"
            pnlProgress.Visible = True
            pnlProgress.BringToFront()

            '백그라운드에서 프로그램 실행
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' The worker dispatches on the selected tab's name. A tab with no matching case loads
            ' nothing, and the worker still completes normally.
            Select Case TabControl1.SelectedTab.Name
                Case tabTable.Name
                    Call UpdateList_Payment() '수납 테이블(tbMemberPayment)
                Case tabKsNet.Name
                    Call UpdateList_KsCat() '카드 승인 취소(tbKsCat)
                Case tabInnoPay.Name
                    Call UpdateList_InnoPay() '이노페이 현금영수증 발급 내역
                Case TabPage1.Name
                    Call UpdateList_UnPay() '미수금
                Case TabPage2.Name
                    Call UpdateList_MemberMonthly() '월 매출
                Case TabPage3.Name
                    Call UpdateList_Point() '포인트 적립/차감
                Case TabPage4.Name
                    Call UpdateList_Refund() '환불
            End Select

        Catch ex As Exception
            ' Errors are reported here and not rethrown, so RunWorkerCompleted runs with no error
            ' set and the progress panel is still hidden.
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ' ProgressPercentage must fall within the bar's Minimum to Maximum range, or setting Value
        ' throws ArgumentOutOfRangeException.
        ProgressBar1.Value = e.ProgressPercentage
        txtRate.Text = ProgressBar1.Value & " %"
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' The panel is hidden whether the run finished or was cancelled; a pending reload shows it
        ' again in update_list.
        pnlProgress.Visible = False
        If blnReloadPending Then
            ' The flag is cleared before calling update_list, so the restarted run is not itself
            ' treated as pending.
            blnReloadPending = False
            Call update_list()
        End If
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' The keys are zeroed before reloading, so no row key picked on the previous tab reaches
        ' actions on the new tab.
        intMemberKey = 0
        intPaymentKey = 0
        intAccountKey = 0
        Call update_list()
    End Sub
End Class
