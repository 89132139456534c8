' Fills two payment tabs of this control from stored procedures: one lists payment-gateway
' transactions with a summary, the other lists unpaid member payments with a per-product summary.
' Each method sets a wait cursor and runs its queries one after another into the shared dt field.
' Each query's result is read before the next query replaces dt. Each method rebuilds a detail
' ListView and a summary ListView between BeginUpdate and EndUpdate, and reports row progress
' through BackgroundWorker1. Any exception goes to fnErrorReport, and the Finally block ends the
' updates and restores the default cursor.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Security.Permissions
Imports System.Windows.Forms
Imports GalnoZo.ExcelFormat
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Newtonsoft.Json.Linq
Imports RiverControl
Imports RiverControl.RcCode
Imports RiverControl.RcUserLib

Partial Public Class ucPaymentList
    Inherits uc00UserControl

    ''' <summary>
    ''' Rebuilds lvInnoPay from the transaction list query, then lvInnoPayStatus from two summary
    ''' queries. All three queries send the same project key, login user, date range from
    ''' dtpInnoPayDate and keyword, with every percent sign stripped from the keyword. The summaries
    ''' are therefore requested for the same filter as the list.
    ''' </summary>
    Private Sub UpdateList_InnoPay()
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            '-----------------------------------------------------------------------------------------------------
            dt = DBCONN.fnGetExecProcSelect(2, "CO_PG..CS_TRAN_SELECT_LIST", {
                 New SqlParameter("@ProjectKey", 31) _
                 , New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY) _
                 , New SqlParameter("@StartDate", dtpInnoPayDate.fnGetStartDate) _
                 , New SqlParameter("@EndDate", dtpInnoPayDate.fnGetEndDate) _
                 , New SqlParameter("@SearchKeyword", txtInnoPayKeyword.Text.Replace("%", ""))
                                                                                                })

            ' The list is cleared only after the first query returns, so an exception from the
            ' query leaves the previous rows on screen.
            lvInnoPay.BeginUpdate()
            lvInnoPay.Items.Clear()

            Dim intCount As Integer = 0
            If dt.Rows.Count > 0 Then
                For Each drRow As DataRow In dt.Rows
                    intCount += 1
                    ' Progress is truncated by Int, e.g. row 3 of 8 gives 37.5, reported as 37,
                    ' and the last row always reports 100.
                    BackgroundWorker1.ReportProgress(Int(intCount / dt.Rows.Count * 100))

                    Dim lvi As ListViewItem
                    lvi = lvInnoPay.Items.Add("", 0)
                    lvi.UseItemStyleForSubItems = False
                    ' Tag receives an RcCode built from the whole row, so every column of the row
                    ' travels with the item, not only the ones shown.
                    lvi.Tag = New RiverControl.RcCode("", drRow)

                    ' A row whose CancelTranKey is above zero switches to item-wide styling, so
                    ' the silver strikeout applies to every cell. The per-cell colours set further
                    ' down are then not shown for that row.
                    If CInt(drRow("CancelTranKey")) > 0 Then
                        lvi.UseItemStyleForSubItems = True
                        lvi.ForeColor = Color.Silver
                        lvi.Font = New Font(lvi.Font.Name, lvi.Font.Size, FontStyle.Strikeout)
                    End If

                    lvi.Text = drRow("MemberNo").ToString
                    ' The two branches cover every length, so exactly one name cell is added and
                    ' the columns stay aligned. A name with MemberKey -1 is greyed.
                    If drRow("MemberName").ToString.Length > 0 Then
                        lvi.SubItems.Add(drRow("MemberName").ToString).ForeColor = IIf(drRow("MemberKey") = -1, Color.LightGray, Color.Black)
                    ElseIf drRow("MemberName").ToString.Length = 0 Then
                        ' An empty name shows a grey "(모름)" placeholder instead of a blank cell.
                        lvi.SubItems.Add("(모름)").ForeColor = Color.LightGray
                    End If
                    lvi.SubItems.Add(drRow("NickName").ToString)
                    lvi.SubItems.Add(RcUserLib.fnFormatPhoneNumber(drRow("buyerPhoneNo").ToString))
                    lvi.SubItems.Add(drRow("goodsName").ToString)

                    ' The state column is chosen in order. Any transSeq marks the transaction
                    ' complete, whatever the product code. Without it, code "01" shows "발행대기", and
                    ' code "04" depends on the payment deadline. Any other code leaves the cell
                    ' empty.
                    If drRow("transSeq").ToString.Length > 0 Then
                        lvi.SubItems.Add("거래완료").ForeColor = Color.MediumSeaGreen
                    ElseIf drRow("svcPrdtCd").ToString = "01" Then
                        lvi.SubItems.Add("발행대기").ForeColor = Color.DodgerBlue
                    ElseIf drRow("svcPrdtCd").ToString = "04" Then
                        ' A deadline still in the future shows "결제대기". A deadline equal to or
                        ' before the current time shows "시간초과".
                        If drRow("payExpDate") > Now() Then
                            lvi.SubItems.Add("결제대기").ForeColor = Color.DodgerBlue
                        Else
                            lvi.SubItems.Add("시간초과").ForeColor = Color.OrangeRed
                        End If
                    Else
                        lvi.SubItems.Add("")
                    End If

                    ' The status cell pairs the product code with the status code. For "01", 25
                    ' and 85 give the cash labels, and for "04" they give the credit labels, each
                    ' in its own colour. Any other status is shown raw, and any other product code
                    ' gives an empty cell.
                    If drRow("svcPrdtCd").ToString = "01" Then
                        Select Case drRow("status").ToString.ToUpper
                            Case "25"
                                lvi.SubItems.Add("현금승인").ForeColor = Color.OrangeRed
                            Case "85"
                                lvi.SubItems.Add("현금취소").ForeColor = Color.MediumOrchid
                            Case Else
                                lvi.SubItems.Add(drRow("status"))
                        End Select
                    ElseIf drRow("svcPrdtCd").ToString = "04" Then
                        Select Case drRow("status").ToString.ToUpper
                            Case "25"
                                lvi.SubItems.Add("신용승인").ForeColor = Color.MediumSeaGreen
                            Case "85"
                                lvi.SubItems.Add("신용취소").ForeColor = Color.DodgerBlue
                            Case Else
                                lvi.SubItems.Add(drRow("status"))
                        End Select
                    Else
                        lvi.SubItems.Add("")
                    End If

                    ' Both branches add exactly six cells, so later columns line up. A completed
                    ' row fills them with approval amount, date, number, method, card and
                    ' instalment. An open row puts the goods amount in the first cell and leaves
                    ' the other five blank.
                    If drRow("transSeq").ToString.Length > 0 Then
                        lvi.SubItems.Add(RcUserLib.fnFormatComma(drRow("approvalAmt")))
                        lvi.SubItems.Add(drRow("pgAppDate").ToString)
                        lvi.SubItems.Add(drRow("approvalNo").ToString.Trim)
                        lvi.SubItems.Add(drRow("PayMethodName").ToString)
                        lvi.SubItems.Add(drRow("cardName").ToString)
                        ' An instalment count of 0 or 1 shows as "일시불". Any other count is shown
                        ' with "개월", e.g. 3 becomes "3개월".
                        If drRow("cardInstall") = 0 Or drRow("cardInstall") = 1 Then
                            lvi.SubItems.Add("일시불").ForeColor = Color.DodgerBlue
                        Else
                            lvi.SubItems.Add(drRow("cardInstall").ToString & "개월")
                        End If
                    Else
                        lvi.SubItems.Add(RcUserLib.fnFormatComma(drRow("goodsAmt")))  '상품금액
                        lvi.SubItems.Add("") '승인금액
                        lvi.SubItems.Add("") '승인날짜
                        lvi.SubItems.Add("") '승인번호
                        lvi.SubItems.Add("") '결제방법
                        lvi.SubItems.Add("") '카드정보
                    End If
                    ' Registration time and payment deadline are appended for every row, whichever
                    ' branch ran above.
                    lvi.SubItems.Add(RcUserLib.fnFormatDateTime(drRow("RegDate"), "yyyy-MM-dd HH:mm:ss"))  '등록날짜
                    lvi.SubItems.Add(RcUserLib.fnFormatDateTime(drRow("payExpDate"), "yyyy-MM-dd HH:mm:ss")) '결제기한
                    lvi = Nothing
                Next
            End If

            dt = DBCONN.fnGetExecProcSelect(2, "CO_PG..CS_TRAN_SELECT_SUM_STATUS", {
                 New SqlParameter("@ProjectKey", 31) _
                 , New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY) _
                 , New SqlParameter("@StartDate", dtpInnoPayDate.fnGetStartDate) _
                 , New SqlParameter("@EndDate", dtpInnoPayDate.fnGetEndDate) _
                 , New SqlParameter("@SearchKeyword", txtInnoPayKeyword.Text.Replace("%", ""))
                                                                                                })

            lvInnoPayStatus.BeginUpdate()
            lvInnoPayStatus.Items.Clear()

            Dim lvi2 As ListViewItem
            ' A bold light-yellow header row with image 3 starts the first block of
            ' lvInnoPayStatus. Its two empty cells are tinted too, because UseItemStyleForSubItems
            ' is off.
            lvi2 = lvInnoPayStatus.Items.Add("", 3)
            lvi2.UseItemStyleForSubItems = False
            lvi2.Text = "거래별 통계"
            lvi2.BackColor = Color.LightYellow
            lvi2.Font = New Font(lvi2.Font.Name, lvi2.Font.Size, FontStyle.Bold)
            lvi2.SubItems.Add("").BackColor = Color.LightYellow
            lvi2.SubItems.Add("").BackColor = Color.LightYellow
            lvi2 = Nothing

            Dim cancelText As String = ""
            If dt.Rows.Count > 0 Then
                For Each drRow As DataRow In dt.Rows
                    Dim lvi As ListViewItem
                    lvi = lvInnoPayStatus.Items.Add("", 0)
                    lvi.UseItemStyleForSubItems = False

                    ' The label is reset for each row, so a prefix from the previous row never
                    ' carries over.
                    cancelText = ""

                    ' The prefix comes from the product code and the suffix from the status. For
                    ' example, "04" with status "85" gives "신용취소". A status other than 25 or 85
                    ' leaves the prefix alone, e.g. "현금" or "기타".
                    If drRow("svcPrdtCd") = "01" Then '현금
                        cancelText = "현금"
                    ElseIf drRow("svcPrdtCd") = "04" Then '신용
                        cancelText = "신용"
                    Else
                        cancelText = "기타"
                    End If

                    If drRow("status") = "25" Then
                        cancelText = cancelText & "승인"
                    ElseIf drRow("status") = "85" Then
                        cancelText = cancelText & "취소"
                    End If

                    lvi.Text = cancelText
                    ' Each summary row shows the transaction count as returned and the sum with
                    ' thousands separators.
                    lvi.SubItems.Add(drRow("TranCount"))
                    lvi.SubItems.Add(RcUserLib.fnFormatComma(drRow("TranSum")))
                    lvi = Nothing
                Next
            End If

            '----------------------------------------------------------------------------------------------------

            dt = DBCONN.fnGetExecProcSelect(2, "CO_PG..CS_TRAN_SELECT_SUM_PAYMETHOD", {
                 New SqlParameter("@ProjectKey", 31) _
                 , New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY) _
                 , New SqlParameter("@StartDate", dtpInnoPayDate.fnGetStartDate) _
                 , New SqlParameter("@EndDate", dtpInnoPayDate.fnGetEndDate) _
                 , New SqlParameter("@SearchKeyword", txtInnoPayKeyword.Text.Replace("%", ""))
                                                                                                })

            ' A second header is appended below the status rows without clearing the list, so both
            ' summaries share lvInnoPayStatus in this order.
            lvi2 = lvInnoPayStatus.Items.Add("", 3)
            lvi2.UseItemStyleForSubItems = False
            lvi2.Text = "결제방법별 통계"
            lvi2.BackColor = Color.LightYellow
            lvi2.Font = New Font(lvi2.Font.Name, lvi2.Font.Size, FontStyle.Bold)
            lvi2.SubItems.Add("").BackColor = Color.LightYellow
            lvi2.SubItems.Add("").BackColor = Color.LightYellow
            lvi2 = Nothing

            If dt.Rows.Count > 0 Then
                For Each drRow As DataRow In dt.Rows
                    Dim lvi As ListViewItem
                    lvi = lvInnoPayStatus.Items.Add("", 0)
                    lvi.UseItemStyleForSubItems = False

                    ' Each payment-method row is labelled with the method name from the query,
                    ' followed by the same count and sum columns as the block above.
                    lvi.Text = drRow("PayMethodName").ToString
                    lvi.SubItems.Add(drRow("TranCount"))
                    lvi.SubItems.Add(RcUserLib.fnFormatComma(drRow("TranSum")))
                    lvi = Nothing
                Next
            End If

        Catch ex As Exception
            ' Errors are reported under this control's Text rather than rethrown, so the caller
            ' only sees that the lists stopped filling.
            Call fnErrorReport(Me.Text, ex)
        Finally

            ' EndUpdate runs for both lists even after an error, so drawing resumes with whatever
            ' rows were added before the failure.
            lvInnoPay.EndUpdate()
            lvInnoPayStatus.EndUpdate()

            Me.Cursor = System.Windows.Forms.Cursors.Default

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds lvPaymentUnPay from the unpaid-payment query and lvUnPayStatus from a per-product
    ''' query. Both queries share the member group and product filters worked out at the start.
    ''' </summary>
    Private Sub UpdateList_UnPay()
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            Dim intProductGroupKey As Integer = 0
            Dim intProductKey As Integer = 0
            ' The selected product entry is either a single product ("P") or a product group
            ' ("G"). Only the matching key is set, and for any other type both keys stay 0.
            If cboProduct2.fnGetSelectedRcCode.fnCode("PType") = "P" Then
                intProductGroupKey = 0
                intProductKey = cboProduct2.fnGetSelectedKey
            ElseIf cboProduct2.fnGetSelectedRcCode.fnCode("PType") = "G" Then
                intProductGroupKey = cboProduct2.fnGetSelectedKey
                intProductKey = 0
            End If

            '-----------------------------------------------------------------------------------------------------
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_PAYMENT_SELECT_UNPAY", {
             New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY) _
             , New SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY) _
             , New SqlParameter("@MemberListTF", VARS_MEMBER_LIST_TF) _
             , New SqlParameter("@UserName", RcCode.fnGetComboTextValue(cboUserName)) _
             , New SqlParameter("@MemberGroupKey", RcCode.fnGetComboValue(cboMemberGroup2)) _
             , New SqlParameter("@ProductGroupKey", intProductGroupKey) _
             , New SqlParameter("@ProductKey", intProductKey) _
             , New SqlParameter("@SearchKeyword", txtSearchKeyword.Text)
                                                                                                })

            lvPaymentUnPay.BeginUpdate()
            lvPaymentUnPay.Items.Clear()

            Dim strProductName As String = ""
            Dim intCount As Integer = 0
            If dt.Rows.Count > 0 Then
                For Each drRow As DataRow In dt.Rows
                    intCount += 1
                    ' Unlike the transaction list, the quotient is converted without Int, so it is
                    ' rounded rather than truncated. For example, row 3 of 8 gives 37.5, reported
                    ' as 38.
                    BackgroundWorker1.ReportProgress(intCount / dt.Rows.Count * 100)

                    Dim lvi As ListViewItem
                    lvi = lvPaymentUnPay.Items.Add("", 0)
                    lvi.UseItemStyleForSubItems = False
                    lvi.Tag = New RiverControl.RcCode("", drRow)
                    lvi.Text = drRow("MemberNo").ToString
                    lvi.SubItems.Add(drRow("MemberName").ToString)
                    lvi.SubItems.Add(drRow("NickName").ToString)
                    lvi.SubItems.Add(RcUserLib.fnFormatPhoneNumber(drRow("Mobile").ToString))

                    ' The cell joins product, locker and wear names with "+", adding a separator
                    ' only after non-empty text. For example, "A" with locker "L" and no wear
                    ' gives "A+L", and an empty product with locker "L" and wear "W" gives "L+W".
                    strProductName = drRow("ProductName")
                    If drRow("LockerName").ToString.Length > 0 Then
                        If strProductName.Length > 0 Then strProductName = strProductName & "+"
                        strProductName = strProductName & drRow("LockerName").ToString
                    End If
                    If drRow("WearName").ToString.Length > 0 Then
                        If strProductName.Length > 0 Then strProductName = strProductName & "+"
                        strProductName = strProductName & drRow("WearName").ToString
                    End If
                    lvi.SubItems.Add(strProductName) '상품명

                    ' Sale, paid and unpaid amounts are formatted with separators and each kept in
                    ' a fixed colour.
                    lvi.SubItems.Add(RcUserLib.fnFormatComma(drRow("SalePrice").ToString)).ForeColor = Color.MediumSeaGreen
                    lvi.SubItems.Add(RcUserLib.fnFormatComma(drRow("PayPrice").ToString)).ForeColor = Color.OrangeRed
                    lvi.SubItems.Add(RcUserLib.fnFormatComma(drRow("UnPayPrice").ToString)).ForeColor = Color.DodgerBlue

                    ' The three known payment methods get fixed colours. Any other method text is
                    ' shown as it is, in violet.
                    Select Case drRow("PayMethod").ToString
                        Case "현금"
                            lvi.SubItems.Add("현금").ForeColor = Color.MediumSeaGreen
                        Case "카드"
                            lvi.SubItems.Add("카드").ForeColor = Color.OrangeRed
                        Case "무통장"
                            lvi.SubItems.Add("무통장").ForeColor = Color.DodgerBlue
                        Case Else
                            lvi.SubItems.Add(drRow("PayMethod").ToString).ForeColor = Color.Violet
                    End Select

                    lvi.SubItems.Add(drRow("PayBank").ToString)
                    lvi.SubItems.Add(RcUserLib.fnFormatDate(drRow("PayDate")))
                    lvi.SubItems.Add(drRow("EtcMemo").ToString)
                    ' A cash receipt flag of True shows "발행", and anything else shows a red "×".
                    If drRow("CashReceiptTF") = True Then
                        lvi.SubItems.Add("발행").ForeColor = Color.MediumSeaGreen
                    Else
                        lvi.SubItems.Add("×").ForeColor = Color.OrangeRed
                    End If
                    lvi.SubItems.Add(drRow("PaymentUserName").ToString)
                    lvi = Nothing
                Next
            End If

            ' This summary query sends only the user, member group and product keys. The search
            ' keyword, user name and login filters of the list above do not narrow it.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_PAYMENT_SELECT_PRODUCT", {
             New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY) _
             , New SqlParameter("@MemberGroupKey", RcCode.fnGetComboValue(cboMemberGroup2)) _
             , New SqlParameter("@ProductGroupKey", intProductGroupKey) _
             , New SqlParameter("@ProductKey", intProductKey)
                                                                                                })

            lvUnPayStatus.BeginUpdate()
            lvUnPayStatus.Items.Clear()

            Dim lvi2 As ListViewItem
            ' Here the header uses image 0 and the product rows use image 1, unlike the
            ' transaction summary.
            lvi2 = lvUnPayStatus.Items.Add("", 0) '구분
            lvi2.UseItemStyleForSubItems = False
            lvi2.Text = "상품별 통계"
            lvi2.BackColor = Color.LightYellow
            lvi2.Font = New Font(lvi2.Font.Name, lvi2.Font.Size, FontStyle.Bold)
            lvi2.SubItems.Add("").BackColor = Color.LightYellow
            lvi2.SubItems.Add("").BackColor = Color.LightYellow
            lvi2 = Nothing

            If dt.Rows.Count > 0 Then
                For Each drRow As DataRow In dt.Rows
                    Dim lvi As ListViewItem
                    lvi = lvUnPayStatus.Items.Add("", 1) '구분
                    lvi.UseItemStyleForSubItems = False
                    ' Each product row also carries its source row in Tag, like the detail rows.
                    lvi.Tag = New RiverControl.RcCode("", drRow)

                    lvi.Text = drRow("ProductName").ToString
                    lvi.SubItems.Add(drRow("PayCount").ToString)
                    lvi.SubItems.Add(RcUserLib.fnFormatComma(drRow("UnPayPrice").ToString))
                    lvi = Nothing
                Next
            End If

            '----------------------------------------------------------------------------------------------------

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        Finally

            ' Both lists end their updates and the cursor is restored whether or not a query
            ' failed.
            lvUnPayStatus.EndUpdate()
            lvPaymentUnPay.EndUpdate()

            Me.Cursor = System.Windows.Forms.Cursors.Default

        End Try
    End Sub
End Class
