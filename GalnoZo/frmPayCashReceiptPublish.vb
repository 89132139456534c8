''' <summary>
''' Issues a cash receipt for one member payment through a KSNET terminal. On load, the form fills
''' the receipt-type combo and reads the payment row. From that row it decides whether a receipt is
''' allowed and keeps the product name, price and payer name. The OK button sends the request
''' through KsNetPrint using those stored values. On approval it writes the approval number back to
''' the payment in the database, and it can also print.
''' </summary>
Public Class frmPayCashReceiptPublish
    ''' <summary>
    ''' The member key and payment key are fixed by the constructor; the payment key drives both the
    ''' select and the update.
    ''' </summary>
    Private intMemberKey As Integer = 0
    Private intPaymentKey As Integer = 0
    ''' <summary>
    ''' Filled by UpdateList_Payment and passed to the KsNetPrint constructor on OK, so they stay
    ''' empty if the load found no row or failed.
    ''' </summary>
    Private strProductName As String = ""
    Private strPaymentUserName As String = ""

    Public Sub New(MemberKey As Integer, PaymentKey As Integer)

        Me.InitializeComponent()

        intMemberKey = MemberKey
        intPaymentKey = PaymentKey
    End Sub

    Private Sub frmPayCashReceiptPublish_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Key "0" is the consumer income-deduction type and key "1" is the business expense-proof
        ' type; the selected key is sent to fnKsNetReq as the receipt purpose.
        cboCashReceiptConsumer.Items.Add(New RiverControl.RcCode("소비자소득공제", "0"))
        cboCashReceiptConsumer.Items.Add(New RiverControl.RcCode("사업자지출증빙", "1"))

        cboCashReceiptConsumer.SelectedIndex = 0

        UpdateList_Payment()
    End Sub

    ''' <summary>
    ''' Reads the payment and sets the status text, message and OK button from it; if no row comes
    ''' back, these controls keep whatever state they already had.
    ''' </summary>
    Private Sub UpdateList_Payment()
        Try
            Me.Cursor = Cursors.WaitCursor

            ' 회원 납부정보 요청
            dt = DBCONN.fnGetExecProcSelect(0,
                                            "CS_MEMBER_PAYMENT_SELECT",
                                            New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@LoginUserKey", VARS.VARS_LOGIN_LOGINUSER_KEY),
                                            New SqlClient.SqlParameter("@MemberListTF", VARS.VARS_MEMBER_LIST_TF),
                                            New SqlClient.SqlParameter("@PaymentKey", intPaymentKey)
                                            )

            If dt.Rows.Count > 0 Then

                ' Each row overwrites the status and stored values, so with several rows the last
                ' one decides.
                For Each dr As DataRow In dt.Rows
                    ' The checks run in order: a terminal key wins over an existing receipt, and
                    ' both win over a non-cash method. Only a cash payment with neither mark
                    ' enables OK.
                    If CInt(dr("KsCatKey")) > 0 Then
                        txtReceiptStatus.Text = "발행 불가"
                        txtReceiptStatus.ForeColor = Color.OrangeRed

                        txtReceiptStatusMessage.Text = "이미 KSNET 단말기로 결제된 내역입니다."

                        btnOk.Enabled = False

                    ElseIf CBool(dr("CashReceiptTF")) Then
                        txtReceiptStatus.Text = "발행 불가"
                        txtReceiptStatus.ForeColor = Color.OrangeRed

                        txtReceiptStatusMessage.Text = "이미 현금영수증 처리된 거래입니다."

                        btnOk.Enabled = False
                    ElseIf dr("PayMethod") <> "현금" Then
                        txtReceiptStatus.Text = "발행 불가"
                        txtReceiptStatus.ForeColor = Color.OrangeRed

                        txtReceiptStatusMessage.Text = "현금 결제한 거래가 아닙니다."

                        btnOk.Enabled = False
                    Else
                        txtReceiptStatus.Text = "발행 가능"
                        txtReceiptStatus.ForeColor = Color.MediumSeaGreen

                        txtReceiptStatusMessage.Text = ""

                        btnOk.Enabled = True
                    End If

                    ' These values are kept whatever the status, so a blocked row still shows its
                    ' price.
                    strProductName = dr("ProductName").ToString()
                    txtKsNetPrice.SetMoneyValue = CStr(dr("PayPrice"))
                    strPaymentUserName = dr("PaymentUserName").ToString()
                Next
            End If

        Catch ex As Exception
            ' The report includes the user key and payment key to identify the failed lookup.
            FUNC_COMMON.fnErrorReport(Me.Text, ex, "납부정보 로드오류 - " & VARS.VARS_LOGIN_USER_KEY & "; " & intPaymentKey)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Try
            Dim intConsumer = cboCashReceiptConsumer.fnGetSelectedKey()
            Dim strKsNetMessage As String = ""

            ' Both zero arguments are passed unchanged; the same object is reused for printing
            ' after approval.
            Dim objKsNetPrint As New KsNetPrint(Me.Handle, intMemberKey, strProductName, strPaymentUserName, 0, 0)

            ' 현금영수증 발행
            strKsNetMessage = objKsNetPrint.fnKsNetReq(False, True, 0, cboCashReceiptConsumer.fnGetSelectedKey(), txtKsNetPrice.GetMoneyValueInt, 0L, "", "", 0, False)

            ' An empty reply means the terminal request did not succeed; otherwise the reply is
            ' read as "approval:date".
            If strKsNetMessage.Length > 0 Then
                ' Disabled at once so a second click cannot send another receipt request for this
                ' payment.
                btnOk.Enabled = False
                ' For a reply such as "12345:rest", the number 12345 becomes the value stored as
                ' KsCatKey.
                Dim strApprovalNumber As Int32 = CInt(strKsNetMessage.Split(":"c)(0))
                Dim strApprovalDate As String = strKsNetMessage.Split(":"c)(1)

                Try
                    Dim intAef As Integer = CInt(DBCONN.fnGetExecProcScalar(0,
                                            "CS_MEMBER_PAYMENT_UPDATE_CASHRECEIPT",
                                            New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                            New SqlClient.SqlParameter("@PaymentKey", intPaymentKey),
                                            New SqlClient.SqlParameter("@KsCatKey", strApprovalNumber)
                                            ))

                    ' A positive scalar means the update took effect; only then is printing
                    ' offered and the dialog closed with OK.
                    If intAef > 0 Then
                        If chkPrintTF.Checked Then objKsNetPrint.fnKsNetPrint()

                        DialogResult = DialogResult.OK
                    Else
                        ' Reached when the terminal approved the receipt but the database did not
                        ' record it; the button stays disabled.
                        FUNC_MSGBOX.ShowMsg("현금영수증 발행 처리는 완료되었지만, DB 처리에 오류가 발생하였습니다. 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
                    End If

                Catch ex As Exception
                    FUNC_COMMON.fnErrorReport(Me.Text, ex)
                End Try
            Else
                FUNC_MSGBOX.ShowMsg("KSNET 결제 연동을 진행할 수 없습니다." & vbCrLf & "단말기 상태를 확인하여 주세요.", MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub
End Class
