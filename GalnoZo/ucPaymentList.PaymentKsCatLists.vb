' Fills the payment list and the card-terminal transaction list of this user control from stored
' procedures, and builds summary statistics beside each list. UpdateList_Payment reads the filter
' controls and runs CS_MEMBER_PAYMENT_SELECT to fill lvPaymentPaymentList, counting and summing
' payments by method and cash receipt as it goes. It then runs CS_MEMBER_PAYMENT_SELECT_PRODUCT
' and writes per-product rows and the method totals into lvStatus. UpdateList_KsCat runs
' CS_KSCAT_SELECT_LIST, fills lvKsCat and writes approval and cancellation totals into
' lvKsCatStatus. Both methods reuse the class field dt, report per-row progress through
' BackgroundWorker1, and show a wait cursor until their Finally block restores it.
Imports RiverControl

Partial Public Class ucPaymentList
    Inherits uc00UserControl

    ''' <summary>
    ''' Rebuilds the payment grid and the statistics grid from the current filters. The running
    ''' totals gathered in the first loop feed the payment-method rows added at the end, so the two
    ''' grids must be filled in this order within one call.
    ''' </summary>
    Private Sub UpdateList_Payment()
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Both keys start at 0, so a product selection whose PType is neither "P" nor "G"
            ' sends 0 for both, with no product or group chosen.
            Dim _ProductGroupKey As Integer = 0
            Dim _ProductKey As Integer = 0

            Dim _PayBank As String = ""

            ' The product combo holds single products and product groups together. PType tells
            ' which key the selected entry carries, and only that parameter is filled while the
            ' other stays 0.
            If cboProduct.fnGetSelectedRcCode.fnCode("PType") = "P" Then
                _ProductGroupKey = 0
                _ProductKey = cboProduct.fnGetSelectedKey
            ElseIf cboProduct.fnGetSelectedRcCode.fnCode("PType") = "G" Then
                _ProductGroupKey = cboProduct.fnGetSelectedKey
                _ProductKey = 0
            End If

            ' The bank parameter depends on the payment method. For bank transfer it takes code
            ' index 2 of the selected bank item, and only when a bank is chosen. For card it takes
            ' the combo's text. Any other method sends an empty string.
            If RcCode.fnGetComboValue(cboPayMethod) = "무통장" Then
                If RcCode.fnGetComboValue(cboPayBank).Length > 0 Then
                    _PayBank = RcCode.fnCtype(cboPayBank.SelectedItem).fnCode(2)
                End If
            ElseIf RcCode.fnGetComboValue(cboPayMethod) = "카드" Then
                _PayBank = RcCode.fnGetComboTextValue(cboPayBank)
            Else
                _PayBank = ""
            End If

            ' The result goes into the shared field dt. The product query below overwrites it, so
            ' the member rows must be fully consumed before that call.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_PAYMENT_SELECT", New SqlClient.SqlParameter() {
                                            New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@LoginUserKey", VARS.VARS_LOGIN_LOGINUSER_KEY),
                                            New SqlClient.SqlParameter("@MemberListTF", VARS.VARS_MEMBER_LIST_TF),
                                            New SqlClient.SqlParameter("@UserName", RcCode.fnGetComboTextValue(cboUserName)),
                                            New SqlClient.SqlParameter("@MemberGroupKey", RcCode.fnGetComboValue(cboMemberGroup)),
                                            New SqlClient.SqlParameter("@ProductGroupKey", _ProductGroupKey),
                                            New SqlClient.SqlParameter("@ProductKey", _ProductKey),
                                            New SqlClient.SqlParameter("@PayMethod", RcCode.fnGetComboTextValue(cboPayMethod)),
                                            New SqlClient.SqlParameter("@PayBank", _PayBank),
                                            New SqlClient.SqlParameter("@StartDate", dtpPaymentDate.fnGetStartDate),
                                            New SqlClient.SqlParameter("@EndDate", dtpPaymentDate.fnGetEndDate),
                                            New SqlClient.SqlParameter("@RefundTF", chkRefundTF.Checked),
                                            New SqlClient.SqlParameter("@SearchKeyword", txtPaySearchKeyword.Text)})

            lvPaymentPaymentList.BeginUpdate()
            lvPaymentPaymentList.Items.Clear()

            ' Per-method counts and sums for the statistics grid. Sums are Long, and each row adds
            ' CInt of PayPrice, so refund rows with negative prices reduce the totals.
            Dim _CashCount As Integer = 0
            Dim _CashPrice As Long = 0

            Dim _CardCount As Integer = 0
            Dim _CardPrice As Long = 0

            Dim _BankCount As Integer = 0
            Dim _BankPrice As Long = 0

            Dim _EtcCount As Integer = 0
            Dim _EtcPrice As Long = 0

            Dim _CashReceiptCount As Integer = 0
            Dim _CashReceiptPrice As Long = 0

            Dim _ProProductName As String = ""

            Dim _Count As Integer = 0

            If dt.Rows.Count > 0 Then
                For Each _R As DataRow In dt.Rows
                    _Count += 1
                    ' Progress is the floored percentage of rows handled so far. For example, row
                    ' 3 of 8 gives Floor(37.5) = 37, and the last row always gives 100.
                    BackgroundWorker1.ReportProgress(Math.Floor(_Count / dt.Rows.Count * 100))
                    With lvPaymentPaymentList.Items.Add("", 0)
                        ' Turning off item style lets each sub-item keep its own ForeColor, such
                        ' as the colored price and method columns.
                        .UseItemStyleForSubItems = False

                        ' Each item keeps its source row wrapped in an RcCode in Tag, so later
                        ' handlers can read any column of the selected row.
                        .Tag = New RcCode("", _R)
                        .Text = _R("MemberNo").ToString
                        .SubItems.Add(_R("MemberName").ToString)
                        .SubItems.Add(_R("NickName").ToString)
                        .SubItems.Add(RcUserLib.fnFormatPhoneNumber(_R("Mobile").ToString))
                        ' The displayed product text joins ProductName, LockerName and WearName
                        ' with "+", skipping empty parts. For example, "A", "L1" and "" give
                        ' "A+L1", and "", "L1", "W" give "L1+W".
                        _ProProductName = _R("ProductName")
                        If _R("LockerName").ToString.Length > 0 Then
                            If _ProProductName.Length > 0 Then
                                _ProProductName += "+"
                            End If
                            _ProProductName += _R("LockerName").ToString
                        End If
                        If _R("WearName").ToString.Length > 0 Then
                            If _ProProductName.Length > 0 Then
                                _ProProductName += "+"
                            End If
                            _ProProductName += _R("WearName").ToString
                        End If
                        ' A negative PayPrice marks a refund row, and a refund label is appended
                        ' to its product text.
                        If _R("PayPrice") < 0 Then
                            _ProProductName += " 환불"
                        End If
                        .SubItems.Add(_ProProductName)
                        .SubItems.Add(RcUserLib.fnFormatComma(_R("SalePrice").ToString)).ForeColor = Color.MediumSeaGreen
                        .SubItems.Add(RcUserLib.fnFormatComma(_R("PayPrice").ToString)).ForeColor = Color.OrangeRed
                        .SubItems.Add(RcUserLib.fnFormatComma(_R("UnPayPrice").ToString)).ForeColor = Color.DodgerBlue

                        ' Cash, card and bank transfer each get a colored label and their own
                        ' tally. Any other method text is shown as stored, in violet, and counted
                        ' under the "other" totals.
                        Select Case _R("PayMethod").ToString
                            Case "현금"
                                .SubItems.Add("현금").ForeColor = Color.MediumSeaGreen
                                _CashCount += 1
                                _CashPrice += CInt(_R("PayPrice"))
                            Case "카드"
                                .SubItems.Add("카드").ForeColor = Color.OrangeRed
                                _CardCount += 1
                                _CardPrice += CInt(_R("PayPrice"))
                            Case "무통장"
                                .SubItems.Add("무통장").ForeColor = Color.DodgerBlue
                                _BankCount += 1
                                _BankPrice += CInt(_R("PayPrice"))
                            Case Else
                                .SubItems.Add(_R("PayMethod").ToString).ForeColor = Color.Violet
                                _EtcCount += 1
                                _EtcPrice += CInt(_R("PayPrice"))
                        End Select

                        .SubItems.Add(_R("PayBank").ToString)
                        .SubItems.Add(RcUserLib.fnFormatDate(_R("PayDate")))
                        .SubItems.Add(_R("StartDate").ToString)
                        .SubItems.Add(_R("EndDate").ToString)
                        .SubItems.Add(_R("EtcMemo").ToString)
                        ' Rows with CashReceiptTF set are counted and summed as cash receipts,
                        ' whatever their payment method. Other rows show a cross mark.
                        If _R("CashReceiptTF") Then
                            .SubItems.Add("발행").ForeColor = Color.MediumSeaGreen
                            _CashReceiptCount += 1
                            _CashReceiptPrice += CInt(_R("PayPrice"))
                        Else
                            .SubItems.Add("×").ForeColor = Color.OrangeRed
                        End If
                        .SubItems.Add(_R("PaymentUserName").ToString)

                    End With
                Next
            End If
            ' The per-product statistics use the same filters, except LoginUserKey, MemberListTF
            ' and SearchKeyword, which this procedure is not given.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_PAYMENT_SELECT_PRODUCT", New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@UserName", RcCode.fnGetComboTextValue(cboUserName)),
                                            New SqlClient.SqlParameter("@MemberGroupKey", RcCode.fnGetComboValue(cboMemberGroup)),
                                            New SqlClient.SqlParameter("@ProductGroupKey", _ProductGroupKey),
                                            New SqlClient.SqlParameter("@ProductKey", _ProductKey),
                                            New SqlClient.SqlParameter("@PayMethod", RcCode.fnGetComboTextValue(cboPayMethod)),
                                            New SqlClient.SqlParameter("@PayBank", _PayBank),
                                            New SqlClient.SqlParameter("@StartDate", dtpPaymentDate.fnGetStartDate),
                                            New SqlClient.SqlParameter("@EndDate", dtpPaymentDate.fnGetEndDate),
                                            New SqlClient.SqlParameter("@RefundTF", chkRefundTF.Checked)})

            ' lvStatus is laid out as a yellow bold header row (image 0), one row per product
            ' (image 1), a second header row, then five fixed rows from the tallies above.
            lvStatus.BeginUpdate()
            lvStatus.Items.Clear()
            With lvStatus.Items.Add("", 0)
                .UseItemStyleForSubItems = False
                .Text = "상품별 통계"
                .BackColor = Color.LightYellow
                .Font = New Font(.Font.Name, .Font.Size, FontStyle.Bold)

                ' Empty sub-items are added only so that the yellow background spans all three
                ' columns of the header row.
                .SubItems.Add("").BackColor = Color.LightYellow
                .SubItems.Add("").BackColor = Color.LightYellow
            End With
            If dt.Rows.Count > 0 Then
                For Each _R As DataRow In dt.Rows
                    With lvStatus.Items.Add("", 1)
                        .UseItemStyleForSubItems = False

                        .Tag = New RcCode("", _R)
                        .Text = _R("ProductName").ToString

                        .SubItems.Add(_R("PayCount").ToString)
                        .SubItems.Add(RcUserLib.fnFormatComma(_R("PayPrice").ToString))
                    End With
                Next
            End If

            With lvStatus.Items.Add("", 0)
                .UseItemStyleForSubItems = False
                .Text = "납부 방법별 통계"
                .BackColor = Color.LightYellow
                .Font = New Font(.Font.Name, .Font.Size, FontStyle.Bold)

                .SubItems.Add("").BackColor = Color.LightYellow
                .SubItems.Add("").BackColor = Color.LightYellow
            End With
            With lvStatus.Items.Add("", 1)
                .UseItemStyleForSubItems = False
                .Text = "현금"

                ' The Integer count is added directly as sub-item text, relying on implicit
                ' conversion to String.
                .SubItems.Add(_CashCount)
                .SubItems.Add(RcUserLib.fnFormatComma(_CashPrice.ToString))
            End With
            With lvStatus.Items.Add("", 1)
                .UseItemStyleForSubItems = False
                .Text = "카드"

                .SubItems.Add(_CardCount)
                .SubItems.Add(RcUserLib.fnFormatComma(_CardPrice.ToString))
            End With
            With lvStatus.Items.Add("", 1)
                .UseItemStyleForSubItems = False
                .Text = "무통장"

                .SubItems.Add(_BankCount)
                .SubItems.Add(RcUserLib.fnFormatComma(_BankPrice.ToString))
            End With
            With lvStatus.Items.Add("", 1)
                .UseItemStyleForSubItems = False
                .Text = "기타"

                .SubItems.Add(_EtcCount)
                .SubItems.Add(RcUserLib.fnFormatComma(_EtcPrice.ToString))
            End With
            ' The cash-receipt row overlaps the method rows: its payments are also counted under
            ' their own payment method.
            With lvStatus.Items.Add("", 1)
                .UseItemStyleForSubItems = False
                .Text = "현금영수증"

                .SubItems.Add(_CashReceiptCount)
                .SubItems.Add(RcUserLib.fnFormatComma(_CashReceiptPrice.ToString))
            End With

        Catch ex As Exception
            ' Errors are passed to fnErrorReport with the control's text, and whatever rows were
            ' added before the failure stay in the grids.
            fnErrorReport(Me.Text, ex)
        Finally
            ' EndUpdate and the cursor reset sit in Finally, so the grids repaint and the cursor
            ' returns to normal even after an exception.
            lvStatus.EndUpdate()
            lvPaymentPaymentList.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the card-terminal transaction grid and its per-transaction-type totals from the
    ''' KsCat filters.
    ''' </summary>
    Private Sub UpdateList_KsCat()
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Percent signs are stripped from the keyword before it is passed to the procedure, so
            ' the search text never carries that character.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_KSCAT_SELECT_LIST", New SqlClient.SqlParameter() {
                                            New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@LoginUserKey", VARS.VARS_LOGIN_LOGINUSER_KEY),
                                            New SqlClient.SqlParameter("@MemberListTF", VARS.VARS_MEMBER_LIST_TF),
                                            New SqlClient.SqlParameter("@ResultDiv", cboResultDiv.fnGetSelectedKey),
                                            New SqlClient.SqlParameter("@KsCodeDiv", cboKsCodeDiv.fnGetSelectedKey),
                                            New SqlClient.SqlParameter("@MemberGroupKey", RcCode.fnGetComboValue(cboMemberGroupKsCat)),
                                            New SqlClient.SqlParameter("@StartDate", dtpKsCatDate.fnGetStartDate),
                                            New SqlClient.SqlParameter("@EndDate", dtpKsCatDate.fnGetEndDate),
                                            New SqlClient.SqlParameter("@SearchKeyword", txtKsCatKeyword.Text.Replace("%", ""))})

            lvKsCat.BeginUpdate()
            lvKsCat.Items.Clear()

            ' Amount totals are Long. _TotalAmount is a net figure, with approvals added and
            ' cancellations subtracted.
            Dim _TotalAmount As Long = 0
            Dim _ApprovalAmount As Long = 0
            Dim _CancelAmount As Long = 0

            Dim _CashApprovalAmount As Long = 0
            Dim _CashCancelAmount As Long = 0

            Dim _TotalCount As Integer = 0
            Dim _ApprovalCount As Integer = 0
            Dim _CancelCount As Integer = 0
            Dim _CashApprovalCount As Integer = 0
            Dim _CashCancelCount As Integer = 0

            Dim _Count As Integer = 0

            If dt.Rows.Count > 0 Then
                For Each _R As DataRow In dt.Rows
                    _Count += 1
                    BackgroundWorker1.ReportProgress(Math.Floor(_Count / dt.Rows.Count * 100))
                    With lvKsCat.Items.Add("", 0)
                        .UseItemStyleForSubItems = False

                        .Tag = New RcCode("", _R)
                        ' A row with a positive CancelKsCatKey is drawn silver and struck through.
                        ' Switching UseItemStyleForSubItems back on makes every sub-item use that
                        ' item style, so the per-column colors set below do not show for such
                        ' rows.
                        If CInt(_R("CancelKsCatKey")) > 0 Then
                            .UseItemStyleForSubItems = True
                            .ForeColor = Color.Silver
                            .Font = New Font(.Font.Name, .Font.Size, FontStyle.Strikeout)
                        End If
                        .Text = _R("MemberNo").ToString
                        ' A non-empty member name is shown black, or light gray when MemberKey is
                        ' -1. An empty name shows an unknown placeholder in light gray.
                        If _R("MemberName").ToString.Length > 0 Then
                            .SubItems.Add(_R("MemberName").ToString).ForeColor = IIf(_R("MemberKey") = -1, Color.LightGray, Color.Black)
                        ElseIf _R("MemberName").ToString.Length = 0 Then
                            .SubItems.Add("(모름)").ForeColor = Color.LightGray
                        End If
                        .SubItems.Add(_R("NickName").ToString)
                        .SubItems.Add(RcUserLib.fnFormatPhoneNumber(_R("Mobile").ToString))
                        ' An empty ResultError counts as success. Any text in it shows the failure
                        ' label, and the detail appears in the last column from ResultErrorMsg.
                        If _R("ResultError").ToString.Length = 0 Then
                            .SubItems.Add("정상").ForeColor = Color.MediumSeaGreen
                        Else
                            .SubItems.Add("실패").ForeColor = Color.OrangeRed
                        End If
                        ' KsCode is compared in upper case. A1 is credit approval, B1 credit
                        ' cancel, C1 cash approval and D1 cash cancel. For example, A1 10000, B1
                        ' 3000 and C1 5000 give a net total of 12000.
                        Select Case _R("KsCode").ToString.ToUpper
                            Case "A1"
                                .SubItems.Add("신용승인").ForeColor = Color.MediumSeaGreen
                                _ApprovalAmount += _R("KsAmount")
                                _ApprovalCount += 1
                                _TotalAmount += _R("KsAmount")
                            Case "B1"
                                .SubItems.Add("신용취소").ForeColor = Color.DodgerBlue
                                _CancelAmount += _R("KsAmount")
                                _CancelCount += 1
                                _TotalAmount -= _R("KsAmount")
                            Case "C1"
                                .SubItems.Add("현금승인").ForeColor = Color.OrangeRed
                                _CashApprovalAmount += _R("KsAmount")
                                _CashApprovalCount += 1
                                _TotalAmount += _R("KsAmount")
                            Case "D1"
                                .SubItems.Add("현금취소").ForeColor = Color.MediumOrchid
                                _CashCancelAmount += _R("KsAmount")
                                _CashCancelCount += 1
                                _TotalAmount -= _R("KsAmount")
                            Case Else
                                ' Unrecognized codes are shown as stored and added to no amount
                                ' total, but they still increase _TotalCount.
                                .SubItems.Add(_R("KsCode"))
                        End Select
                        _TotalCount += 1

                        .SubItems.Add(RcUserLib.fnFormatComma(CInt(_R("KsAmount")).ToString))
                        .SubItems.Add(_R("ResultAuthDate").ToString)
                        .SubItems.Add(_R("ResultAuthNum").ToString)
                        .SubItems.Add(_R("ResultCreditCom").ToString)
                        .SubItems.Add(_R("ResultCreditComFull").ToString)
                        ' The installment column is filled only for credit approvals. Installment
                        ' 0 or 1 means a lump-sum payment, and 3 shows as "3" followed by the
                        ' month suffix.
                        If _R("KsCode").ToString.ToUpper = "A1" Then
                            If _R("Installment") = 0 Or _R("Installment") = 1 Then
                                .SubItems.Add("일시불").ForeColor = Color.DodgerBlue
                            Else
                                .SubItems.Add(_R("Installment").ToString & "개월")
                            End If
                        Else
                            .SubItems.Add("")
                        End If
                        .SubItems.Add(RcUserLib.fnFormatComma(CInt(_R("KsVat")).ToString))
                        .SubItems.Add(RcUserLib.fnFormatDateTime(_R("RegDate"), "yyyy-MM-dd HH:mm:ss"))
                        .SubItems.Add(_R("ResultErrorMsg").ToString).ForeColor = Color.OrangeRed

                    End With
                Next
            End If
            lvKsCatStatus.BeginUpdate()
            lvKsCatStatus.Items.Clear()
            ' This statistics grid uses image index 3 for its header row and 0 for the data rows.
            With lvKsCatStatus.Items.Add("", 3)
                .UseItemStyleForSubItems = False
                .Text = "거래별 통계"
                .BackColor = Color.LightYellow
                .Font = New Font(.Font.Name, .Font.Size, FontStyle.Bold)

                .SubItems.Add("").BackColor = Color.LightYellow
                .SubItems.Add("").BackColor = Color.LightYellow
            End With

            With lvKsCatStatus.Items.Add("", 0)
                .UseItemStyleForSubItems = False
                .Text = "전체거래"

                ' The overall count covers every row, including unrecognized codes, so it can
                ' exceed the sum of the four type counts. The amount is the net figure from
                ' approvals minus cancellations.
                .SubItems.Add(_TotalCount)
                .SubItems.Add(RcUserLib.fnFormatComma(_TotalAmount.ToString))
            End With
            With lvKsCatStatus.Items.Add("", 0)
                .UseItemStyleForSubItems = False
                .Text = "신용승인"

                .SubItems.Add(_ApprovalCount)
                .SubItems.Add(RcUserLib.fnFormatComma(_ApprovalAmount.ToString))
            End With
            With lvKsCatStatus.Items.Add("", 0)
                .UseItemStyleForSubItems = False
                .Text = "신용취소"

                .SubItems.Add(_CancelCount)
                .SubItems.Add(RcUserLib.fnFormatComma(_CancelAmount.ToString))
            End With
            With lvKsCatStatus.Items.Add("", 0)
                .UseItemStyleForSubItems = False
                .Text = "현금승인"

                .SubItems.Add(_CashApprovalCount)
                .SubItems.Add(RcUserLib.fnFormatComma(_CashApprovalAmount.ToString))
            End With
            With lvKsCatStatus.Items.Add("", 0)
                .UseItemStyleForSubItems = False
                .Text = "현금취소"

                .SubItems.Add(_CashCancelCount)
                .SubItems.Add(RcUserLib.fnFormatComma(_CashCancelAmount.ToString))
            End With

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            lvKsCat.EndUpdate()
            lvKsCatStatus.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
