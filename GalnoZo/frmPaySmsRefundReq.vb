Imports RiverControl
Imports System.Data.SqlClient

Public Class frmPaySmsRefundReq
    Dim intSmsMoney As Integer = 0
    Dim strRealName As String = ""
    Dim strOwnerName As String = ""
    Dim blnCompanyTF As Boolean = False

    ''' <summary>
    ''' Describes the first qualifying SMS payment found by update_payment. If none qualifies,
    ''' intPayPrice stays 0, which update_status treats as having no refundable transaction.
    ''' </summary>
    Dim intPayPrice As Integer = 0
    Dim dtpPayDate As Date = Now
    Dim intServicePrice As Integer = 0

    ''' <summary>
    ''' Computed in update_status and sent unchanged by btnOk. strRefundBankOwner is filled only
    ''' after btnBankConfirm matches the account holder.
    ''' </summary>
    Dim intDeductPrice As Integer = 0
    Dim intRefundPrice As Integer = 0
    Dim strRefundBankOwner As String = ""
    Dim strRefundMethod As String = ""

    Dim strOid As String = ""
    Dim strTid As String = ""
    '

    Private Sub frmPaySmsRefundReq_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call RcCombo.fnSetComboBank(cboBankName, "은행 선택")

        ' The order matters: update_status reads the balance, the payment fields and
        ' txtRefundMethod.Text, which the two calls before it fill.
        Call update_money()
        Call update_payment()
        Call update_status()
    End Sub

    Private Sub update_money()
        Try
            ' The shared dt table is overwritten by each of the three queries, so each result is
            ' read before the next call. When a query returns several rows, the last row's values
            ' win.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_USEINFO_SELECT", { _
                                            New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY)})
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    intSmsMoney = dr.Item("SmsMoney")

                    txtSmsMoney.Text = RcUserLib.fnFormatComma(intSmsMoney) & "원"
                Next
            End If

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_NAMEAUTH_SELECT", { _
                                            New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY)})
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    ' strRealName is set only for a name-authenticated user, so otherwise it stays
                    ' at its initial value. btnBankConfirm compares the account owner with it.
                    If dr.Item("NameAuthTF") Then
                        strRealName = dr.Item("RealName").ToString
                    End If
                Next
            End If

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_COMPANYINFO_SELECT", { _
                                            New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY)})
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    strOwnerName = dr.Item("OwnerName").ToString
                    ' blnCompanyTF decides in update_status whether an account refund is allowed,
                    ' since account refunds need business details.
                    blnCompanyTF = dr.Item("CompanyTF")
                Next
            End If

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    Private Sub update_payment()
        Try
            Me.Cursor = Cursors.WaitCursor

            ' The start date is 24 years back, so in practice the query spans the user's whole
            ' paid, uncancelled history up to now.
            dt = DBCONN.fnGetExecProcSelect(1, "CO_CALROFEN..CS_PAY_SELECT", { _
                                            New SqlParameter("@ProjectKey", 31), _
                                            New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY), _
                                            New SqlParameter("@PayTF", 1), _
                                            New SqlParameter("@CancelTF", 0), _
                                            New SqlParameter("@StartDate", Now.AddYears(-24)), _
                                            New SqlParameter("@EndDate", Now)})
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    ' Only paid SMS rows with a positive price qualify. Exit For below keeps the
                    ' first such row in the order the query returns them.
                    If CBool(dr.Item("PayTF")) And dr.Item("PayDiv").ToString = "sms" And CInt(dr.Item("PayPrice")) > 0 Then
                        intPayPrice = dr.Item("PayPrice")
                        dtpPayDate = dr.Item("PayDate")

                        ' ServicePrice is optional in the result set. Without the column,
                        ' intServicePrice keeps its earlier value, which is 0 on a fresh form.
                        If dt.Columns.Contains("ServicePrice") Then
                            intServicePrice = dr.Item("ServicePrice")
                        End If

                        txtPayPrice.Text = RcUserLib.fnFormatComma(intPayPrice) & "원"

                        strRefundMethod = dr.Item("PayMethod").ToString
                        ' An empty method becomes a placeholder that no Case matches, so it takes
                        ' the Case Else path and is refunded to an account.
                        If strRefundMethod.Length = 0 Then
                            strRefundMethod = "무통장"
                        End If
                        Select Case strRefundMethod
                            Case "SC0010"
                                txtPayMethod.Text = "신용카드"
                                txtRefundMethod.Text = "결제 취소"

                            Case "SC0030"
                                txtPayMethod.Text = "계좌이체"
                                ' Bank-transfer payments can be cancelled only within 180 days of
                                ' the payment; older ones are refunded to an account.
                                If dtpPayDate > Now.AddDays(-180) Then
                                    txtRefundMethod.Text = "결제 취소"
                                Else
                                    txtRefundMethod.Text = "계좌 환불"
                                End If

                            Case "SC0040"
                                txtPayMethod.Text = "가상계좌"
                                txtRefundMethod.Text = "계좌 환불"

                            Case "SC0060"
                                txtPayMethod.Text = "휴대폰"
                                ' For mobile payments, cancellation is offered only when the
                                ' balance still equals the paid amount. For example, paying 30,000
                                ' and having a 30,000 balance gives a cancel; a 20,000 balance
                                ' gives an account refund.
                                If intPayPrice = intSmsMoney Then
                                    txtRefundMethod.Text = "결제 취소"
                                Else
                                    txtRefundMethod.Text = "계좌 환불"
                                End If

                            Case Else
                                txtPayMethod.Text = dr.Item("PayMethod").ToString
                                txtRefundMethod.Text = "계좌 환불"

                        End Select

                        ' The bank controls are enabled only for account refunds. btnOk later
                        ' reads btnBankConfirm.Enabled as meaning the account is not yet
                        ' confirmed.
                        If txtRefundMethod.Text = "계좌 환불" Then
                            cboBankName.Enabled = True
                            txtAccountNumber.Enabled = True
                            btnBankConfirm.Enabled = True
                        Else
                            cboBankName.Enabled = False
                            txtAccountNumber.Enabled = False
                            btnBankConfirm.Enabled = False
                        End If

                        txtPayDate.Text = RcUserLib.fnFormatDate(dtpPayDate)

                        strOid = dr.Item("oid")
                        strTid = dr.Item("tid")

                        Exit For
                    End If
                Next

            End If

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub
    Private Sub update_status()
        Dim blnRefund = True
        Dim strMsg = ""

        ' Checks run in priority order, and the first failing rule's message is the one shown.
        ' Payments of 50,000 or more can be refunded for two years, smaller ones for one year. For
        ' example, a 30,000 payment made 13 months ago is rejected as past the refund period.
        If intSmsMoney = 0 Then
            blnRefund = False
            strMsg = "환불 가능한 잔액이 없습니다."
        ElseIf intPayPrice >= 50000 Then
            If dtpPayDate < Now.AddYears(-2) Then
                blnRefund = False
                strMsg = "환불 가능한 기간을 초과하였습니다."
            End If
        Else
            If dtpPayDate < Now.AddYears(-1) Then
                blnRefund = False
                strMsg = "환불 가능한 기간을 초과하였습니다."
            End If
        End If

        ' Needed because when no payment row qualified, dtpPayDate stays at the form's creation
        ' time and would pass the period check above.
        If blnRefund And intPayPrice = 0 Then
            blnRefund = False
            strMsg = "환불 가능한 거래 내역이 없습니다."
        End If

        If blnRefund And txtRefundMethod.Text = "계좌 환불" And blnCompanyTF = False Then
            blnRefund = False
            strMsg = "환불 세금계산서 발행을 위한 사업자 정보를 입력해 주세요."
        End If

        If blnRefund Then
            ' 공제 금액
            If intPayPrice = intSmsMoney And dtpPayDate > Now.AddDays(-7) Then
                If intServicePrice > 0 Then
                    intDeductPrice = intServicePrice
                    RcCommentLabel1.fnSetText = "환불 금액 = 현재 잔액 - 서비스 또는 사은품"
                Else
                    intDeductPrice = 0
                    RcCommentLabel1.fnSetText = "미사용 잔액은 최초 결제 방법으로 취소가 됩니다."
                End If
            Else
                If intServicePrice > 0 Then
                    ' The Double result is rounded into the Integer. For example, a payment of
                    ' 100,000 with a 5,000 service amount deducts 15,000 + 5,000 = 20,000. With an
                    ' 80,000 balance the refund is 60,000.
                    intDeductPrice = intPayPrice * 0.15 + intServicePrice
                    RcCommentLabel1.fnSetText = "환불 금액 = 현재 잔액 - (결제 금액 × 0.15) - 서비스 또는 사은품"
                Else
                    intDeductPrice = intPayPrice * 0.15
                    RcCommentLabel1.fnSetText = "환불 금액 = 현재 잔액 - (결제 금액 × 0.15)"
                End If
            End If
            txtDeductPrice.Text = RcUserLib.fnFormatComma(intDeductPrice)

            ' 환불 금액
            intRefundPrice = intSmsMoney - intDeductPrice
            ' The refund is clamped at 0 when deductions exceed the balance. The zero check after
            ' it then blocks the request.
            If intRefundPrice < 0 Then intRefundPrice = 0
            txtRefundPrice.Text = RcUserLib.fnFormatComma(intRefundPrice)

            If intRefundPrice = 0 Then
                blnRefund = False
                strMsg = "환불 가능한 잔액이 없습니다."
            End If
        End If

        ' The status text and colour, the panel and btnOk are all driven by this single result.
        ' btnOk re-checks the amounts anyway before sending anything.
        If blnRefund Then
            txtRefundStatus.Text = "환불 가능"
            txtRefundStatus.ForeColor = Color.MediumSeaGreen
            pnlSaveChildFund.Enabled = True
            btnOk.Enabled = True
        Else
            txtRefundStatus.Text = strMsg
            txtRefundStatus.ForeColor = Color.OrangeRed
            pnlSaveChildFund.Enabled = False
            btnOk.Enabled = False
        End If
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' These guards repeat and extend update_status. Amounts up to 1,000 are refused. The
        ' refund may not exceed the chosen payment. An account refund is allowed only after
        ' btnBankConfirm has disabled itself on a successful owner match.
        If intRefundPrice = 0 Then
            Call FUNC_MSGBOX.ShowMsg("환불가능한 잔액이 없습니다.", MsgBoxStyle.Exclamation)

        ElseIf intRefundPrice <= 1000 Then
            Call FUNC_MSGBOX.ShowMsg("환불 금액이 1,000원 이하일 경우 환불이 불가합니다.", MsgBoxStyle.Exclamation)

        ElseIf intRefundPrice > intPayPrice Then
            Call FUNC_MSGBOX.ShowMsg("환불 금액이 최종 결제 금액보다 큽니다. 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)

        ElseIf txtRefundMethod.Text = "계좌 환불" And btnBankConfirm.Enabled Then
            Call FUNC_MSGBOX.ShowMsg("환불 받으실 계좌번호를 확인하여 주세요.", MsgBoxStyle.Exclamation)

        Else
            Try
                Me.Cursor = Cursors.WaitCursor

                ' The first procedure records the request. Only a positive scalar result leads to
                ' the second call, which updates the user's balance. The two calls run separately,
                ' so a failure in the second leaves the request recorded, which is the case the
                ' warning below reports.
                Dim nRes As Integer = DBCONN.fnGetExecProcScalar(1, "CO_CALROFEN..CS_REFUNDREQ_INSERT", { _
                                                      New SqlParameter("@ProjectKey", 31), _
                                                      New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY), _
                                                      New SqlParameter("@UserName", VARS.VARS_LOGIN_USER_NAME), _
                                                      New SqlParameter("@SmsPrice", intSmsMoney), _
                                                      New SqlParameter("@PayPrice", intPayPrice), _
                                                      New SqlParameter("@PayMethod", txtPayMethod.Text), _
                                                      New SqlParameter("@PayDate", dtpPayDate), _
                                                      New SqlParameter("@PayOid", strOid), _
                                                      New SqlParameter("@PayTid", strTid), _
                                                      New SqlParameter("@DeductPrice", intDeductPrice), _
                                                      New SqlParameter("@RefundPrice", intRefundPrice), _
                                                      New SqlParameter("@RefundMethod", txtRefundMethod.Text), _
                                                      New SqlParameter("@RefundBankName", cboBankName.fnGetSelectedText), _
                                                      New SqlParameter("@RefundAccountNumber", txtAccountNumber.Text), _
                                                      New SqlParameter("@RefundBankOwner", strRefundBankOwner)})
                If nRes > 0 Then
                    Dim nRes2 As Integer = DBCONN.fnGetExecProcScalar(0, "CS_USER_USERINFO_UPDATE_REFUND", { _
                                              New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY)})
                    If nRes2 > 0 Then
                        Call FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "잔액 환불 요청", 0)

                        Call FUNC_MSGBOX.ShowMsg("환불 요청이 완료되었습니다. 환불 처리는 영업일 기준 2~3일 소요됩니다. 감사합니다.", MsgBoxStyle.Information)

                        Dim strTempTitle As String = "충전 잔액 환불"
                        Dim strTempBody As String = VARS.VARS_LOGIN_USER_NAME & "님께서 충전 잔액 " & RcUserLib.fnFormatComma(intRefundPrice) & "원 환불을 신청하였습니다."
                        ' The key/value data sent with the admin push describes the refund: a
                        ' user-info message, the project key and the user key.
                        Dim tmpDic As New Dictionary(Of String, String)
                        tmpDic.Add("msgType", "userinfo")
                        tmpDic.Add("projectKey", (31).ToString)
                        tmpDic.Add("userKey", VARS.VARS_LOGIN_USER_KEY.ToString)
                        tmpDic.Add("etcKey", "0")
                        Call RcSms.fnPushSendAdmin("01012345678", strTempTitle, strTempBody, tmpDic)

                        ' Setting DialogResult closes the form when it is shown modally, telling
                        ' the caller that the request went through.
                        Me.DialogResult = DialogResult.OK
                    Else
                        Call FUNC_MSGBOX.ShowMsg("환불 처리가 되었으나 잔액을 삭제하지 못하였습니다. 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
                    End If
                Else
                    Call FUNC_MSGBOX.ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
                End If
            Catch ex As Exception
                Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
            Finally
                Me.Cursor = Cursors.Default
            End Try
        End If

    End Sub
    Private Sub btnBankConfirm_Click(sender As Object, e As EventArgs) Handles btnBankConfirm.Click
        ' A bank must be selected and an account number entered before the remote owner lookup is
        ' attempted.
        If cboBankName.fnGetSelectedKey = 0 Then
            Call FUNC_MSGBOX.ShowMsg("은행을 선택하여 주세요.", MsgBoxStyle.Exclamation)
        ElseIf txtAccountNumber.Text.Length = 0 Then
            Call FUNC_MSGBOX.ShowMsg("계좌번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
        Else
            Dim strBankName = ""
            Dim strOwnerName = ""

            Try
                Me.Cursor = Cursors.WaitCursor

                ' An empty code means the selected bank has no lookup code. Exit Sub still runs
                ' the Finally block, so the cursor is restored.
                Dim strCode As String = cboBankName.fnGetSelectedRcCode.fnCode(1)
                If strCode.Length = 0 Then
                    Call FUNC_MSGBOX.ShowMsg("예금주를 조회할 수 없는 은행입니다.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                ' The request carries an MD5 hash of a fixed prefix, the bank code and the account
                ' number, sent along with both values.
                Dim strHash = RiverControl.RcUserLib.fnGetMD5("YOUR_HASH_SALT" & strCode & txtAccountNumber.Text)
                Dim strTemp = RiverControl.RcUserLib.fnHttpWebReq("http://service.example/kb/getBankingName.aspx?mnrcvBnkCd=" & Uri.EscapeDataString(strCode) & "&mnrcvAcno=" & Uri.EscapeDataString(txtAccountNumber.Text) & "&hash=" & strHash, "", "POST", "UTF-8", "")

                ' The reply is read as a two-character status followed by the owner name. A null
                ' or too-short reply leaves the status empty, so the Case Else below shows the
                ' retry message.
                If strTemp IsNot Nothing AndAlso strTemp.Length >= 2 Then
                    strBankName = strTemp.Substring(0, 2)
                    strOwnerName = strTemp.Substring(2)
                Else
                    strOwnerName = "예금주를 조회할 수 없습니다. 잠시 후 다시 시도하여 주세요."
                End If

            Catch ex As Exception
                Call fnErrorReport(Me.Text, ex)
            Finally
                Me.Cursor = Cursors.Default
            End Try

            Select Case strBankName
                Case "OK"
                    ' The local strOwnerName hides the field, so Me.strOwnerName is the company
                    ' owner. The holder must match the login name, the authenticated real name or
                    ' the company owner.
                    If strOwnerName = VARS.VARS_LOGIN_USER_NAME Or strOwnerName = strRealName Or strOwnerName = Me.strOwnerName Then
                        strRefundBankOwner = strOwnerName

                        Call FUNC_MSGBOX.ShowMsg("예금주 확인이 완료되었습니다.", MsgBoxStyle.Information)
                        '
                        cboBankName.Enabled = False
                        ' Disabling the controls locks the confirmed bank and account for btnOk,
                        ' and marks confirmation as done.
                        txtAccountNumber.Enabled = False
                        btnBankConfirm.Enabled = False
                    Else
                        Call FUNC_MSGBOX.ShowMsg(strRealName & "님의 계좌로만 환불 가능합니다.", MsgBoxStyle.Exclamation)
                    End If
                Case Else
                    ' For any non-OK status, the text after the status, or the retry message, is
                    ' shown to the user.
                    Call FUNC_MSGBOX.ShowMsg(strOwnerName, MsgBoxStyle.Exclamation)
            End Select
        End If
    End Sub

    Private Sub btnRefundPolicy_Click(sender As Object, e As EventArgs) Handles btnRefundPolicy.Click
        ' Only shows the refund policy page; the form's state is unchanged.
        Call RcUserLib.fnShowWebPage("https://www.service.example/doc_refund.aspx")
    End Sub
End Class
