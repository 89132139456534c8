' Shows a month's payment calendar. When the pay-calendar tab is selected, a background worker
' loads weather rows for the picked year and month into a list view, one row per day, with blank
' rows filling any gaps. It then loads payments and writes each day's amount and a running total
' into both the list and the calendar control. update_list is the single entry point: it does
' nothing until Load sets the completion flag, and while busy it queues one reload that
' RunWorkerCompleted starts. Buttons export, print and open detail dialogs.
Imports System.Data.SqlClient
Imports GalnoZo.FUNC_COMMON
Imports GalnoZo.FUNC_QUERY
Imports RiverControl

Public Class ucStatusPayment
    ''' <summary>
    ''' Cleared to 0 with the other three keys on every tab change; fnCallMemberInfoPopup only opens
    ''' a popup while this is positive.
    ''' </summary>
    Private intMemberKey As Integer = 0
    Private intPaymentKey As Integer = 0
    Private intAccountKey As Integer = 0
    Private intLogisKey As Integer = 0

    ''' <summary>
    ''' Keeps update_list inert until Load has finished, so tab or date events raised while the
    ''' control is initialising start no load.
    ''' </summary>
    Dim FORM_LOAD_COMPLETE_TF As Boolean = False
    ''' <summary>
    ''' Collapses any number of requests made during a running load into a single reload after it
    ''' completes.
    ''' </summary>
    Private blnReloadPending As Boolean = False

    Private Sub ucStatusPayment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The calendar starts on today; later picker changes move it to the picker's start date.
        calPayment.fnSetDate = Now()
        btnPaymentExcel.Enabled = VARS_EXCEL_TF
        btnPaymentPrint.Enabled = VARS_PRINT_TF
        btnPaymentPrintRight.Enabled = VARS_PRINT_TF

        FORM_LOAD_COMPLETE_TF = True
        Call update_list()
    End Sub

    ''' <summary>
    ''' Public hook so the owner can trigger the same guarded reload as the refresh button.
    ''' </summary>
    Public Sub fnCallRefresh()
        Call update_list()
    End Sub
    Public Sub fnCallMemberInfoPopup()
        If intMemberKey > 0 Then
            Call FUNC_MEMBER.fnMemberPopup(ParentForm, intMemberKey)
        End If
    End Sub
    Private Sub update_list()
        If FORM_LOAD_COMPLETE_TF = True Then
            Dim strTabSelectName As String = TabControl1.SelectedTab.Name
            ' While a load is running, a new request calls CancelAsync and marks a reload, which
            ' starts when the current load completes.
            If BackgroundWorker1.IsBusy = True Then
                blnReloadPending = True
                BackgroundWorker1.CancelAsync()
            Else
                ProgressBar1.Value = 0
                txtRate.Text = "0%"
                pnlProgress.Visible = True
                pnlProgress.BringToFront()
                BackgroundWorker1.RunWorkerAsync()
            End If
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Only the pay-calendar tab has a loader; on any other tab the worker finishes without
            ' touching the list.
            If TabControl1.SelectedTab.Name = tabPayCalendar.Name Then
                Call UpdateList_PayCalendar()
            End If
        Catch ex As Exception
            ' The error is reported and swallowed, so RunWorkerCompleted still runs normally and
            ' can start a pending reload.
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ProgressBar1.Value = e.ProgressPercentage
        txtRate.Text = ProgressBar1.Value & " %"
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Runs after success, error or cancellation alike, so the progress panel always hides
        ' before any queued reload shows it again.
        pnlProgress.Visible = False
        If blnReloadPending Then
            blnReloadPending = False
            Call update_list()
        End If
    End Sub
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        intMemberKey = 0
        intPaymentKey = 0
        intAccountKey = 0
        intLogisKey = 0

        Call update_list()
    End Sub
    Private Sub UpdateList_PayCalendar()
        Dim strWeather As String = ""
        Dim i As Integer
        Dim iOrgDay As Integer = 0

        Dim ProgressCnt As Integer
        Dim lPayPriceSum As Long

        Dim lvItem As ListViewItem

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Weather is fetched for the year and month of the picker's start date; the day rows
            ' built from it are what the payment step later matches against.
            dt = DBCONN.fnGetExecProcSelect(1, "CO_CALROFEN..CS_WEATHER_SELECT", New SqlParameter() _
                                            {New SqlParameter("@RegYear", CDate(dtpPaymentDate.fnGetStartDate).Year) _
                                            , New SqlParameter("@RegMonth", CDate(dtpPaymentDate.fnGetStartDate).Month)})

            ' EndUpdate sits in Finally, so the list resumes drawing even when a query or cast
            ' throws.
            lvStatusPayment.BeginUpdate()
            lvStatusPayment.Items.Clear()

            strWeather = ""
            i = 1
            iOrgDay = 0
            ProgressCnt = 0

            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows

                    ProgressCnt += 1
                    ' Percent is floored from rows done over total, e.g. row 3 of 7 gives 42, and
                    ' the last row gives exactly 100.
                    BackgroundWorker1.ReportProgress(CInt(Math.Floor(ProgressCnt / dt.Rows.Count * 100)))

                    '날짜 체크하여 빈행 생성
                    If iOrgDay <> CInt(dr.Item("RegDay")) - 1 Then
                        ' Fills missing days before this row. With iOrgDay 0 and RegDay 3 it adds
                        ' blank rows 1 and 2; a repeated or earlier day gives an empty range and
                        ' adds nothing.
                        For i = iOrgDay + 1 To CInt(dr.Item("RegDay")) - 1
                            lvItem = lvStatusPayment.Items.Add("", 6)
                            lvItem.UseItemStyleForSubItems = False
                            lvItem.Tag = i
                            lvItem.Text = i.ToString

                            lvItem.SubItems.Add("")
                            lvItem.SubItems.Add("")
                            lvItem.SubItems.Add("")
                            lvItem.SubItems.Add("")
                        Next
                    End If

                    lvItem = lvStatusPayment.Items.Add("", 0)
                    lvItem.UseItemStyleForSubItems = False
                    ' Tag holds the day as an Integer; the payment loop finds rows by comparing it
                    ' with PayDay.
                    lvItem.Tag = CInt(dr.Item("RegDay"))

                    strWeather = dr.Item("WeatherText").ToString

                    ' Keyword groups are tested in order and the first hit wins, giving image
                    ' indexes 0 to 5; unmatched text gets 6, the same image used for blank days.
                    If InStr(strWeather, "맑음") > 0 Or InStr(strWeather, "쾌청") > 0 Then
                        lvItem.ImageIndex = 0
                    ElseIf InStr(strWeather, "구름") > 0 Then
                        lvItem.ImageIndex = 1
                    ElseIf InStr(strWeather, "흐림") > 0 Or InStr(strWeather, "안개") > 0 Or InStr(strWeather, "먼지") > 0 Then
                        lvItem.ImageIndex = 2
                    ElseIf InStr(strWeather, "비") > 0 Or InStr(strWeather, "소나기") > 0 Or InStr(strWeather, "폭풍") > 0 Then
                        lvItem.ImageIndex = 3
                    ElseIf InStr(strWeather, "눈") > 0 Then
                        lvItem.ImageIndex = 4
                    ElseIf InStr(strWeather, "뇌우") > 0 Or InStr(strWeather, "천둥") > 0 Then
                        lvItem.ImageIndex = 5
                    Else
                        lvItem.ImageIndex = 6
                    End If

                    lvItem.Text = dr.Item("RegDay").ToString
                    lvItem.SubItems.Add(strWeather)
                    lvItem.SubItems.Add("")
                    lvItem.SubItems.Add("")
                    lvItem.SubItems.Add("")
                    lvItem = Nothing
                    ' Remembers the last day written so the next row and the month-end step know
                    ' where the gap starts.
                    iOrgDay = CInt(dr.Item("RegDay"))
                Next

                ' Pads from the last weather day to the month's last day, e.g. 28 up to 30 adds
                ' rows 29 and 30. This sits inside the row-count check, so a month with no weather
                ' rows leaves the list empty.
                If iOrgDay <> CDate(dtpPaymentDate.fnGetEndDate).Day Then
                    For i = iOrgDay + 1 To CDate(dtpPaymentDate.fnGetEndDate).Day
                        lvItem = lvStatusPayment.Items.Add("", 6)
                        lvItem.UseItemStyleForSubItems = False
                        lvItem.Tag = i
                        lvItem.Text = i.ToString

                        lvItem.SubItems.Add("")
                        lvItem.SubItems.Add("")
                        lvItem.SubItems.Add("")
                        lvItem.SubItems.Add("")
                    Next
                End If
            End If

            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_PAYMENT_SELECT_PAYCAL", New SqlParameter() _
                                            {New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY) _
                                            , New SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY) _
                                            , New SqlParameter("@MemberListTF", VARS_MEMBER_LIST_TF) _
                                            , New SqlParameter("@RegYear", CDate(dtpPaymentDate.fnGetStartDate).Year) _
                                            , New SqlParameter("@RegMonth", CDate(dtpPaymentDate.fnGetStartDate).Month)})
            ' The running total is reset per load and grows in the order payments come back from
            ' the query.
            lPayPriceSum = 0
            calPayment.fnItemClear()
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    ' Every payment goes to the calendar, even when no list row carries its day.
                    calPayment.fnItemAdd(CInt(dr.Item("PayDay")), "", 0, fnFormatComma(dr.Item("PayPrice").ToString), "", -1, Color.OrangeRed, Color.White)

                    ' The sum only grows for a payment whose day has a list row. For example, 1000
                    ' on day 5 then 2500 on day 9 shows 3500 as the total on day 9.
                    For Each llvItem As ListViewItem In lvStatusPayment.Items
                        If CInt(llvItem.Tag) = CInt(dr.Item("PayDay")) Then
                            llvItem.SubItems(2).Text = fnFormatComma(dr.Item("PayPrice").ToString)
                            lPayPriceSum += dr.Item("PayPrice")
                            llvItem.SubItems(3).Text = fnFormatComma(lPayPriceSum.ToString)
                        End If
                    Next
                Next

            End If

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            lvStatusPayment.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub dtpPaymentDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpPaymentDate.DateValueChanged
        ' Keeps the calendar's month in step with the picker before reloading.
        calPayment.fnSetDate = CDate(dtpPaymentDate.fnGetStartDate)
        update_list()
    End Sub

    Private Sub btnPaymentRefresh_Click(sender As Object, e As EventArgs) Handles btnPaymentRefresh.Click
        update_list()
    End Sub

    Private Sub btnAccountDetail_Click(sender As Object, e As EventArgs) Handles btnAccountDetail.Click
        ' Opens the detail dialog for whatever date the calendar currently holds.
        Dim AccountDetailform As New frmStatusPaymentDetail(CDate(calPayment.fnGetDate))
        AccountDetailform.ShowDialog()
    End Sub

    Private Sub calPayment_CarHeaderDoubleClick(CarDay As Integer) Handles calPayment.CarHeaderDoubleClick
        ' Builds the date from the picker's year and month plus the day clicked in the calendar
        ' header.
        Dim AccountDetailform As New frmStatusPaymentDetail(New DateTime(CDate(dtpPaymentDate.fnGetStartDate).Year, CDate(dtpPaymentDate.fnGetStartDate).Month, CarDay))
        AccountDetailform.ShowDialog()
    End Sub

    Private Sub btnPaymentExcel_Click(sender As Object, e As EventArgs) Handles btnPaymentExcel.Click
        ' Exports the list view's rows using the configured code page, then records the action in
        ' the work log.
        Call RcExcel.fnExcelOutput(lvStatusPayment, "정산달력", My.Settings.CONFIG_EXCEL_CODEPAGE)
        Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "정산 달력 엑셀 변환", 0)
    End Sub

    Private Sub btnPaymentPrint_Click(sender As Object, e As EventArgs) Handles btnPaymentPrint.Click
        calPayment.sbPrintCalendar()
    End Sub

    Private Sub btnPaymentPrintRight_Click(sender As Object, e As EventArgs) Handles btnPaymentPrintRight.Click
        Dim strWaterMark As String = ""

        strWaterMark = strWaterMark.Trim.TrimEnd("/"c)

        ' Prints the list view with the picker's print date and the login company title as header
        ' data.
        Dim RcPrintV2 As New RcPrintV2(lvStatusPayment, "정산달력", dtpPaymentDate.fnGetPrintDate, strWaterMark, "", "", VARS_LOGIN_COMPANY_TITLE, False)
        RcPrintV2.sbPrintDocument()
    End Sub

End Class
