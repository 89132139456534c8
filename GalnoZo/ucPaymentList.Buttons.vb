' Button, selection and combo handlers for a payment screen with tabs for payments, unpaid
' balances, refunds, points, annual totals, KSNET card-terminal transactions and InnoPay
' transactions. Selection handlers copy keys from the selected ListView item's RcCode tag into the
' shared fields intMemberKey, intPaymentKey, intKsCatKey and intInnoPayKey. Action buttons then
' read those fields, so a row must be selected before an action works. Search, refresh and
' date-change events mostly reload the data through update_list. A cancellation runs a request
' dialog, then a member refund dialog, then a reload. Call buttons clean up a phone number and
' raise MemberPhoneCall so the host can dial it.
Imports System.Windows.Forms

Imports RiverControl
Imports RiverControl.FunctionString
Imports RiverControl.RiverDataBase

Imports System.Data
Imports System.Data.SqlClient

Partial Public Class ucPaymentList
    Inherits uc00UserControl


#Region "전화 걸기"
    ''' <summary>
    ''' Signature for MemberPhoneCall handlers: the member key that was current when the call was
    ''' requested, and a phone number with its separators already removed.
    ''' </summary>
    Public Delegate Sub MemberPhoneCallEventHandler(ByVal intMemberKey As Integer, strPhoneNumber As String)

    ''' <summary>
    ''' Each call button follows the same pattern: require a selected row, read the "Mobile" code
    ''' from that row's RcCode tag, and hand it to sbKtCall.
    ''' </summary>
    Private Sub btnPaymentCall_Click(sender As Object, e As EventArgs) Handles btnPaymentCall.Click
        If lvPaymentPaymentList.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("상담 내역을 먼저 선택하여주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        sbKtCall(RcCode.fnCtype(lvPaymentPaymentList.SelectedItems(0).Tag).fnCode("Mobile"))
    End Sub

    ''' <summary>
    ''' Shared dialing step for every call button. The member key raised with the event is whatever
    ''' intMemberKey holds at that moment, as set by the most recent selection handler, not a value
    ''' read from the row whose number is dialed.
    ''' </summary>
    Private Sub sbKtCall(strPhoneNumber As String)
        ' An empty number stops the call with a warning, so handlers never receive an empty
        ' string.
        If strPhoneNumber.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("전화번호가 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Try
            ' Removes dot, underscore, hyphen and space separators so the handler gets digits
            ' only. For example, "02-123 4567" becomes "021234567" and "010.123_4567" becomes
            ' "0101234567".
            strPhoneNumber = strPhoneNumber.Replace(".", "")
            strPhoneNumber = strPhoneNumber.Replace("_", "")
            strPhoneNumber = strPhoneNumber.Replace("-", "")
            strPhoneNumber = strPhoneNumber.Replace(" ", "")
            ' Raising the event is the whole job here; the dialing itself happens in whatever
            ' handler the host attached.
            RaiseEvent MemberPhoneCall(intMemberKey, strPhoneNumber)
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as the payment-list call, applied to the KSNET transaction list.
    ''' </summary>
    Private Sub btnKsCatCall_Click(sender As Object, e As EventArgs) Handles btnKsCatCall.Click
        If lvKsCat.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("회원을 먼저 선택하여주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        sbKtCall(RcCode.fnCtype(lvKsCat.SelectedItems(0).Tag).fnCode("Mobile"))

    End Sub
    Private Sub btnUnPayCall_Click(sender As Object, e As EventArgs) Handles btnUnPayCall.Click
        If lvPaymentUnPay.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("회원을 먼저 선택하여주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        sbKtCall(RcCode.fnCtype(lvPaymentUnPay.SelectedItems(0).Tag).fnCode("Mobile"))

    End Sub
    Private Sub btnRefundCall_Click(sender As Object, e As EventArgs) Handles btnRefundCall.Click
        If lvPaymentRefund.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("회원을 먼저 선택하여주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        sbKtCall(RcCode.fnCtype(lvPaymentRefund.SelectedItems(0).Tag).fnCode("Mobile"))

    End Sub
    Private Sub btnPointCall_Click(sender As Object, e As EventArgs) Handles btnPointCall.Click
        If lvPaymentMemberPoint.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("회원을 먼저 선택하여주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        sbKtCall(RcCode.fnCtype(lvPaymentMemberPoint.SelectedItems(0).Tag).fnCode("Mobile"))

    End Sub
    Private Sub btnInnoPayCall_Click(sender As Object, e As EventArgs) Handles btnInnoPayCall.Click
        If lvInnoPay.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("회원을 먼저 선택하여주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        sbKtCall(RcCode.fnCtype(lvInnoPay.SelectedItems(0).Tag).fnCode("Mobile"))

    End Sub
#End Region


#Region "KsNetCat"
    ''' <summary>
    ''' Cancels a KSNET card transaction. It needs both a nonzero intKsCatKey and a selected row,
    ''' because the amounts and approval data come from the row's tag while the key comes from the
    ''' field.
    ''' </summary>
    Private Sub btnKsCatCancel_Click(sender As Object, e As EventArgs) Handles btnKsCatCancel.Click
        If intKsCatKey = 0 Or lvKsCat.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("취소할 거래를 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim csKsCat As RcCode = RcCode.fnCtype(lvKsCat.SelectedItems(0).Tag)
            ' The request dialog is seeded with the original approval date, approval number and
            ' amount, and it returns the payer name and whether a receipt should be printed.
            Dim frmKsNetCancelReq As New frmKsNetCancelReq(csKsCat.fnCode("ResultAuthDate"), csKsCat.fnCode("ResultAuthNum"), csKsCat.fnCode("KsAmount"))
            If frmKsNetCancelReq.ShowDialog() = DialogResult.OK Then
                ' Defaults to True, so a KsCode that matches none of the listed cases is sent as
                ' though it were A1.
                Dim VbTerminal As Boolean = True

                Dim InstMonth As Integer = 0
                Dim AmountProduct As Integer = 0
                Dim AmountTotal As Integer = 0
                Dim AmountTaxFree As Integer = 0

                Dim strAuthDate As String = ""
                Dim strAuthNum As String = ""

                ' KsCode picks the request path: A1 sets the terminal flag to True, C1 sets it to
                ' False, and B1 or D1 are themselves cancellation records and are refused. The
                ' code is upper-cased first, so "a1" counts as A1.
                Select Case csKsCat.fnCode("KsCode").ToString.ToUpper
                    Case "A1"
                        VbTerminal = True
                    Case "B1"
                        FUNC_MSGBOX.ShowMsg("취소 거래는 취소를 할 수 없습니다.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    Case "C1"
                        VbTerminal = False
                    Case "D1"
                        FUNC_MSGBOX.ShowMsg("취소 거래는 취소를 할 수 없습니다.", MsgBoxStyle.Exclamation)
                        Exit Sub
                End Select

                ' A row with any ResultError text is not cancelled.
                If csKsCat.fnCode("ResultError").ToString.Length > 0 Then
                    FUNC_MSGBOX.ShowMsg("정상 승인된 거래만 취소 할 수 없습니다.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                ' These assignments rely on implicit conversion of the tag values to Integer; a
                ' value that cannot be converted throws and is reported by the Catch below.
                InstMonth = csKsCat.fnCode("Installment")
                AmountProduct = csKsCat.fnCode("Consumer")
                AmountTotal = csKsCat.fnCode("KsAmount")
                AmountTaxFree = csKsCat.fnCode("KsAmountTaxFree")

                strAuthDate = csKsCat.fnCode("ResultAuthDate").ToString
                strAuthNum = csKsCat.fnCode("ResultAuthNum").ToString

                ' The empty third argument and the zero amounts given here are what this cancel
                ' path passes; the actual request amounts go to fnKsNetReq on the next line.
                Dim p1 As New KsNetPrint(MyBase.Handle, intMemberKey, "", frmKsNetCancelReq.fnGetPayUserName, 0, 0)
                ' Sends the cancel request with the original approval number and date plus
                ' intKsCatKey. A non-empty result string is treated as success; an empty string
                ' means nothing further happens and no message is shown.
                Dim strResult As String = p1.fnKsNetReq(VbTerminal, False, InstMonth, AmountProduct, AmountTotal, AmountTaxFree, strAuthNum, strAuthDate, intKsCatKey, False)

                If strResult.Length > 0 Then

                    ' The receipt is printed only when the user ticked printing in the cancel
                    ' dialog.
                    If frmKsNetCancelReq.fnGetPrintTF Then p1.fnKsNetPrint()

                    FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_DELETE, "KSNET 거래 취소", intMemberKey)
                    FUNC_MSGBOX.ShowMsg("거래 취소가 완료되었습니다.", MsgBoxStyle.Exclamation)

                    ' After a successful cancel, the member refund dialog opens so the refund can
                    ' be recorded. The list then reloads so the cancelled transaction shows its
                    ' new state.
                    Dim frm As New frmMemberRefund(intMemberKey)
                    frm.ShowDialog()
                    update_list()
                End If

            End If
            csKsCat = Nothing

        Catch ex As Exception

            FUNC_COMMON.fnErrorReport(MyBase.Text, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Reprints a KSNET receipt: it rebuilds the purchase lines into lvBuyList from the database,
    ''' then prints through KsNetPrint using reprint info for the same intKsCatKey.
    ''' </summary>
    Private Sub btnKsCatPrintReceipt_Click(sender As Object, e As EventArgs) Handles btnKsCatPrintReceipt.Click
        If intKsCatKey = 0 Or lvKsCat.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("영수증을 재출력할 거래를 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Reprints leave out point-earning and discount-coupon details, so the user confirms
        ' first. Answering No ends the handler before anything is loaded.
        If FUNC_MSGBOX.ShowMsg("영수증 재출력시 포인트 적립 정보 및 할인쿠폰은 출력되지 않습니다. 그래도 계속하시겠습니까?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = DialogResult.No Then Exit Sub

        ' Exits silently when the KSNET validity flag is off, with no message to the user.
        If VAR_KSNET_VALID_TF = False Then Exit Sub

        Dim strPayUser As String = ""

        Try
            Cursor = Cursors.WaitCursor
            ' The result goes into the shared dt field rather than a local, so any other code that
            ' reads dt afterwards sees these purchase rows.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_PAYMENT_KSCAT_SELECT", _
                        New System.Data.SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                        New SqlParameter("@KsCatKey", intKsCatKey))

            lvBuyList.BeginUpdate()
            ' The list is cleared before refilling so lines from an earlier reprint do not carry
            ' over into this receipt.
            lvBuyList.Items.Clear()

            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows

                    With lvBuyList.Items.Add("", 0)
                        ' Each row becomes an RcCode carrying the payment name, pay price, sale
                        ' price and unpaid price; KsNetPrint reads these items from lvBuyList.
                        .Tag = New RcCode(dr.Item("PaymentName"), 0, 1, dr.Item("PayPrice"), 0, 0, 0, 0, 0, 0, 0, 0, _
                                          "", dr.Item("SalePrice"), dr.Item("UnPayPrice"))
                    End With
                    ' Overwritten on every row, so the payer name printed is the one on the last
                    ' row returned; with no rows it stays empty.
                    strPayUser = dr.Item("PaymentUserName")
                Next
            End If

        Catch ex As Exception

            FUNC_COMMON.fnErrorReport(MyBase.Text, ex)
            ' On failure the handler returns before printing. The Finally block still runs, so
            ' EndUpdate is matched and the cursor is restored.
            Exit Sub
        Finally
            lvBuyList.EndUpdate()
            Cursor = Cursors.Default
        End Try

        Dim pr As KsNetPrint = New KsNetPrint(MyBase.Handle, intMemberKey, lvBuyList, strPayUser, 0, 0)
        pr.fnInitRePrintInfo(intKsCatKey)
        ' The work log entry is written only when printing reports True.
        If pr.fnKsNetPrint() = True Then
            FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "영수증 재출력", intMemberKey)
        End If

    End Sub

    Private Sub btnKsCatSms_Click(sender As Object, e As EventArgs) Handles btnKsCatSms.Click
        ' Each SMS button passes its own list to the shared SMS sender, which works from that
        ' list's selection.
        FUNC_MEMBER.fnMemberSmsSend(MyBase.ParentForm, lvKsCat, False)

    End Sub

    Private Sub btnPaymentSms_Click(sender As Object, e As EventArgs) Handles btnPaymentSms.Click
        FUNC_MEMBER.fnMemberSmsSend(MyBase.ParentForm, lvPaymentPaymentList, False)
    End Sub

    Private Sub btnUnPaySms_Click(sender As Object, e As EventArgs) Handles btnUnPaySms.Click
        FUNC_MEMBER.fnMemberSmsSend(MyBase.ParentForm, lvPaymentUnPay, False)
    End Sub

    Private Sub btnRefundSms_Click(sender As Object, e As EventArgs) Handles btnRefundSms.Click
        FUNC_MEMBER.fnMemberSmsSend(MyBase.ParentForm, lvPaymentRefund, False)
    End Sub

    Private Sub btnPointSms_Click(sender As Object, e As EventArgs) Handles btnPointSms.Click
        FUNC_MEMBER.fnMemberSmsSend(MyBase.ParentForm, lvPaymentMemberPoint, False)
    End Sub

    Private Sub btnKsCatExcel_Click(sender As Object, e As EventArgs) Handles btnKsCatExcel.Click
        ' Exports the KSNET list using the configured Excel code page, then logs the export with
        ' member key 0 because it covers the whole list rather than one member.
        RcExcel.fnExcelOutput(lvKsCat, "KSNET결제현황", My.Settings.CONFIG_EXCEL_CODEPAGE)
        FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "KSNET 결제 현황 엑셀 변환", 0)

    End Sub

    Private Sub btnKsCatPrint_Click(sender As Object, e As EventArgs) Handles btnKsCatPrint.Click
        Dim strMemo As String = ""

        ' strMemo starts empty, so trimming it still yields an empty memo for the printout.
        strMemo = strMemo.Trim.TrimEnd(CType("/", Char))

        ' The row count with the suffix "건" is printed as a summary; for example, 12 rows print
        ' "12건". The date text comes from the KSNET date picker.
        Dim rcPrint As New RcPrintV2(lvKsCat, "KSNET결제현황", Me.dtpKsCatDate.fnGetPrintDate, strMemo, "", _
                                    lvKsCat.Items.Count & "건", VARS_LOGIN_COMPANY_TITLE, True)
        rcPrint.sbPrintDocument()

    End Sub

    ''' <summary>
    ''' Clearing both keys when nothing is selected makes the cancel and reprint guards reject the
    ''' action instead of using a stale transaction.
    ''' </summary>
    Private Sub lvKsCat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvKsCat.SelectedIndexChanged
        If lvKsCat.SelectedItems.Count = 0 Then
            intMemberKey = 0
            intKsCatKey = 0
            Exit Sub
        End If
        Try
            ' Reads the keys through fnCodeRow, unlike the call buttons, which use fnCode on the
            ' same tag.
            intMemberKey = RcCode.fnCtype(lvKsCat.SelectedItems(0).Tag).fnCodeRow("MemberKey")
            intKsCatKey = RcCode.fnCtype(lvKsCat.SelectedItems(0).Tag).fnCodeRow("KsCatKey")

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(MyBase.Text, ex)
        End Try

    End Sub
#End Region

#Region "이노페이"
    ''' <summary>
    ''' A date change, a search and a refresh all reload the same way.
    ''' </summary>
    Private Sub dtpInnoPayDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpInnoPayDate.DateValueChanged
        update_list()
    End Sub

    Private Sub btnInnoPaySearch_Click(sender As Object, e As EventArgs) Handles btnInnoPaySearch.Click
        update_list()
    End Sub

    Private Sub btnInnoPayRefresh_Click(sender As Object, e As EventArgs) Handles btnInnoPayRefresh.Click
        update_list()
    End Sub

    Private Sub btnInnoPayMemberPopup_Click(sender As Object, e As EventArgs) Handles btnInnoPayMemberPopup.Click
        FUNC_MEMBER.fnMemberPopup(MyBase.ParentForm, intMemberKey)
    End Sub

    ''' <summary>
    ''' Cancels an InnoPay transaction. It requires a selected row, a nonzero intInnoPayKey and a
    ''' configured InnoPay merchant ID.
    ''' </summary>
    Private Sub btnInnoPayCancel_Click(sender As Object, e As EventArgs) Handles btnInnoPayCancel.Click
        If intInnoPayKey = 0 Or lvInnoPay.SelectedItems.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("취소할 거래를 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If VAR_INNOPAY_MID.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("이노페이 가맹점을 위한 기능입니다. 이노페이 거래 내역을 취소합니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim csInnoPay As RcCode = RcCode.fnCtype(lvInnoPay.SelectedItems(0).Tag)

            ' The checks run in order and the first one that matches wins: status "85" is itself a
            ' cancellation, a positive CancelTranKey means the transaction was already cancelled,
            ' and an empty transSeq means it was never approved.
            If csInnoPay.fnCode("status").ToString.ToUpper = "85" Then
                FUNC_MSGBOX.ShowMsg("취소 거래는 취소를 할 수 없습니다.", MsgBoxStyle.Exclamation)
            ElseIf CType(csInnoPay.fnCode("CancelTranKey"), Integer) > 0 Then
                FUNC_MSGBOX.ShowMsg("이미 취소된 거래입니다.", MsgBoxStyle.Exclamation)
            ElseIf csInnoPay.fnCode("transSeq").ToString.Length = 0 Then
                FUNC_MSGBOX.ShowMsg("정상 승인된 거래만 취소 할 수 있습니다.", MsgBoxStyle.Exclamation)
            Else
                ' The cancel dialog receives the whole row tag and performs the request. Only an
                ' OK result leads on to the refund dialog and the reload.
                Dim frmInnoPayCancelReq As New frmInnoPayCancelReq(intMemberKey, intInnoPayKey, csInnoPay)
                If frmInnoPayCancelReq.ShowDialog = DialogResult.OK Then
                    Dim frm1 As New frmMemberRefund(intMemberKey)
                    frm1.ShowDialog()
                    update_list()
                End If
            End If


        Catch ex As Exception

            FUNC_COMMON.fnErrorReport(MyBase.Text, ex)

        End Try
    End Sub

    Private Sub btnInnoPayLink_Click(sender As Object, e As EventArgs) Handles btnInnoPayLink.Click
        ' The payment URL is read from the selected row; when it is empty the user is warned and
        ' no page opens.
        Dim strInnoPayLink As String = lvInnoPay.fnSelectKey("payUrl").ToString

        If strInnoPayLink.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("결제 링크 정보가 없는 거래 내역입니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        RcUserLib.fnShowWebPage(strInnoPayLink)
    End Sub

    Private Sub btnInnoPaySms_Click(sender As Object, e As EventArgs) Handles btnInnoPaySms.Click
        FUNC_MEMBER.fnMemberSmsSend(MyBase.ParentForm, lvInnoPay, False)
    End Sub

    Private Sub btnInnoPayExcel_Click(sender As Object, e As EventArgs) Handles btnInnoPayExcel.Click
        RcExcel.fnExcelOutput(lvInnoPay, "이노페이결제현황", My.Settings.CONFIG_EXCEL_CODEPAGE)
        FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "이노페이 결제 현황 엑셀 변환", 0)
    End Sub

    Private Sub btnInnoPayPrint_Click(sender As Object, e As EventArgs) Handles btnInnoPayPrint.Click
        Dim strMemo As String = ""

        strMemo = strMemo.Trim.TrimEnd(CType("/", Char))

        ' Same print layout as the KSNET list, with the InnoPay date picker and row count.
        Dim rcPrint As New RcPrintV2(lvInnoPay, "이노페이결제현황", Me.dtpInnoPayDate.fnGetPrintDate, strMemo, "", _
                                    lvInnoPay.Items.Count & "건", VARS_LOGIN_COMPANY_TITLE, True)
        rcPrint.sbPrintDocument()

    End Sub

    ''' <summary>
    ''' Unlike the other selection handlers, this one does not check for an empty selection and does
    ''' not catch errors; both keys come from fnSelectKey.
    ''' </summary>
    Private Sub lvInnoPay_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvInnoPay.SelectedIndexChanged
        intMemberKey = lvInnoPay.fnSelectKey("MemberKey")
        intInnoPayKey = lvInnoPay.fnSelectKey("Trankey")
    End Sub



#End Region

#Region "결제내역"

    Private Sub txtSearchKeyword_KeyEnter(sender As Object, e As EventArgs) Handles txtSearchKeyword.KeyEnter
        update_list()
    End Sub

    Private Sub btnKeywordSearch_Click(sender As Object, e As EventArgs) Handles btnKeywordSearch.Click
        update_list()
    End Sub

    ''' <summary>
    ''' Stores the member and payment keys of the selected payment row; an empty selection resets
    ''' both to 0.
    ''' </summary>
    Private Sub lvMember_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvPaymentPaymentList.SelectedIndexChanged
        If lvPaymentPaymentList.SelectedItems.Count = 0 Then
            intMemberKey = 0
            intPaymentKey = 0
            Exit Sub
        End If
        Try
            intMemberKey = RcCode.fnCtype(lvPaymentPaymentList.SelectedItems(0).Tag).fnCodeRow("MemberKey")
            intPaymentKey = RcCode.fnCtype(lvPaymentPaymentList.SelectedItems(0).Tag).fnCodeRow("PaymentKey")

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Refills the bank/card combo to match the chosen payment method. It returns early while the
    ''' method combo has no items, for example while the combo is still being filled.
    ''' </summary>
    Private Sub cboPayMethod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPayMethod.SelectedIndexChanged
        If cboPayMethod.Items.Count = 0 Then Exit Sub

        Try
            ' For "무통장" the second combo lists banks, and for "카드" it lists card issuers. Any
            ' other method disables it but keeps its current items.
            If RcCode.fnGetComboValue(cboPayMethod) = "무통장" Then
                ' The combo is cleared before refilling so switching methods back and forth does
                ' not stack bank and card entries together.
                cboPayBank.Items.Clear()
                FUNC_COMBO.fnSetAutoComboBank(cboPayBank, "은행 선택")
                cboPayBank.Enabled = True
            ElseIf RcCode.fnGetComboValue(cboPayMethod) = "카드" Then
                cboPayBank.Items.Clear()
                FUNC_COMBO.fnSetAutoComboCredit(cboPayBank, "카드 선택")
                cboPayBank.Enabled = True
            Else
                cboPayBank.Enabled = False
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
        End Try

    End Sub

#End Region

#Region "미납현황"
    Private Sub btnUnPayRefresh_Click(sender As Object, e As EventArgs) Handles btnUnPayRefresh.Click
        update_list()
    End Sub

    ''' <summary>
    ''' The modify button and a double-click on the unpaid list both go through
    ''' sbMemberPaymentModify, so the two paths stay identical.
    ''' </summary>
    Private Sub btnUnPayModify_Click(sender As Object, e As EventArgs) Handles btnUnPayModify.Click
        sbMemberPaymentModify()
    End Sub

    ''' <summary>
    ''' Same key handling as the payment list. These keys are what the modify and remove actions on
    ''' this tab use.
    ''' </summary>
    Private Sub lvUnPay_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvPaymentUnPay.SelectedIndexChanged
        If lvPaymentUnPay.SelectedItems.Count = 0 Then
            intMemberKey = 0
            intPaymentKey = 0
            Exit Sub
        End If
        Try
            intMemberKey = RcCode.fnCtype(lvPaymentUnPay.SelectedItems(0).Tag).fnCodeRow("MemberKey")
            intPaymentKey = RcCode.fnCtype(lvPaymentUnPay.SelectedItems(0).Tag).fnCodeRow("PaymentKey")

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(MyBase.Text, ex)
        End Try

    End Sub

    Private Sub lvUnPay_DoubleClick(sender As Object, e As EventArgs) Handles lvPaymentUnPay.DoubleClick
        sbMemberPaymentModify()
    End Sub

    ''' <summary>
    ''' Removal is handled by sbMemberPaymentRemove, which works from the currently selected unpaid
    ''' entry.
    ''' </summary>
    Private Sub btnUnPayRemove_Click(sender As Object, e As EventArgs) Handles btnUnPayRemove.Click
        sbMemberPaymentRemove()
    End Sub


    Private Sub btnUnPayExcel_Click(sender As Object, e As EventArgs) Handles btnUnPayExcel.Click
        RcExcel.fnExcelOutput(lvPaymentUnPay, "미납현황", My.Settings.CONFIG_EXCEL_CODEPAGE)
        FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "회원 미납 현황 엑셀 변환", 0)

    End Sub

    Private Sub btnUnPayPrint_Click(sender As Object, e As EventArgs) Handles btnUnPayPrint.Click
        ' Prints the unpaid list with an empty subtitle and a row-count summary.
        Dim rcPrint As New RcPrint("미납현황", "", lvPaymentUnPay.Items.Count & "건", True, VARS_LOGIN_COMPANY_TITLE, lvPaymentUnPay, 20)
        rcPrint.sbPrintDocument()
    End Sub

#End Region

#Region "환불내역"
    Private Sub txtRefundSearchKeyword_KeyEnter(sender As Object, e As EventArgs) Handles txtRefundSearchKeyword.KeyEnter
        update_list()
    End Sub

    Private Sub btnRefundSearchKeyword_Click(sender As Object, e As EventArgs) Handles btnRefundSearchKeyword.Click
        update_list()
    End Sub

    Private Sub btnRefundRefresh_Click(sender As Object, e As EventArgs) Handles btnRefundRefresh.Click
        update_list()
    End Sub

    Private Sub dtpRefundDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpRefundDate.DateValueChanged
        update_list()
    End Sub
    Private Sub btnRefundExcecl_Click(sender As Object, e As EventArgs) Handles btnRefundExcel.Click
        RcExcel.fnExcelOutput(lvPaymentRefund, "환불현황", My.Settings.CONFIG_EXCEL_CODEPAGE)
        FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "회원 환불 현황 엑셀 변환", 0)

    End Sub
    Private Sub btnRefundPrint_Click(sender As Object, e As EventArgs) Handles btnRefundPrint.Click

        ' Prints the refund list with the same layout as the unpaid list.
        Dim rcPrint As New RcPrint("환불현황", "", lvPaymentRefund.Items.Count & "건", True, VARS_LOGIN_COMPANY_TITLE, lvPaymentRefund, 20)
        rcPrint.sbPrintDocument()
    End Sub
#End Region

#Region "포인트"
    Private Sub txtPointSearchKeyword_KeyEnter(sender As Object, e As EventArgs) Handles txtPointSearchKeyword.KeyEnter
        update_list()
    End Sub

    Private Sub btnPointSearchKeyword_Click(sender As Object, e As EventArgs) Handles btnPointSearchKeyword.Click
        update_list()
    End Sub

    Private Sub dtpPointDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpPointDate.DateValueChanged
        update_list()
    End Sub

    Private Sub txtPointRefresh_Click(sender As Object, e As EventArgs) Handles txtPointRefresh.Click
        update_list()
    End Sub

    ''' <summary>
    ''' Every member-popup button opens the member stored in intMemberKey, whichever list last set
    ''' it; with the key at 0, the popup gets 0.
    ''' </summary>
    Private Sub btnMemberInfoPopup_Click(sender As Object, e As EventArgs) Handles btnMemberInfoPopup.Click
        FUNC_MEMBER.fnMemberPopup(MyBase.ParentForm, intMemberKey)
    End Sub

    Private Sub btnMemberInfoPopupUnPay_Click(sender As Object, e As EventArgs) Handles btnMemberInfoPopupUnPay.Click
        FUNC_MEMBER.fnMemberPopup(MyBase.ParentForm, intMemberKey)

    End Sub

    Private Sub btnMemberInfoPopupRefund_Click(sender As Object, e As EventArgs) Handles btnMemberInfoPopupRefund.Click
        FUNC_MEMBER.fnMemberPopup(MyBase.ParentForm, intMemberKey)

    End Sub

    Private Sub btnMemberInfoPopupPoint_Click(sender As Object, e As EventArgs) Handles btnMemberInfoPopupPoint.Click
        FUNC_MEMBER.fnMemberPopup(MyBase.ParentForm, intMemberKey)
    End Sub

    Private Sub txtPointExcel_Click(sender As Object, e As EventArgs) Handles txtPointExcel.Click
        RcExcel.fnExcelOutput(lvPaymentMemberPoint, "포인트현황", My.Settings.CONFIG_EXCEL_CODEPAGE)
        FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "회원 포인트 현황 엑셀 변환", 0)

    End Sub

    Private Sub txtPointPrint_Click(sender As Object, e As EventArgs) Handles txtPointPrint.Click

        ' The subtitle is the point period taken from the picker, written as start date, " ~ ",
        ' then end date.
        Dim rcPrint As New RcPrint("포인트현황", Me.dtpPointDate.fnGetStartDate & " ~ " & Me.dtpPointDate.fnGetEndDate, _
                                   lvPaymentMemberPoint.Items.Count & "건", True, VARS_LOGIN_COMPANY_TITLE, lvPaymentMemberPoint, 20)
        rcPrint.sbPrintDocument()

    End Sub

#End Region

#Region "연간납부현황"

    Private Sub dtpMonthlyDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpMonthlyDate.DateValueChanged
        update_list()
    End Sub

    Private Sub btnMonthlyRefresh_Click(sender As Object, e As EventArgs) Handles btnMonthlyRefresh.Click
        update_list()
    End Sub

    Private Sub btnMonthlyExcel_Click(sender As Object, e As EventArgs) Handles btnMonthlyExcel.Click
        RcExcel.fnExcelOutput(lvMonthlyPayment, "연간납부현황", My.Settings.CONFIG_EXCEL_CODEPAGE)
        FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "회원 연간 납부 현황 엑셀 변환", 0)

    End Sub

    Private Sub btnMonthlyPrint_Click(sender As Object, e As EventArgs) Handles btnMonthlyPrint.Click

        ' The subtitle is only the year of the picker's start date followed by "년". For example, a
        ' start date in year N prints "N년", and no row count is printed.
        Dim rcPrint As New RcPrint("연간납부현황", CType(dtpMonthlyDate.fnGetStartDate, DateTime).Year & "년", "", True, _
                                   VARS_LOGIN_COMPANY_TITLE, lvMonthlyPayment, 20)

        rcPrint.sbPrintDocument()

    End Sub


#End Region

End Class
