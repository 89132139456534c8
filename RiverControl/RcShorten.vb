' Produces short links for URLs. fnGetShortUrlZensatec first asks a stored procedure for a short
' code and builds the link on its own short domain. Only when that code is empty does it call
' fnGetShortUrl, which posts the URL to an external short-URL web API and reads the url field from
' the JSON reply. Both methods report exceptions and return an empty string when one occurs.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Text
Imports Newtonsoft.Json.Linq
Public NotInheritable Class RcShorten

#Region "fnGetShortUrlZensatec - 단축 URL 요청"
    Public Shared Function fnGetShortUrlZensatec(strUrl As String) As String
        Dim strResult As String = ""

        Try
            ' The procedure receives an empty ShortCode, the site division and the full URL. Its
            ' scalar, converted to text, is taken as the code for that URL.
            Dim strDedupeUrl = RcDbConn.fnGetExecProcScalarZensatec("CO_CALROFEN..CS_SHORTURL_INSERT",
                                                    {New SqlParameter("@ShortCode", ""),
                                                     New SqlParameter("@SiteDiv", "zensatec"),
                                                     New SqlParameter("@FullUrl", strUrl)}).ToString()

            If strDedupeUrl.Length > 0 Then
                strResult = "https://short.example/" & strDedupeUrl
            Else
                strResult = fnGetShortUrl(strUrl)
            End If

        Catch ex As Exception
            RcReport.fnErrorReportMyself("RcShorten:fnGetShortUrlZensatec", ex, "")
        Finally
        End Try

        Return strResult
    End Function
#End Region

#Region "fnGetShortUrl - 단축 URL 요청"
    Public Shared Function fnGetShortUrl(strUrl As String) As String
        Dim strResult As String = ""
        Try
            'Naver API 설정
            Dim request As HttpWebRequest = WebRequest.Create("https://openapi.naver.com/v1/util/shorturl")
            request.Headers.Add("X-Naver-Client-Id", "YOUR_NAVER_CLIENT_ID")
            request.Headers.Add("X-Naver-Client-Secret", "YOUR_NAVER_CLIENT_SECRET")
            request.Method = "POST"

            ' The URL is URL-encoded into a form body. Its UTF-8 byte length must be set as
            ' ContentLength before the request stream is written.
            Dim bytes As Byte() = Encoding.UTF8.GetBytes("url=" & RcUserLib.fnGetUrlEncodeDefault(strUrl) & "")
            request.ContentType = "application/x-www-form-urlencoded"
            request.ContentLength = bytes.Length

            Dim requestStream As Stream = request.GetRequestStream()
            requestStream.Write(bytes, 0, bytes.Length)
            requestStream.Close()

            ' HttpWebRequest throws a WebException for error status codes, so those reach the
            ' Catch and the method returns an empty string.
            Dim response As HttpWebResponse = request.GetResponse()

            If response.StatusCode = HttpStatusCode.OK Then
                Dim responseStream As Stream = response.GetResponseStream()
                Dim streamReader As StreamReader = New StreamReader(responseStream, Encoding.UTF8)
                strResult = streamReader.ReadToEnd()

                responseStream.Close()
                response.Close()
                streamReader.Close()

                If strResult.Length > 0 Then
                    Dim jResult As JObject = JObject.Parse(strResult)
                    ' When message is ok, the result node is turned back into text and parsed
                    ' again to reach its url field. An empty url falls back to the original
                    ' address.
                    If jResult.SelectToken("message").ToString = "ok" Then
                        strResult = jResult.SelectToken("result").ToString

                        jResult = JObject.Parse(strResult)
                        strResult = jResult.SelectToken("url").ToString
                    End If
                    If strResult.Length = 0 Then strResult = strUrl
                End If
            End If

        Catch ex As Exception
            RcReport.fnErrorReportMyself("RcShorten:fnGetShortUrl", ex, "")
        End Try

        Return strResult
    End Function
#End Region

End Class
