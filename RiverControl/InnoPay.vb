' Wraps a payment gateway's JSON-over-HTTP APIs for one project and user. The constructor reads
' the merchant credentials from the database, and four request methods then send a payment link by
' text message, issue a cash receipt, cancel a transaction, or look up a bank account holder's
' name. Callers set the public properties first and then call a method, which reads them, posts a
' JSON body and copies the reply into an InnoResult. The payment-link and cash-receipt methods
' first insert a transaction row, call the gateway only when that row's key is positive, and then
' write the gateway's answer back to the row. Each request method throws when no merchant id was
' loaded, while exceptions inside its Try are reported and the partly filled result is returned;
' every HTTP call blocks until its reply arrives.
Imports System.Net
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports Newtonsoft.Json.Linq
Imports System.Text

Public Class InnoPay

    ''' <summary>
    ''' Receives the merchant rows read in the constructor; no other member reads it.
    ''' </summary>
    Dim dt As New DataTable
    ''' <summary>
    ''' Both keys come from the constructor, go into every stored-procedure call and also form part
    ''' of each generated moid.
    ''' </summary>
    Dim intProjectKey As Integer = 0
    Dim intUserKey As Integer = 0

    ''' <summary>
    ''' These member fields go only into the inserted transaction row and are never sent to the
    ''' gateway.
    ''' </summary>
    Public Property intMemberKey As Integer = 0
    Public Property strMemberNo As String = ""
    Public Property strMemberName As String = ""
    Public Property strNickName As String = ""

    ''' <summary>
    ''' Filled by the constructor; an empty mid means no merchant was loaded. cancelPwd is public,
    ''' so a caller can replace it before a cancel, and that replaced value is what gets sent and
    ''' possibly saved.
    ''' </summary>
    Public Property mid As String = ""
    Public Property licenseKey As String = ""
    Public Property cancelPwd As String = ""

    ''' <summary>
    ''' Each payment-link and cash-receipt call overwrites moid, so a value set beforehand is
    ''' discarded.
    ''' </summary>
    Public Property moid As String = ""
    Public Property goodsName As String = ""
    Public Property goodsAmt As Integer = 0
    Public Property dutyFreeAmt As Integer = 0
    Public Property buyerName As String = ""
    Public Property buyerPhoneNo As String = ""
    Public Property buyerEmail As String = ""
    ''' <summary>
    ''' Defaults to the construction time, so unless a caller sets a later value, the payment-link
    ''' call finds it already past and replaces it.
    ''' </summary>
    Public Property payExpDate As Date = Now()
    Public Property receiptType As Integer = 0
    Public Property receiptIdentity As String = ""
    ''' <summary>
    ''' Each request method sets its own code before use: "04" for the payment link and "01" for the
    ''' cash receipt.
    ''' </summary>
    Dim svcPrdtCd As String = "04"

    ''' <summary>
    ''' Read only by fnInnoPayCancel; the three refund fields are sent only when svcCd is "03".
    ''' </summary>
    Public Property tid As String = ""
    Public Property svcCd As String = ""
    Public Property cancelAmt As Integer = 0
    Public Property cancelMsg As String = ""
    Public Property refundBankCd As String = ""
    Public Property refundAcctNo As String = ""
    Public Property refundAcctNm As String = ""

    Sub New(ByVal ProjectKey As Integer, ByVal UserKey As Integer)
        Try
            intProjectKey = ProjectKey
            intUserKey = UserKey

            ' Reads every merchant row for this project and user; the loop below picks the
            ' credentials.
            dt = RcDbConn.fnGetExecProcSelectMsg("CO_PG..CS_MERCHANT_SELECT", _
                                        New SqlClient.SqlParameter("@ProjectKey", intProjectKey),
                                        New SqlClient.SqlParameter("@UserKey", intUserKey))
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    ' Only rows with status "COM" supply credentials. If several match, the last
                    ' one read wins; if none match, mid stays empty and every request method will
                    ' throw.
                    If dr("MerchantStatus").ToString.Equals("COM") Then
                        mid = dr("mid").ToString
                        licenseKey = dr("LicenseKey").ToString
                        cancelPwd = dr("CancelPwd").ToString
                    End If
                Next
            End If
        Catch ex As Exception
            ' A database failure is reported and swallowed, so the object is still created with
            ' empty credentials and later requests fail on the mid check.
            RcReport.fnErrorReportMyself("InnoPay:New", ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Sends a payment link by text message and saves the returned order URL against the new
    ''' transaction row. It throws when no merchant is loaded, and any other exception is reported
    ''' and returns the result built so far, with result False.
    ''' </summary>
    Function fnSmsPayReq() As InnoResult
        ' Checked before the Try, so this exception reaches the caller instead of being reported.
        If mid.Length = 0 Then
            Throw New Exception("mid")
        End If
        Dim smsPayApi As String = "https://api.innopay.co.kr/api/smsPayApi"
        Dim requestData As New JObject() 'json 객체생성
        Dim ret As New InnoResult
        Try
            ' moid is "P", the last two digits of the zero-padded project key, the last two
            ' characters of UserKey times 12, then the 14-digit timestamp. For ProjectKey 7 and
            ' UserKey 5 it starts "P0760"; for UserKey 0 the product is "0", so only one character
            ' is used. Two calls in the same second with the same keys produce the same moid.
            moid = "P" & Right(intProjectKey.ToString().PadLeft(2, "0"c), 2) &
                   Right((intUserKey * 12).ToString(), 2) & Now.ToString("yyyyMMddHHmmss")
            svcPrdtCd = "04"
            ' An expiry already in the past is moved to ten minutes from now; a future expiry set
            ' by the caller is kept.
            If payExpDate < Now() Then
                payExpDate = Now.AddMinutes(10)
            End If

            ' Inserts the transaction row before contacting the gateway and takes its key from the
            ' scalar result. The row stores the member fields, which the gateway never sees.
            Dim tranKey As Integer = CInt(RcDbConn.fnGetExecProcScalarMsg("CO_PG..CS_TRAN_INSERT",
                                        New SqlClient.SqlParameter("@ProjectKey", intProjectKey),
                                        New SqlClient.SqlParameter("@UserKey", intUserKey),
                                        New SqlClient.SqlParameter("@AppKey", 2),
                                        New SqlClient.SqlParameter("@MemberKey", intMemberKey),
                                        New SqlClient.SqlParameter("@MemberNo", strMemberNo),
                                        New SqlClient.SqlParameter("@MemberName", strMemberName),
                                        New SqlClient.SqlParameter("@NickName", strNickName),
                                        New SqlClient.SqlParameter("@moid", moid),
                                        New SqlClient.SqlParameter("@goodsName", goodsName),
                                        New SqlClient.SqlParameter("@goodsAmt", goodsAmt),
                                        New SqlClient.SqlParameter("@dutyFreeAmt", dutyFreeAmt),
                                        New SqlClient.SqlParameter("@buyerName", buyerName),
                                        New SqlClient.SqlParameter("@buyerPhoneNo", buyerPhoneNo),
                                        New SqlClient.SqlParameter("@buyerEmail", buyerEmail),
                                        New SqlClient.SqlParameter("@svcPrdtCd", svcPrdtCd),
                                        New SqlClient.SqlParameter("@payExpDate", payExpDate)))

            ' A key of zero or less skips the request entirely, and the returned result keeps
            ' whatever defaults InnoResult has.
            If tranKey > 0 Then
                Using client As HttpClient = New HttpClient()
                client.DefaultRequestHeaders.Authorization = New AuthenticationHeaderValue("Basic")
                requestData("mid") = mid
                requestData("moid") = moid
                requestData("goodsName") = goodsName
                requestData("amt") = goodsAmt
                requestData("dutyFreeAmt") = dutyFreeAmt
                requestData("buyerName") = buyerName
                requestData("buyerTel") = buyerPhoneNo
                requestData("buyerEmail") = buyerEmail
                ' Seconds are written as a literal 00, so 14:37:52 is sent as 14:37:00.
                requestData("payExpDate") = payExpDate.ToString("yyyy-MM-dd HH:mm:00")
                requestData("svcPrdtCd") = svcPrdtCd

                Dim data As String = requestData.ToString()
                Dim postData As StringContent = New StringContent(data, Encoding.UTF8, "application/json")

                Using response As HttpResponseMessage = client.PostAsync(smsPayApi, postData).Result
                ' result only reflects an HTTP 200; whether the gateway accepted the request is in
                ' resultCode, which callers must check.
                If response.StatusCode = System.Net.HttpStatusCode.OK Then
                    ' A field missing from the reply makes the indexer return Nothing, and the
                    ' following ToString throws into the Catch below.
                    Dim responseBody As JObject = JObject.Parse(response.Content.ReadAsStringAsync.Result)
                    ret.result = True
                    ret.tranKey = tranKey
                    ret.mid = responseBody("mid").ToString
                    ret.moid = responseBody("moid").ToString
                    ret.goodsName = responseBody("goodsName").ToString
                    ret.amt = responseBody("amt").ToString
                    ret.dutyFreeAmt = responseBody("dutyFreeAmt").ToString
                    ret.buyerName = responseBody("buyerName").ToString
                    ret.buyerTel = responseBody("buyerTel").ToString
                    ret.buyerEmail = responseBody("buyerEmail").ToString
                    ret.payExpDate = responseBody("payExpDate").ToString
                    ret.resultCode = responseBody("resultCode").ToString
                    ret.resultMsg = responseBody("resultMsg").ToString
                    ret.orderUrl = responseBody("orderUrl").ToString
                    ret.orderContents = responseBody("orderContents").ToString

                    ' Links the row inserted above to the gateway's order URL; the procedure's
                    ' return value is ignored.
                    RcDbConn.fnGetExecProcScalarMsg("CO_PG..CS_TRAN_UPDATE_URL",
                                        New SqlClient.SqlParameter("@ProjectKey", intProjectKey),
                                        New SqlClient.SqlParameter("@UserKey", intUserKey),
                                        New SqlClient.SqlParameter("@TranKey", tranKey),
                                        New SqlClient.SqlParameter("@payUrl", ret.orderUrl))

                Else
                    ret.result = False
                End If
                End Using
                End Using
            End If
        Catch ex As Exception
            ' Resets result to False even when it was already set True before a later step failed.
            ret.result = False
            RcReport.fnErrorReportMyself("fnSmsPayReq", ex, "")
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Issues a cash receipt: it inserts a transaction row with the receipt details, posts to the
    ''' cash endpoint, and stores the returned transaction id and approval data in that row.
    ''' </summary>
    Function fnCashReceiptReq() As InnoResult
        If mid.Length = 0 Then
            Throw New Exception("mid")
        End If
        Dim smsPayApi As String = "https://api.innopay.co.kr/api/cashPayApi"
        Dim requestData As New JObject() 'json 객체생성
        Dim ret As New InnoResult
        Try
            ' Same moid scheme as fnSmsPayReq, so the same same-second collision applies.
            moid = "P" & Right(intProjectKey.ToString().PadLeft(2, "0"c), 2) &
                   Right((intUserKey * 12).ToString(), 2) & Now.ToString("yyyyMMddHHmmss")
            svcPrdtCd = "01"
            ' Unlike the payment-link insert, this stores the current time as payExpDate instead
            ' of the property and adds receiptType and receiptIdentity.
            Dim tranKey As Integer = CInt(RcDbConn.fnGetExecProcScalarMsg("CO_PG..CS_TRAN_INSERT",
                                        New SqlClient.SqlParameter("@ProjectKey", intProjectKey),
                                        New SqlClient.SqlParameter("@UserKey", intUserKey),
                                        New SqlClient.SqlParameter("@AppKey", 2),
                                        New SqlClient.SqlParameter("@MemberKey", intMemberKey),
                                        New SqlClient.SqlParameter("@MemberNo", strMemberNo),
                                        New SqlClient.SqlParameter("@MemberName", strMemberName),
                                        New SqlClient.SqlParameter("@NickName", strNickName),
                                        New SqlClient.SqlParameter("@moid", moid),
                                        New SqlClient.SqlParameter("@goodsName", goodsName),
                                        New SqlClient.SqlParameter("@goodsAmt", goodsAmt),
                                        New SqlClient.SqlParameter("@dutyFreeAmt", dutyFreeAmt),
                                        New SqlClient.SqlParameter("@buyerName", buyerName),
                                        New SqlClient.SqlParameter("@buyerPhoneNo", buyerPhoneNo),
                                        New SqlClient.SqlParameter("@buyerEmail", buyerEmail),
                                        New SqlClient.SqlParameter("@receiptType", receiptType),
                                        New SqlClient.SqlParameter("@receiptIdentity", receiptIdentity),
                                        New SqlClient.SqlParameter("@svcPrdtCd", svcPrdtCd),
                                        New SqlClient.SqlParameter("@payExpDate", Now())))
            ' A key of zero or less skips the request and returns the untouched result.
            If tranKey > 0 Then
                Using client As HttpClient = New HttpClient()
                client.DefaultRequestHeaders.Authorization = New AuthenticationHeaderValue("Basic")

                ' This body omits buyerEmail and payExpDate, which are stored in the row but not
                ' sent.
                requestData("mid") = mid
                requestData("moid") = moid
                requestData("goodsName") = goodsName
                requestData("amt") = goodsAmt
                requestData("dutyFreeAmt") = dutyFreeAmt
                requestData("buyerName") = buyerName
                requestData("buyerTel") = buyerPhoneNo

                ' The item count is always "1", and receiptType is sent as a string, unlike amt.
                requestData("goodsCnt") = "1" '추가정보
                requestData("receiptType") = receiptType.ToString
                requestData("receiptIdentity") = receiptIdentity
                requestData("svcPrdtCd") = svcPrdtCd

                Dim data As String = requestData.ToString()
                Dim postData As StringContent = New StringContent(data, Encoding.UTF8, "application/json")

                Using response As HttpResponseMessage = client.PostAsync(smsPayApi, postData).Result
                ' As with the payment link, an HTTP 200 sets result True whatever resultCode says.
                If response.StatusCode = System.Net.HttpStatusCode.OK Then
                    Dim responseBody As JObject = JObject.Parse(response.Content.ReadAsStringAsync.Result)
                    ret.result = True
                    ret.tranKey = tranKey
                    ret.mid = responseBody("mid").ToString
                    ret.moid = responseBody("moid").ToString
                    ret.tid = responseBody("tid").ToString
                    ret.goodsName = responseBody("goodsName").ToString
                    ret.amt = responseBody("amt").ToString
                    ret.dutyFreeAmt = responseBody("dutyFreeAmt").ToString
                    ret.buyerName = responseBody("buyerName").ToString
                    ret.buyerTel = responseBody("buyerTel").ToString
                    ret.buyerEmail = responseBody("buyerEmail").ToString
                    ret.resultCode = responseBody("resultCode").ToString
                    ret.resultMsg = responseBody("resultMsg").ToString
                    ret.authDate = responseBody("authDate").ToString
                    ret.authCode = responseBody("authCode").ToString

                    ' Writes the gateway's transaction id, approval code, approval time and result
                    ' back to the row created above.
                    RcDbConn.fnGetExecProcScalarMsg("CO_PG..CS_TRAN_UPDATE_CASHRECEIPT",
                                        New SqlClient.SqlParameter("@ProjectKey", intProjectKey),
                                        New SqlClient.SqlParameter("@UserKey", intUserKey),
                                        New SqlClient.SqlParameter("@TranKey", tranKey),
                                        New SqlClient.SqlParameter("@tid", ret.tid),
                                        New SqlClient.SqlParameter("@authCode", ret.authCode),
                                        New SqlClient.SqlParameter("@authDate", ret.authDate),
                                        New SqlClient.SqlParameter("@resultCode", ret.resultCode),
                                        New SqlClient.SqlParameter("@resultMsg", ret.resultMsg))

                Else
                    ret.result = False
                End If
                End Using
                End Using
            End If
        Catch ex As Exception
            ' The exception is reported and ret is returned as it stood when the failure happened.
            RcReport.fnErrorReportMyself("fnCashReceiptReq", ex, "")
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Cancels an existing transaction identified by the tid property. No transaction row is
    ''' inserted; the body is built from the cancel properties and the merchant's cancel password,
    ''' and blnSavePwdTF decides whether that password is saved after a successful cancel.
    ''' </summary>
    Function fnInnoPayCancel(ByVal blnSavePwdTF As Boolean) As InnoResult
        If mid.Length = 0 Then
            Throw New Exception("mid")
        End If
        Dim cancelApi As String = "https://api.innopay.co.kr/api/cancelApi"
        Dim requestData As New JObject() 'json 객체생성
        Dim ret As New InnoResult
        Try
            Using client As HttpClient = New HttpClient()
            client.DefaultRequestHeaders.Authorization = New AuthenticationHeaderValue("Basic")

            requestData("mid") = mid
            requestData("tid") = tid
            requestData("svcCd") = svcCd
            ' partialCancelCode is always "0", and cancelAmt is sent exactly as the caller set it.
            requestData("partialCancelCode") = "0"
            requestData("cancelAmt") = cancelAmt
            requestData("cancelMsg") = cancelMsg
            requestData("cancelPwd") = cancelPwd
            ' The refund account fields are added only for this service code; for any other code
            ' they are left out even when set.
            If svcCd = "03" Then
                requestData("refundBankCd") = refundBankCd
                requestData("refundAcctNo") = refundAcctNo
                requestData("refundAcctNm") = refundAcctNm
            End If

            Dim data As String = requestData.ToString()
            Dim postData As StringContent = New StringContent(data, Encoding.UTF8, "application/json")

            Using response As HttpResponseMessage = client.PostAsync(cancelApi, postData).Result
            If response.StatusCode = System.Net.HttpStatusCode.OK Then
                Dim responseBody As JObject = JObject.Parse(response.Content.ReadAsStringAsync.Result)
                ' result True means only that the gateway answered with HTTP 200; resultCode tells
                ' whether the cancel went through.
                ret.result = True
                ret.resultCode = responseBody("resultCode").ToString
                ret.resultMsg = responseBody("resultMsg").ToString
                ' The cancel password is stored only when resultCode reports the cancel done
                ' (2001 or 2211, as the caller reads it).
                If blnSavePwdTF AndAlso (ret.resultCode = "2001" Or ret.resultCode = "2211") Then
                    ' Saves the current cancelPwd property, which may differ from the value loaded
                    ' in the constructor if the caller replaced it.
                    RcDbConn.fnGetExecProcScalarMsg("CO_PG..CS_MERCHANT_UPDATE_PWD",
                                                New SqlClient.SqlParameter("@ProjectKey", intProjectKey),
                                                New SqlClient.SqlParameter("@UserKey", intUserKey),
                                                New SqlClient.SqlParameter("@CancelPwd", cancelPwd))
                End If
            Else
                ret.result = False
            End If
            End Using
            End Using

        Catch ex As Exception
            ' Exceptions are reported under this label and ret is returned in its current state.
            RcReport.fnErrorReportMyself("InnoPayfnSmsPayReqNew", ex, "")
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Asks a separate account-check service for the holder name of the given bank account. It
    ''' needs both mid and licenseKey, and the answer comes back in the shared InnoResult type.
    ''' </summary>
    Function fnBankOwnerReq(ByVal bankCd As String, ByVal iacctNo As String, ByVal iacctNm As String) As InnoResult
        If mid.Length = 0 Then
            Throw New Exception("mid")
        End If
        ' Only this method sends the license key, so only this method requires it.
        If licenseKey.Length = 0 Then
            Throw New Exception("licenseKey")
        End If
        Dim ownerChkaPI As String = "https://www.arspay.co.kr/acctInterfaceJson.acct"
        Dim requestData As New JObject() 'json 객체생성
        Dim ret As New InnoResult
        Try
            Using client As HttpClient = New HttpClient()
            client.DefaultRequestHeaders.Authorization = New AuthenticationHeaderValue("Basic")

            ' serviceMethod is always "01", and the merchant id travels under the name merchantNo.
            requestData("serviceMethod") = "01"
            requestData("merchantNo") = mid
            requestData("licenseKey") = licenseKey
            requestData("bankCd") = bankCd
            requestData("iacctNo") = iacctNo
            requestData("iacctNm") = iacctNm

            Dim data As String = requestData.ToString()
            Dim postData As StringContent = New StringContent(data, Encoding.UTF8, "application/json")

            Using response As HttpResponseMessage = client.PostAsync(ownerChkaPI, postData).Result
            ' サーバーからの応答を表示
            If response.StatusCode = System.Net.HttpStatusCode.OK Then
                ' Missing reply fields make ToString throw below, which sends control to the
                ' Catch.
                Dim responseBody As JObject = JObject.Parse(response.Content.ReadAsStringAsync.Result)
                ' The whole response is written to the debug output.
                Debug.WriteLine(responseBody.ToString)
                ret.result = True
                ret.resultCode = responseBody("resultCode").ToString
                ret.resultMsg = responseBody("resultMsg").ToString
                ' The holder name returned by the service is placed in buyerName, since InnoResult
                ' is shared with the payment methods.
                ret.buyerName = responseBody("resultAcntNm").ToString
            Else
                ' A non-200 status is returned as False without a report; only exceptions are
                ' reported.
                ret.result = False
            End If
            End Using
            End Using

        Catch ex As Exception
            ' The exception is reported and the partly filled result is returned.
            RcReport.fnErrorReportMyself("fnBankOwnerReq", ex, "")
        End Try
        Return ret
    End Function

End Class
