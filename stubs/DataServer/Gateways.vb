' Stands in for the outside message gateways the program reaches, called by
' Program.fnRoute before the static files:
' - the SMS/ARS gateway: GET sms-gateway.example/Service/ARS/ArsRequest.aspx (the voice call is recorded, not made);
' - the Kakao agency API: GET bizmsg.example/Service/BizTalk/<Page>.aspx, JSON {code, message, data};
' - the page relay www.webreq-relay.example/Service/WebReq/request.aspx?qry=<page>: a Kakao channel's public page
'   answers as a business channel;
' - FCM: POST fcm.googleapis.com/fcm/send (stored, not delivered);
' - the vendor's pay pages (pay.zensatec.example, pay.example): billing, they answer unpaid.
' The code names the last three by https://, which reaches them only where the client's TLS through the proxy is
' accepted; this server refuses CONNECT (Program.sbServe), so there they fail as an unreachable host does.
' Each gateway page is a procedure in CO_SMS (procs_sms.sql): GW_ARS_<page>, GW_KAKAO_<page>, GW_FCM_send; the
' query fields become its parameters as the data service's fields do, and its first cell is the body.
Imports System.IO
Imports System.Text
Imports System.Web

Module Gateways
    ' Nothing when the host is not a gateway.
    Function fnGateway(strMethod As String, uri As Uri, body As Byte(), ByRef intStatus As Integer, ByRef strType As String) As Byte()
        Dim strHost As String = uri.Host.ToLowerInvariant()
        Dim strPage As String = Path.GetFileNameWithoutExtension(uri.AbsolutePath)
        Dim fields As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim query = HttpUtility.ParseQueryString(uri.Query, Encoding.UTF8)
        For Each strKey As String In query.AllKeys
            If strKey IsNot Nothing Then fields(strKey) = query(strKey)
        Next

        Dim strProc As String = ""
        Select Case strHost
            Case "sms-gateway.example"
                strProc = "CO_SMS..GW_ARS_" & strPage
                strType = "text/plain; charset=utf-8"
            Case "bizmsg.example"
                strProc = "CO_SMS..GW_KAKAO_" & strPage
                strType = "application/json; charset=utf-8"
            Case "fcm.googleapis.com"
                strProc = "CO_SMS..GW_FCM_send"
                strType = "application/json; charset=utf-8"
                fields("Body") = Encoding.UTF8.GetString(body)
            Case "www.webreq-relay.example"
                ' The relay fetches a public page for the client; a Kakao channel's home shows its business mark.
                strType = "text/html; charset=utf-8"
                Dim strTarget As String = If(fields.ContainsKey("qry"), fields("qry"), "")
                If strTarget.Contains("plus.kakao.com/home/@") Then
                    Return Encoding.UTF8.GetBytes("<html><body><span class=""ico_biz"">비즈니스 채널</span> " &
                                                  HttpUtility.HtmlEncode(strTarget.Substring(strTarget.IndexOf("@"c))) & "</body></html>")
                End If
                intStatus = 404
                Return Encoding.UTF8.GetBytes("<html><body>not found</body></html>")
            Case "pay.zensatec.example", "pay.example"
                strType = "text/html; charset=utf-8"
                Return Encoding.UTF8.GetBytes("<html><body><h3>결제 대기</h3><p>결제가 완료되지 않았습니다. (미결제)</p></body></html>")
            Case Else
                Return Nothing
        End Select

        Try
            Dim dt As DataTable = fnRunProc(strProc, fields)
            Console.WriteLine(strMethod & " " & uri.ToString() & " -> " & strProc)
            Return Encoding.UTF8.GetBytes(If(dt.Rows.Count > 0, dt.Rows(0)(0).ToString(), ""))
        Catch ex As Exception
            Console.WriteLine(strMethod & " " & uri.ToString() & " 404: " & ex.Message)
            intStatus = 404
            strType = "text/plain"
            Return Encoding.UTF8.GetBytes("not found")
        End Try
    End Function
End Module
