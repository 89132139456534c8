' Loads and displays the refund, point-history and monthly-payment views of the payment list
' control, and handles the payment and card-terminal tab buttons. Each UpdateList_ method runs a
' stored procedure into the shared dt field. It then clears and refills a ListView between
' BeginUpdate and EndUpdate, reports progress through BackgroundWorker1 as a percentage of rows
' done, and keeps running totals that feed a summary list afterwards. The event handlers mostly
' call update_list. Modify, remove and receipt actions need intPaymentKey and intMemberKey to be
' set first; an intPaymentKey of zero is treated as no selection.
Imports System.Drawing
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class ucPaymentList
    Inherits uc00UserControl

    ''' <summary>
    ''' Builds two lists in sequence: first the refund detail rows, tallying count and amount per
    ''' pay method while looping; then the status list, whose product section comes from a second
    ''' procedure and whose method section comes from those tallies.
    ''' </summary>
    Private Sub UpdateList_Refund()

        Try

            Me.Cursor = Cursors.WaitCursor

            ' dt is a shared field and is overwritten again by the product query below, so after
            ' this method only each item's Tag RcCode still holds its detail row.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_PAYMENT_REFUND_SELECT", {
                New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                New SqlClient.SqlParameter("@LoginUserKey", VARS.VARS_LOGIN_LOGINUSER_KEY),
                New SqlClient.SqlParameter("@MemberListTF", VARS.VARS_MEMBER_LIST_TF),
                New SqlClient.SqlParameter("@StartDate", dtpRefundDate.fnGetStartDate),
                New SqlClient.SqlParameter("@EndDate", dtpRefundDate.fnGetEndDate),
                New SqlClient.SqlParameter("@SearchKeyword", txtRefundSearchKeyword.Text)})

            ' Each pay method has a count (Integer) and an amount sum (Long), reset to zero on
            ' every call so totals never carry over between refreshes.
            Dim intCash As Integer = 0
            Dim lngCash As Long = 0
            Dim intCard As Integer = 0
            Dim lngCard As Long = 0
            Dim intBankbook As Integer = 0
            Dim lngBankbook As Long = 0
            Dim intETC As Integer = 0
            Dim lngETC As Long = 0

            With lvPaymentRefund
                .BeginUpdate()
                .Items.Clear()

                Dim strProductName As String = ""
                Dim intProgressCount As Integer = 0

                If dt.Rows.Count > 0 Then

                    For Each dr As DataRow In dt.Rows

                        intProgressCount += 1
                        ' Progress is the floor of the percentage of rows processed, e.g. row 3 of
                        ' 8 gives Floor(37.5) = 37 and the last row gives 100.
                        BackgroundWorker1.ReportProgress(CInt(Math.Floor(intProgressCount / dt.Rows.Count * 100)))

                        With .Items.Add("", 0)

                            .UseItemStyleForSubItems = False
                            .Tag = New RiverControl.RcCode("", dr)

                            .Text = dr("MemberNo").ToString
                            .SubItems.Add(dr("MemberName").ToString)
                            .SubItems.Add(dr("NickName").ToString)
                            .SubItems.Add(RiverControl.RcUserLib.fnFormatPhoneNumber(dr("Mobile").ToString))

                            strProductName = CStr(dr("ProductName"))
                            ' Locker and wear names are appended with a "+" only when text already
                            ' precedes them, e.g. product "A", locker "L", empty wear gives "A+L";
                            ' an empty product with locker "L" gives just "L".
                            If dr("LockerName").ToString.Length > 0 Then
                                If strProductName.Length > 0 Then strProductName &= "+"
                                strProductName &= dr("LockerName").ToString
                            End If
                            If dr("WearName").ToString.Length > 0 Then
                                If strProductName.Length > 0 Then strProductName &= "+"
                                strProductName &= dr("WearName").ToString
                            End If
                            .SubItems.Add(strProductName)

                            ' Per-cell colours only show because UseItemStyleForSubItems was set
                            ' False on the item.
                            .SubItems.Add(RiverControl.RcUserLib.fnFormatComma(dr("SalePrice").ToString)).ForeColor = Color.MediumSeaGreen
                            .SubItems.Add(RiverControl.RcUserLib.fnFormatComma(dr("PayPrice").ToString)).ForeColor = Color.OrangeRed

                            ' Matching is on the exact method text; the three known labels get
                            ' their own colour and counters, and any other value is shown as-is in
                            ' violet and counted in the etc bucket.
                            Select Case dr("PayMethod").ToString
                                Case "현금"
                                    .SubItems.Add("현금").ForeColor = Color.MediumSeaGreen
                                    intCash += 1 : lngCash += CInt(dr("PayPrice"))
                                Case "카드"
                                    .SubItems.Add("카드").ForeColor = Color.OrangeRed
                                    intCard += 1 : lngCard += CInt(dr("PayPrice"))
                                Case "무통장"
                                    .SubItems.Add("무통장").ForeColor = Color.DodgerBlue
                                    intBankbook += 1 : lngBankbook += CInt(dr("PayPrice"))
                                Case Else
                                    .SubItems.Add(dr("PayMethod").ToString).ForeColor = Color.Violet
                                    intETC += 1 : lngETC += CInt(dr("PayPrice"))
                            End Select

                            .SubItems.Add(dr("PayBank").ToString)
                            .SubItems.Add(RiverControl.RcUserLib.fnFormatDate(CDate(dr("PayDate"))))
                            .SubItems.Add(dr("EtcMemo").ToString)

                            '환불처리담당자
                            .SubItems.Add(dr("PaymentUserName").ToString)

                        End With

                    Next
                End If

            End With

            ' This query passes only the user key and date range, not the keyword or member-list
            ' flags, so its per-product figures are not restricted by the search box the way the
            ' detail list is.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_PAYMENT_REFUND_SELECT_PRODUCT", {
                New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
               New SqlClient.SqlParameter("@StartDate", dtpRefundDate.fnGetStartDate),
               New SqlClient.SqlParameter("@EndDate", dtpRefundDate.fnGetEndDate)})

            With lvRefundStatus
                .BeginUpdate()
                .Items.Clear()

                ' Section header row: both empty subitems get the same yellow so the band spans
                ' all three columns, and the font is rebuilt from the row's current font with only
                ' the style changed to bold.
                With .Items.Add("", 0)
                    .UseItemStyleForSubItems = False
                    .Text = "상품별 통계"
                    .BackColor = Color.LightYellow
                    .Font = New Font(.Font.Name, .Font.Size, FontStyle.Bold)
                    .SubItems.Add("").BackColor = Color.LightYellow
                    .SubItems.Add("").BackColor = Color.LightYellow
                End With

                If dt.Rows.Count > 0 Then
                    For Each dr As DataRow In dt.Rows

                        With .Items.Add("", 1)
                            .UseItemStyleForSubItems = False
                            .Tag = New RiverControl.RcCode("", dr)

                            .Text = dr("ProductName").ToString
                            .SubItems.Add(dr("PayCount").ToString)
                            .SubItems.Add(RiverControl.RcUserLib.fnFormatComma(dr("PayPrice").ToString))

                        End With

                    Next
                End If

                With .Items.Add("", 0)
                    .UseItemStyleForSubItems = False
                    .Text = "환불 방법별 통계"
                    .BackColor = Color.LightYellow
                    .Font = New Font(.Font.Name, .Font.Size, FontStyle.Bold)
                    .SubItems.Add("").BackColor = Color.LightYellow
                    .SubItems.Add("").BackColor = Color.LightYellow
                End With

                ' The four method rows use the counters gathered in the first loop, so they match
                ' the detail list above rather than the product query.
                With .Items.Add("", 1)
                    .UseItemStyleForSubItems = False
                    .Text = "현금"
                    .SubItems.Add(CStr(intCash))
                    .SubItems.Add(RiverControl.RcUserLib.fnFormatComma(CStr(lngCash)))
                End With
                With .Items.Add("", 1)
                    .UseItemStyleForSubItems = False
                    .Text = "카드"
                    .SubItems.Add(CStr(intCard))
                    .SubItems.Add(RiverControl.RcUserLib.fnFormatComma(CStr(lngCard)))
                End With
                With .Items.Add("", 1)
                    .UseItemStyleForSubItems = False

                    .Text = "무통장"
                    .SubItems.Add(CStr(intBankbook))
                    .SubItems.Add(RiverControl.RcUserLib.fnFormatComma(CStr(lngBankbook)))
                End With
                With .Items.Add("", 1)
                    .UseItemStyleForSubItems = False

                    .Text = "기타"
                    .SubItems.Add(CStr(intETC))
                    .SubItems.Add(RiverControl.RcUserLib.fnFormatComma(CStr(lngETC)))
                End With

            End With


        Catch ex As Exception
            ' Errors are reported and not rethrown; the Finally block still ends both list updates
            ' and restores the cursor.
            Call fnErrorReport(Me.Text, ex)
        Finally
            lvRefundStatus.EndUpdate()
            lvPaymentRefund.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' Lists point entries filtered by member group, point division, date range and keyword, then
    ''' shows earned, deducted and net totals in the status list.
    ''' </summary>
    Private Sub UpdateList_Point()

        Try

            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_POINT_SELECT", {
                New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                New SqlClient.SqlParameter("@LoginUserKey", VARS.VARS_LOGIN_LOGINUSER_KEY),
                New SqlClient.SqlParameter("@MemberListTF", VARS.VARS_MEMBER_LIST_TF),
                New SqlClient.SqlParameter("@MemberGroupKey", RiverControl.RcCode.fnGetComboValue(cboMemberGroup3)),
                New SqlClient.SqlParameter("@PointDiv", RiverControl.RcCode.fnGetComboValue(cboPointDiv)),
                New SqlClient.SqlParameter("@StartDate", dtpPointDate.fnGetStartDate),
                New SqlClient.SqlParameter("@EndDate", dtpPointDate.fnGetEndDate),
                New SqlClient.SqlParameter("@SearchKeyword", txtPointSearchKeyword.Text)})

            ' Despite the lng prefix the count variables are Integer; only the point sums are
            ' Long.
            Dim lngPlusCount As Integer = 0
            Dim lngPlusPoint As Long = 0

            Dim lngMinusCount As Integer = 0
            Dim lngMinusPoint As Long = 0

            With lvPaymentMemberPoint
                .BeginUpdate()
                .Items.Clear()

                If dt.Rows.Count > 0 Then

                    Dim intProgressCount As Integer = 0

                    For Each dr As DataRow In dt.Rows

                        intProgressCount += 1
                        BackgroundWorker1.ReportProgress(CInt(Math.Floor(intProgressCount / dt.Rows.Count * 100)))

                        With .Items.Add("", 0)

                            .UseItemStyleForSubItems = False
                            .Tag = New RiverControl.RcCode("", dr)

                            .Text = dr("MemberNo").ToString
                            .SubItems.Add(dr("MemberName").ToString)
                            .SubItems.Add(dr("NickName").ToString)
                            ' The sign of MemberPoint picks the label: zero is a reset and joins
                            ' neither total, positive is added to the plus side, and negative is
                            ' negated into the minus side so both sums stay positive. Example:
                            ' +500, -200 and 0 give plus 1/500, minus 1/200.
                            If CInt(dr("MemberPoint")) = 0 Then
                                .SubItems.Add("초기화").ForeColor = Color.MediumSeaGreen
                            ElseIf CInt(dr("MemberPoint")) > 0 Then
                                .SubItems.Add("적립").ForeColor = Color.OrangeRed

                                lngPlusCount += 1
                                lngPlusPoint += CLng(dr("MemberPoint"))

                            Else
                                .SubItems.Add("차감").ForeColor = Color.DodgerBlue

                                lngMinusCount += 1
                                lngMinusPoint += CLng(dr("MemberPoint")) * -1

                            End If

                            .SubItems.Add(dr("PointDepositTitle").ToString)
                            ' The amount column shows the signed value, so deductions appear
                            ' negative here even though the summary shows them positive.
                            .SubItems.Add(RiverControl.RcUserLib.fnFormatComma(dr("MemberPoint").ToString))
                            .SubItems.Add(RiverControl.RcUserLib.fnFormatDate(CDate(dr("RegDate"))))

                        End With

                    Next
                End If

            End With

            With lvPointStatus
                .BeginUpdate()
                .Items.Clear()

                ' Header row styled like the refund status header; the rows below are built from
                ' the counters of the loop above.
                With .Items.Add("", 0)
                    .UseItemStyleForSubItems = False
                    .Text = "합계 금액"
                    .BackColor = Color.LightYellow
                    .Font = New Font(.Font.Name, .Font.Size, FontStyle.Bold)
                    .SubItems.Add("").BackColor = Color.LightYellow
                    .SubItems.Add("").BackColor = Color.LightYellow
                End With

                With .Items.Add("", 1)
                    .UseItemStyleForSubItems = False
                    .Text = "적립"
                    .SubItems.Add(lngPlusCount.ToString)
                    .SubItems.Add(RiverControl.RcUserLib.fnFormatComma(lngPlusPoint.ToString)).ForeColor = Color.OrangeRed
                End With
                With .Items.Add("", 1)
                    .UseItemStyleForSubItems = False
                    .Text = "차감"
                    .SubItems.Add(lngMinusCount.ToString)
                    .SubItems.Add(RiverControl.RcUserLib.fnFormatComma(lngMinusPoint.ToString)).ForeColor = Color.DodgerBlue
                End With

                ' The net row leaves the count column blank and shows plus minus minus in bold,
                ' e.g. 500 - 200 = 300.
                With .Items.Add("", 1)
                    .UseItemStyleForSubItems = False
                    .Text = "합계"
                    .SubItems.Add("")
                    .SubItems.Add(RiverControl.RcUserLib.fnFormatComma(CStr(lngPlusPoint - lngMinusPoint))).Font = New Font(.Font.Name, .Font.Size, FontStyle.Bold)
                End With

            End With


        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            lvPaymentMemberPoint.EndUpdate()
            lvPointStatus.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' Shows one row per month for the year of the date picker's start date, with the amount and
    ''' count in both a list and two chart series, plus the change from the previous row.
    ''' </summary>
    Private Sub UpdateList_MemberMonthly()

        Try

            Me.Cursor = Cursors.WaitCursor

            ' Only the year is sent, so any start date within a year gives the same result.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_MEMBERSTATUS_SELECT", {
                New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                New SqlClient.SqlParameter("@RegYear", CDate(dtpMonthlyDate.fnGetStartDate).Year)})

            With lvMonthlyPayment

                .BeginUpdate()
                .Items.Clear()

                ' Both series are cleared before refilling so repeated refreshes do not stack
                ' points from earlier calls.
                Chart1.Series("Series1").Points.Clear()
                Chart1.Series("Series2").Points.Clear()

                ' The previous-row values start at zero, so the first month's gap equals its own
                ' amount and count.
                Dim intBeforePoint As Integer = 0
                Dim intBeforeCount As Integer = 0
                Dim intPointGap As Integer = 0
                Dim intCountGap As Integer = 0
                Dim intProgressCount As Integer = 0

                If dt.Rows.Count > 0 Then
                    For Each dr As DataRow In dt.Rows

                        intProgressCount += 1
                        BackgroundWorker1.ReportProgress(CInt(Math.Floor(intProgressCount / dt.Rows.Count * 100)))

                        ' Series1 plots the amount and Series2 the count, both against the month
                        ' number as X.
                        Chart1.Series("Series1").Points.AddXY(CInt(dr("RegMonth")), dr("PaymentPrice"))
                        Chart1.Series("Series2").Points.AddXY(CInt(dr("RegMonth")), dr("PaymentCount"))

                        With .Items.Add("", 0)
                            .UseItemStyleForSubItems = False
                            .Tag = New RiverControl.RcCode("", dr)

                            .Text = dr("RegMonth").ToString & "월"

                            ' Gaps are taken before the previous values are updated, e.g. 1,200
                            ' then 900 gives a gap of -300, shown as a down arrow and 300 in blue.
                            intPointGap = CInt(dr("PaymentPrice")) - intBeforePoint
                            intCountGap = CInt(dr("PaymentCount")) - intBeforeCount

                            intBeforePoint = CInt(dr("PaymentPrice"))
                            intBeforeCount = CInt(dr("PaymentCount"))

                            ' After the update intBeforePoint holds this row's amount, so this
                            ' column shows the current month, suffixed with a thousand-won unit.
                            .SubItems.Add(RiverControl.RcUserLib.fnFormatComma(CStr(intBeforePoint)) & "천원")
                            If intPointGap = 0 Then
                                .SubItems.Add("-").ForeColor = Color.Gray
                            ElseIf intPointGap > 0 Then
                                .SubItems.Add("▲ " & RiverControl.RcUserLib.fnFormatComma(CStr(intPointGap))).ForeColor = Color.OrangeRed
                            Else
                                .SubItems.Add("▼ " & RiverControl.RcUserLib.fnFormatComma(CStr(Math.Abs(intPointGap)))).ForeColor = Color.DodgerBlue
                            End If

                            .SubItems.Add(CStr(intBeforeCount))
                            ' The count change follows the same rule as the amount: dash for no
                            ' change, up arrow for a rise, down arrow with the absolute value for
                            ' a fall.
                            If intCountGap = 0 Then
                                .SubItems.Add("-").ForeColor = Color.Gray
                            ElseIf intCountGap > 0 Then
                                .SubItems.Add("▲ " & CStr(intCountGap)).ForeColor = Color.OrangeRed
                            Else
                                .SubItems.Add("▼ " & CStr(Math.Abs(intCountGap))).ForeColor = Color.DodgerBlue
                            End If

                        End With

                    Next
                End If

            End With

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            lvMonthlyPayment.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' Keyword Enter, search button, date change and refresh on the payment tab all just reload
    ''' through update_list.
    ''' </summary>
    Private Sub txtPaySearchKeyword_KeyEnter(sender As Object, e As EventArgs) Handles txtPaySearchKeyword.KeyEnter
        update_list()
    End Sub
    Private Sub btnPaySearchKeyword_Click(sender As Object, e As EventArgs) Handles btnPaySearchKeyword.Click
        update_list()
    End Sub
    Private Sub dtpPaymentDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpPaymentDate.DateValueChanged
        update_list()
    End Sub
    Private Sub btnPaymentRefresh_Click(sender As Object, e As EventArgs) Handles btnPaymentRefresh.Click
        update_list()
    End Sub
    Private Sub btnPaymentModify_Click(sender As Object, e As EventArgs) Handles btnPaymentModify.Click
        sbMemberPaymentModify()
    End Sub
    Private Sub lvMember_DoubleClick(sender As Object, e As EventArgs) Handles lvPaymentPaymentList.DoubleClick
        sbMemberPaymentModify()
    End Sub
    ''' <summary>
    ''' Refuses when no payment is selected; the list reloads only when the modify call returns
    ''' True.
    ''' </summary>
    Private Sub sbMemberPaymentModify()

        If intPaymentKey = 0 Then
            ShowMsg("수정할 납부 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If fnMemberPaymentModify(intMemberKey, intPaymentKey) Then
            update_list()
        End If

    End Sub
    Private Sub btnPaymentRemove_Click(sender As Object, e As EventArgs) Handles btnPaymentRemove.Click
        sbMemberPaymentRemove()
    End Sub
    ''' <summary>
    ''' Removal needs a selected payment and a confirmation; a work-log entry and reload follow only
    ''' if the remove call succeeds.
    ''' </summary>
    Private Sub sbMemberPaymentRemove()

        If intPaymentKey = 0 Then
            ShowMsg("삭제할 납부 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Any answer other than No counts as confirmation.
        If ShowMsg("선택한 내역을 삭제하시겠습니까?" & vbNewLine & "(마지막 확인 질문입니다.)", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> vbNo Then

            If fnMemberPaymentRemove(intPaymentKey) Then
                fnAddWorking(WORK_DELETE, "회원 납부 내역 삭제", intMemberKey)
                update_list()
            End If

        End If

    End Sub
    ''' <summary>
    ''' Needs both a selected payment key and a selected row, because the receipt code is read from
    ''' the selected row's data.
    ''' </summary>
    Private Sub btneReceipt_Click(sender As Object, e As EventArgs) Handles btneReceipt.Click

        If ((intPaymentKey = 0)) Or (Me.lvPaymentPaymentList.SelectedItems.Count = 0) Then
            ShowMsg("매출 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim strReceiptCode = Me.lvPaymentPaymentList.fnSelectKey("eReceiptCode").ToString
        ' An empty code means no electronic receipt exists for that sale, so nothing is opened.
        If strReceiptCode.Length = 0 Then
            ShowMsg("전자영수증이 발행되지 않은 거래입니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            ' The receipt page address is built by appending the code to a fixed base address and
            ' opened in a browser; failures are reported, not thrown.
            RiverControl.RcUserLib.fnShowWebPage("https://receipt.example/" & strReceiptCode)
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Cash receipts need a selected sale and the merchant-validity flag; the dialog gets the
    ''' member and payment keys, and the list reloads only when it returns OK.
    ''' </summary>
    Private Sub btneReceiptCash_Click(sender As Object, e As EventArgs) Handles btneReceiptCash.Click

        If ((intPaymentKey = 0)) Or (Me.lvPaymentPaymentList.SelectedItems.Count = 0) Then
            ShowMsg("현금영수증을 발급할 매출 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Not VARS_KSNET.VAR_KSNET_VALID_TF Then
            ShowMsg("KSNET 가맹점을 위한 기능입니다. 가맹점 등록시 현금영수증 발행이 가능합니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim flsPayCashReceiptPublish As New frmPayCashReceiptPublish(intMemberKey, intPaymentKey)
            If flsPayCashReceiptPublish.ShowDialog = Windows.Forms.DialogResult.OK Then update_list()
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try


    End Sub
    ''' <summary>
    ''' Exports the visible payment list using the configured Excel code page, then logs the run
    ''' with member key 0.
    ''' </summary>
    Private Sub btnPaymentExcel_Click(sender As Object, e As EventArgs) Handles btnPaymentExcel.Click

        Call RiverControl.RcExcel.fnExcelOutput(lvPaymentPaymentList, "납부현황", My.MySettings.Default.CONFIG_EXCEL_CODEPAGE)

        Call fnAddWorking(WORK_RUN, "회원 납부 현황 엑셀 변환", 0)

    End Sub
    Private Sub btnPaymentPrint_Click(sender As Object, e As EventArgs) Handles btnPaymentPrint.Click

        ' The print subtitle is the date range and the header shows the current item count, so
        ' both reflect the last loaded list.
        With New RiverControl.RcPrint("납부현황", dtpPaymentDate.fnGetStartDate & " ~ " & dtpPaymentDate.fnGetEndDate,
                        lvPaymentPaymentList.Items.Count & "건", True, VARS_LOGIN_COMPANY_TITLE, lvPaymentPaymentList, 20)
            .sbPrintDocument()
        End With

    End Sub

    ''' <summary>
    ''' Date change, keyword Enter, search and refresh on the card-terminal tab also reload through
    ''' update_list.
    ''' </summary>
    Private Sub dtpKsCatDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpKsCatDate.DateValueChanged
        update_list()
    End Sub

    Private Sub txtKsCatKeyword_KeyEnter(sender As Object, e As EventArgs) Handles txtKsCatKeyword.KeyEnter
        update_list()
    End Sub

    Private Sub btnKsCatKeyword_Click(sender As Object, e As EventArgs) Handles btnKsCatKeyword.Click
        update_list()
    End Sub

    Private Sub btnKsCatRefresh_Click(sender As Object, e As EventArgs) Handles btnKsCatRefresh.Click
        update_list()
    End Sub

    ''' <summary>
    ''' Opens the member popup for the current intMemberKey, with the parent form as owner.
    ''' </summary>
    Private Sub btnKsCatMemberPopup_Click(sender As Object, e As EventArgs) Handles btnKsCatMemberPopup.Click
        fnMemberPopup(ParentForm, intMemberKey)
    End Sub


End Class
