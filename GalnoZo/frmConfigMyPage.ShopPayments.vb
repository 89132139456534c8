Imports RiverControl.RcUserLib

Partial Public Class frmConfigMyPage
    Inherits frm00ShowDialog

    ''' <summary>
    ''' Opens a modal map dialog for whatever address is typed in the box. An empty address stops
    ''' here with a message, so the map form is never built without an address.
    ''' </summary>
    Private Sub btnShopMap_Click(sender As Object, e As EventArgs) Handles btnShopMap.Click
        If txtShopAddress.Text.Length = 0 Then
            Call FUNC_MSGBOX.ShowMsg("주소를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim objForm As New RiverControl.frmMap(txtShopAddress.Text, My.Resources.galnozo_icon)
            objForm.ShowDialog()
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The image text box only gates the preview. The URL built below comes from the login user
    ''' key, not from the box's text.
    ''' </summary>
    Private Sub btnShopImagePreview_Click(sender As Object, e As EventArgs) Handles btnShopImagePreview.Click
        If txtShopImage.Text.Length = 0 Then
            Call FUNC_MSGBOX.ShowMsg("등록된 매장 이미지가 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            ' The user key's last digit picks the subfolder and the full key names the file. For
            ' example, key 1234 gives folder "4" and file "1234.jpg". The viewer is opened
            ' modeless, so several previews can stay open.
            Dim strPhotoName As String = "http://images.example/Service/Shop/image/" + (VARS_LOGIN_USER_KEY Mod 10).ToString + "/" + VARS_LOGIN_USER_KEY.ToString + ".jpg"
            Dim objFrmPhotoView As New RiverControl.frmPhotoView(My.Resources.galnozo_icon, strPhotoName)
            objFrmPhotoView.Show()
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnUserNameAuth_Click(sender As Object, e As EventArgs) Handles btnUserNameAuth.Click
        ' The profile fields are reloaded only when the real-name check returns True. A cancelled
        ' or failed check leaves the panel as it was.
        If FUNC_SMS.fnAuthRealName(0, "") Then
            Call update_info()
        End If
    End Sub

    Private Sub lvPayment_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvPayment.SelectedIndexChanged
        ' intPayKey is only overwritten here, never reset by this handler. The buttons therefore
        ' check SelectedItems.Count as well as intPayKey before using the selection.
        intPayKey = lvPayment.fnSelectKey("PayKey")
    End Sub

    Private Sub btnPay_Click(sender As Object, e As EventArgs) Handles btnPay.Click
        If intPayKey = 0 Or lvPayment.SelectedItems.Count = 0 Then
            Call FUNC_MSGBOX.ShowMsg("신청 내역을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            With lvPayment
                ' The row flags are checked in a fixed order: paid, then cancelled, then refunded,
                ' then a zero requested price. Only the first match shows its message, and any
                ' match stops before the payment page opens.
                If .fnSelectKey("PayTF") Then
                    Call FUNC_MSGBOX.ShowMsg("이미 결제한 거래 내역입니다.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                If .fnSelectKey("CancelTF") Then
                    Call FUNC_MSGBOX.ShowMsg("취소 처리된 거래 내역입니다.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                If .fnSelectKey("RefundTF") Then
                    Call FUNC_MSGBOX.ShowMsg("환불 처리된 거래 내역입니다.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                If .fnSelectKey("ReqPrice") = 0 Then
                    Call FUNC_MSGBOX.ShowMsg("결제할 금액이 없습니다.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                ' btnReceipt_Click rebuilds the same hash with a literal 31, so this project key
                ' and the concatenation order must stay in step there.
                Const intProjKey As Integer = 31 'PJT 키
                ' The hash input is the project key, login user key, pay key and a fixed suffix
                ' joined as text. For example, 31, user 5 and pay 77 start the input with "31577".
                Dim strHash As String = fnGetMD5(intProjKey & VARS_LOGIN_USER_KEY & intPayKey & "PAY_HASH_SALT_PLACEHOLDER")
                ' The whole query string, hash included, is AES-encrypted and sent as the single q
                ' parameter.
                Dim strParam As String = fnGetEncryptAES($"ProjectKey={intProjKey}&PayKey={intPayKey}&PayMethod=카드&hash={strHash}", "AES_KEY_PLACEHOLDER")
                Dim strWebPage As String = "https://pay.example/pay/?" & "q=" & strParam
                Call fnShowWebPage(strWebPage)

                ' The result dialog is modal, so the completion check below runs only after the
                ' user closes it.
                Dim objFrmPayResult As New frmSmsPayResult(intPayKey, .fnSelectKey("UserName"), .fnSelectKey("UserMobile"), .fnSelectKey("PayDivName"), .fnSelectKey("ReqPrice"), strWebPage)
                objFrmPayResult.ShowDialog()

                ' A scalar greater than 0 is treated as a completed payment. Only then is the
                ' history list reloaded, which refreshes the row flags used above.
                Dim ireturn As Integer = DBCONN.fnGetExecProcScalar(1, "CO_CALROFEN..CS_PAY_SELECT_PAYCHECK",
                                New SqlClient.SqlParameter("@ProjectKey", intProjKey),
                                New SqlClient.SqlParameter("@PayKey", intPayKey)
                                )
                If ireturn > 0 Then
                    Call FUNC_MSGBOX.ShowMsg("결제가 완료되었습니다. 감사합니다.", MsgBoxStyle.Information)
                    Call update_payment()
                Else
                    Call FUNC_MSGBOX.ShowMsg("결제 처리가 되지 않았습니다.", MsgBoxStyle.Information)
                End If
            End With
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnPgReceipt_Click(sender As Object, e As EventArgs) Handles btnPgReceipt.Click
        If intPayKey = 0 Or lvPayment.SelectedItems.Count = 0 Then
            Call FUNC_MSGBOX.ShowMsg("결제 내역을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim strWebPage As String = ""
        Dim strReceiptUrl As String = ""
        Dim strOid As String = ""
        Dim strTid As String = ""
        Dim dtmPayDate As Date = Now

        Try
            ' The selected row's Tag carries the full payment record. All receipt fields are read
            ' from it, not from the visible columns.
            Dim objCode As RiverControl.RcCode = RiverControl.RcCode.fnCtype(lvPayment.SelectedItems(0).Tag)
            strReceiptUrl = objCode.fnCode("ReceiptUrl").ToString
            strOid = objCode.fnCode("Oid").ToString
            strTid = objCode.fnCode("Tid").ToString
            dtmPayDate = objCode.fnCode("PayDate")

            ' A stored receipt URL takes priority over every rule below.
            If strReceiptUrl.Length > 0 Then
                Call fnShowWebPage(strReceiptUrl)
            Else
                ' Receipts are offered only for rows marked paid with a positive paid amount.
                If objCode.fnCode("PayTF") And objCode.fnCode("PayPrice") > 0 Then
                    If objCode.fnCode("PayMethod").ToString = "무통장" Then
                        ' Bank-transfer rows are tested in a fixed order: tax invoice issued,
                        ' invoice requested, cash receipt issued, cash receipt requested. The
                        ' first flag that is set decides the outcome.
                        If objCode.fnCode("TaxTF") Then
                            Call FUNC_MSGBOX.ShowMsg("국세청 홈택스에서 발행된 계산서를 확인할 수 있습니다.", MsgBoxStyle.Information)
                        ElseIf objCode.fnCode("TaxReqTF") Then
                            Call FUNC_MSGBOX.ShowMsg("세금계산서 발행 대기중입니다. 익월초 영업일에 일괄 발행됩니다.", MsgBoxStyle.Information)
                        ElseIf objCode.fnCode("CashTF") Then
                            ' Without an order id the user is pointed to the tax portal. With one,
                            ' a cash-receipt page is built from it.
                            If strOid.Length = 0 Then
                                Call FUNC_MSGBOX.ShowMsg("국세청 홈택스에서 발행된 현금영수증을 확인할 수 있습니다.", MsgBoxStyle.Information)
                            Else
                                strWebPage = "http://pg.dacom.net/transfer/cashreceipt.jsp?orderid=" & strOid & "&mid=MERCHANT_ID_PLACEHOLDER" & "&servicetype=SC0100"
                            End If
                        ElseIf objCode.fnCode("CashReqTF") Then
                            Call FUNC_MSGBOX.ShowMsg("현금영수증 발행 대기중입니다. 영업일 기준 1~2일 후 자동 발행됩니다.", MsgBoxStyle.Information)
                        Else
                            Call FUNC_MSGBOX.ShowMsg("영수증을 확인할 수 없습니다.", MsgBoxStyle.Information)
                        End If
                    ElseIf objCode.fnCode("PayMethod").ToString = "SC0040" Or objCode.fnCode("PayMethod").ToString = "SC0030" Then
                        If strOid.Length > 0 Then
                            strWebPage = "http://pg.dacom.net/transfer/cashreceipt.jsp?orderid=" & strOid & "&mid=MERCHANT_ID_PLACEHOLDER" & "&servicetype=SC0040&seqno=001"
                        Else
                            Call FUNC_MSGBOX.ShowMsg("영수증을 확인할 수 없습니다.", MsgBoxStyle.Exclamation)
                        End If
                    Else
                        If strTid.Length > 0 Then
                            ' Payments before a fixed cutoff date use the older merchant id and
                            ' key pair for the auth digest. Later payments use the current pair.
                            If dtmPayDate < CDate("2016-11-18") Then
                                strWebPage = "http://pgweb.dacom.net/pg/wmp/etc/jsp/Receipt_Link.jsp?mertid=OLD_MERCHANT_ID_PLACEHOLDER" & "&tid=" & strTid & "&authdata=" & fnGetMD5("OLD_MERCHANT_ID_PLACEHOLDER" & strTid & "OLD_MERCHANT_KEY_PLACEHOLDER")
                            Else
                                strWebPage = "http://pgweb.dacom.net/pg/wmp/etc/jsp/Receipt_Link.jsp?mertid=MERCHANT_ID_PLACEHOLDER" & "&tid=" & strTid & "&authdata=" & fnGetMD5("MERCHANT_ID_PLACEHOLDER" & strTid & "MERCHANT_KEY_PLACEHOLDER")
                            End If
                        Else
                            Call FUNC_MSGBOX.ShowMsg("영수증을 확인할 수 없습니다.", MsgBoxStyle.Exclamation)
                        End If
                    End If

                    ' Branches that only show a message leave strWebPage empty, so no page opens
                    ' for them.
                    If strWebPage.Length > 0 Then Call fnShowWebPage(strWebPage)
                Else
                    Call FUNC_MSGBOX.ShowMsg("결제한 거래만 영수증 확인이 가능합니다.", MsgBoxStyle.Exclamation)
                End If
            End If

            objCode = Nothing
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnReceipt_Click(sender As Object, e As EventArgs) Handles btnReceipt.Click
        If intPayKey = 0 Or lvPayment.SelectedItems.Count = 0 Then
            Call FUNC_MSGBOX.ShowMsg("결제 내역을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim objCode As RiverControl.RcCode = RiverControl.RcCode.fnCtype(lvPayment.SelectedItems(0).Tag)
            ' Same paid-and-positive-amount rule as the PG receipt. The hash matches the one
            ' btnPay_Click builds, so both must change together.
            If objCode.fnCode("PayTF") And objCode.fnCode("PayPrice") > 0 Then
                Dim strHash As String = fnGetMD5(31 & VARS_LOGIN_USER_KEY & intPayKey & "PAY_HASH_SALT_PLACEHOLDER")
                Dim strWebPage As String = String.Format("https://pay.example/pay/receipt.aspx?projKey={0}&payKey={1}&Hash={2}", 31, intPayKey, strHash)
                Call fnShowWebPage(strWebPage)
            Else
                Call FUNC_MSGBOX.ShowMsg("결제한 거래만 영수증 확인이 가능합니다.", MsgBoxStyle.Exclamation)
            End If

            objCode = Nothing
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnTranReceipt_Click(sender As Object, e As EventArgs) Handles btnTranReceipt.Click
        ' The transaction statement passes an empty validity period.
        Call sbTranPrint("거래명세표", "납품일자", "", "아래와 같이 계산합니다.")
    End Sub

    Private Sub btnTranEstimate_Click(sender As Object, e As EventArgs) Handles btnTranEstimate.Click
        ' The estimate differs from the statement only in its title, date label, a one-month
        ' validity and its closing message.
        Call sbTranPrint("견적서", "견적일자", "1개월", "아래와 같이 견적합니다.")
    End Sub

    ''' <summary>
    ''' Shared by both print buttons. It builds one line item from the selected payment, fills in
    ''' the buyer from the login and the seller from the database, then prints.
    ''' </summary>
    Private Sub sbTranPrint(strPrintTitle As String, strPrintPayDate As String, strValidDate As String, strPayMessage As String)
        If intPayKey = 0 Or lvPayment.SelectedItems.Count = 0 Then
            Call FUNC_MSGBOX.ShowMsg("결제 내역을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim objFrmTranPrint As New RiverControl.TranPrint(Me.Icon, strPrintTitle, strPrintPayDate, "", False)
            Dim objCode As RiverControl.RcCode = RiverControl.RcCode.fnCtype(lvPayment.SelectedItems(0).Tag)
            objFrmTranPrint.BuyerNum = ""
            objFrmTranPrint.BuyerCompany = VARS_LOGIN_COMPANY_TITLE
            objFrmTranPrint.BuyerName = VARS_LOGIN_USER_NAME
            objFrmTranPrint.BuyerTel = VARS_LOGIN_USER_MOBILE
            ' PayDate must convert to a date. If it does not, the outer Catch reports the error
            ' and nothing prints.
            objFrmTranPrint.BuyerPayDate = CDate(objCode.fnCode("PayDate")).ToString("yyyy년 MM월 dd일")

            objFrmTranPrint.BuyerValidDate = strValidDate
            objFrmTranPrint.BuyerPayMessage = strPayMessage

            Dim objTranItem As New RiverControl.TranItem
            ' The requested price is treated as VAT-inclusive at 10 percent. For example, 11000
            ' gives a net price of 10000 and VAT of 1000. 10000 gives 9090.909…, which CInt rounds
            ' to 9091, leaving VAT of 909. Net and VAT always add back to ReqPrice.
            Dim intPrice As Integer = CInt(objCode.fnCode("ReqPrice") / 1.1)

            objTranItem.ProductName = objCode.fnCode("PayDivName").ToString
            objTranItem.ProductStd = objCode.fnCode("PayOption").ToString
            objTranItem.PriceOne = intPrice
            objTranItem.PriceSum = intPrice
            ' The unpaid balance is the requested price minus the paid price. For example, an
            ' unpaid 11000 request shows 11000.
            objTranItem.UnCollect = objCode.fnCode("ReqPrice") - objCode.fnCode("PayPrice")
            objTranItem.PriceVat = objCode.fnCode("ReqPrice") - intPrice
            objFrmTranPrint.add(objTranItem)

            objCode = Nothing

            ' The seller lookup has its own Try, so a failed query still prints the document with
            ' the buyer and item filled in.
            Try
                dt = DBCONN.fnGetExecProcSelect(1, "PJ_PublicServiceDB..USP_BRINETEC_INFO_SELECT")

                If dt.Rows.Count > 0 Then
                    ' Each row overwrites the seller fields, so with several rows the last one
                    ' wins.
                    For Each dr As DataRow In dt.Rows
                        objFrmTranPrint.SellerNum = dr("BrinetecNum")
                        objFrmTranPrint.SellerCompany = dr("BrinetecCompany")
                        objFrmTranPrint.SellerOwner = dr("BrinetecOwner")
                        objFrmTranPrint.SellerDojang = fnConvertDBByteToImage(dr("BrinetecDojang"))
                        objFrmTranPrint.SellerAddress = dr("BrinetecAddress")
                        objFrmTranPrint.SellerType = dr("BrinetecType")
                        objFrmTranPrint.SellerItem = dr("BrinetecItem")
                        objFrmTranPrint.SellerEmail = dr("BrinetecEmail")
                        ' Seller phone and bank are always left blank, whatever the query returns.
                        objFrmTranPrint.SellerTel = ""
                        objFrmTranPrint.SellerBank = ""
                    Next
                End If
            Catch ex As Exception
                Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
            End Try

            objFrmTranPrint.sbPrintDocument()
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub
End Class
