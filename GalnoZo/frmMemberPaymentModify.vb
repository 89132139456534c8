' Editor dialog for one existing member payment, opened with the member key and payment key it
' works on. On load it fills the combo boxes, then reads the payment through
' CS_MEMBER_PAYMENT_SELECT and copies the row into the controls. Payments linked to a card
' terminal or an online payment lock their money, method and date fields. The OK button rebuilds
' the values from the controls and sends them to CS_MEMBER_PAYMENT_INSERT, together with the
' payment key and member key.
Imports System.Data.SqlClient

Public Class frmMemberPaymentModify

    '회원키
    Private intMemberKey As Integer = 0
    ''' <summary>
    ''' Identifies the payment row that is both read on load and written on OK.
    ''' </summary>
    Private intMemberPaymentKey As Integer = 0

    Public Sub New(ByVal InMemberKey As Integer, ByVal InMemberPaymentKey As Integer)
        MyBase.New()
        Me.InitializeComponent()

        intMemberKey = InMemberKey
        intMemberPaymentKey = InMemberPaymentKey
    End Sub

    Private Sub frmMemberPaymentModify_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The combos are filled before update_payment runs, so assigning Text or fnSetKey there
        ' has items to match.
        FUNC_COMBO.fnSetAutoComboPayMethod(cboPayMethod, "")
        FUNC_COMBO.fnSetAutoComboPayCreditInstall(cboCreditInstall, "")
        FUNC_COMBO.fnSetAutoComboLoginUserName(cboPaymentUserName, "미지정")

        Call update_payment()
    End Sub

    Private Sub update_payment()
        Dim Sqls As SqlParameter()

        Try
            Me.Cursor = Cursors.WaitCursor

            Sqls = {New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                    New SqlParameter("@PaymentKey", intMemberPaymentKey)}
            ' The result goes into dt, which is not declared in this method.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_PAYMENT_SELECT", Sqls)

            If dt.Rows.Count > 0 Then
                ' Each row overwrites the same controls, so if several rows come back the last one
                ' wins.
                For Each dr As DataRow In dt.Rows
                    Dim strProdName As String = String.Empty

                    strProdName = dr("ProductName").ToString()
                    ' Joins the non-empty parts with "+". For example, product "PT", locker "L3"
                    ' and no wear gives "PT+L3". With an empty product it gives just "L3", with no
                    ' leading "+".
                    If dr("LockerName").ToString().Length > 0 Then
                        If strProdName.Length > 0 Then strProdName += "+"
                        strProdName += dr("LockerName").ToString
                    End If
                    If dr("WearName").ToString().Length > 0 Then
                        If strProdName.Length > 0 Then strProdName += "+"
                        strProdName += dr("WearName").ToString
                    End If

                    txtPayName.Text = strProdName
                    txtSalePrice.SetMoneyValue = dr("SalePrice")
                    lblSalePrice.Text = "(" & RiverControl.RcUserLib.fnFormatComma(dr("SalePrice")) & "원)"
                    txtPayPrice.SetMoneyValue = dr("PayPrice")
                    lblPayPrice.Text = "(" & RiverControl.RcUserLib.fnFormatComma(dr("PayPrice")) & "원)"
                    txtUnPayPrice.SetMoneyValue = dr("UnPayPrice")
                    lblUnPayPrice.Text = "(" & RiverControl.RcUserLib.fnFormatComma(dr("UnPayPrice")) & "원)"
                    ' The method is set before the bank. If this selects an item, the
                    ' SelectedIndexChanged handler refills cboBank with the matching list before
                    ' the bank text is assigned.
                    cboPayMethod.Text = dr("PayMethod").ToString()
                    cboBank.Text = dr("PayBank").ToString()
                    cboCreditInstall.fnSetKey("") = CInt(dr("CreditInstall"))
                    chkCashReceiptTF.Checked = dr("CashReceiptTF")
                    dtpPayDate.Value = dr("PayDate")
                    dtpPayTime.Value = dr("PayDate")
                    cboPaymentUserName.Text = dr("PaymentUserName")
                    txtEtcMemo.Text = dr("EtcMemo").ToString()

                    ' A terminal key above zero or a non-empty online order id means the payment
                    ' went through a payment module, so the amount, method, bank, instalment and
                    ' date stay read-only.
                    If (CInt(dr("KsCatKey")) > 0) Or (dr("InnoPayMoid").ToString().Length > 0) Then
                        txtPayPrice.Enabled = False
                        cboPayMethod.Enabled = False
                        cboBank.Enabled = False
                        cboCreditInstall.Enabled = False
                        dtpPayDate.Enabled = False
                        dtpPayTime.Enabled = False
                        ' An unchecked cash-receipt box stays editable, so a receipt can still be
                        ' turned on, but a checked one can't be cleared.
                        If chkCashReceiptTF.Checked Then
                            chkCashReceiptTF.Enabled = False
                        End If
                    End If

                    ' The terminal check comes first, so a row that has both links is labelled as
                    ' a terminal payment.
                    If CInt(dr("KsCatKey")) > 0 Then
                        txtPgName.Text = "단말기 결제"
                        txtPgName.ForeColor = Color.MediumSeaGreen
                    ElseIf dr("InnoPayMoid").ToString().Length > 0 Then
                        txtPgName.Text = "온라인 결제"
                        txtPgName.ForeColor = Color.MediumSeaGreen
                    Else
                        txtPgName.Text = "결제 모듈 미연동"
                        txtPgName.ForeColor = Color.Silver
                    End If
                    txteReceiptCode.Text = dr("eReceiptCode").ToString()
                Next
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    '닫힌 후 업데이트
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Dim Sqls As SqlParameter()

        Try
            Me.Cursor = Cursors.WaitCursor

            Dim strBank As String = ""
            ' The instalment count stays 1 unless the method is card.
            Dim intCreditInstall As Integer = 1

            ' A bank transfer stores the code at index 2 of the selected bank item, and only if a
            ' bank is chosen; otherwise it stays empty. Card and other store the shown text
            ' instead.
            If RiverControl.RcCode.fnGetComboValue(cboPayMethod) = "무통장" Then
                If RiverControl.RcCode.fnGetComboValue(cboBank).Length > 0 Then
                    strBank = RiverControl.RcCode.fnCtype(cboBank.SelectedItem).fnCode(2)
                End If
            ElseIf RiverControl.RcCode.fnGetComboValue(cboPayMethod) = "카드" Then
                strBank = RiverControl.RcCode.fnGetComboTextValue(cboBank)
                intCreditInstall = cboCreditInstall.fnGetSelectedKey
            ElseIf RiverControl.RcCode.fnGetComboValue(cboPayMethod) = "기타" Then
                strBank = RiverControl.RcCode.fnGetComboTextValue(cboBank)
            Else
                strBank = ""
            End If

            ' The date comes from dtpPayDate and the hour and minute from dtpPayTime, with seconds
            ' forced to zero. A time of 14:35:50 is saved as 14:35:00.
            Dim dtPayDate As New DateTime(dtpPayDate.Value.Year, dtpPayDate.Value.Month, dtpPayDate.Value.Day, dtpPayTime.Value.Hour, dtpPayTime.Value.Minute, 0)

            Sqls = {New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                    New SqlParameter("@PaymentKey", intMemberPaymentKey),
                    New SqlParameter("@MemberKey", intMemberKey),
                    New SqlParameter("@SalePrice", txtSalePrice.GetMoneyValue),
                    New SqlParameter("@PayPrice", txtPayPrice.GetMoneyValue),
                    New SqlParameter("@UnPayPrice", txtUnPayPrice.GetMoneyValue),
                    New SqlParameter("@PayMethod", cboPayMethod.Text),
                    New SqlParameter("@PayBank", strBank),
                    New SqlParameter("@CreditInstall", intCreditInstall),
                    New SqlParameter("@EtcMemo", txtEtcMemo.Text),
                    New SqlParameter("@PayDate", dtPayDate),
                    New SqlParameter("@CashReceiptTF", chkCashReceiptTF.Checked),
                    New SqlParameter("@PaymentUserName", RiverControl.RcCode.fnGetComboTextValue(cboPaymentUserName))}
            ' The stored payment key travels with the new values, and any return value is ignored.
            DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_PAYMENT_INSERT", Sqls)

            FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_UPDATE, "납부 내역 수정", intMemberKey)
            FUNC_MSGBOX.ShowMsg("납부 정보가 수정되었습니다.", MsgBoxStyle.Information)

            ' DialogResult is set only after the save, log and message succeed, which closes the
            ' dialog with OK. On an exception the error is reported and the form stays open.
            DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btneReceiptView_Click(sender As Object, e As EventArgs) Handles btneReceiptView.Click
        ' An empty code means no e-receipt exists, so the page is not opened.
        If txteReceiptCode.Text.Length = 0 Then
            FUNC_MSGBOX.ShowMsg("전자영수증이 발행되지 않은 거래입니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            ' The receipt code is appended as the last path segment of the receipt page address.
            RiverControl.RcUserLib.fnShowWebPage("https://receipt-view.example" & "/" & txteReceiptCode.Text)
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub cboPayMethod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPayMethod.SelectedIndexChanged
        ' Skips changes fired while the method list is still empty.
        If cboPayMethod.Items.Count = 0 Then
            Exit Sub
        End If

        Try
            ' Transfer, card and other each clear and refill cboBank with their own list and
            ' prompt text.
            If RiverControl.RcCode.fnGetComboValue(cboPayMethod) = "무통장" Then
                cboBank.Items.Clear()
                FUNC_COMBO.fnSetAutoComboBank(cboBank, "은행 선택")
                cboBank.Enabled = True
            ElseIf RiverControl.RcCode.fnGetComboValue(cboPayMethod) = "카드" Then
                cboBank.Items.Clear()
                FUNC_COMBO.fnSetAutoComboCredit(cboBank, "카드 선택")
                cboBank.Enabled = True
            ElseIf RiverControl.RcCode.fnGetComboValue(cboPayMethod) = "기타" Then
                cboBank.Items.Clear()
                FUNC_COMBO.fnSetAutoComboPayEtc(cboBank, "기타 선택")
                cboBank.Enabled = True
            Else
                ' Any other method only disables cboBank and keeps its old items.
                cboBank.Enabled = False
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub
End Class
