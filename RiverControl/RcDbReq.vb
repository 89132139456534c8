''' <summary>
''' Posts a named server query over HTTP and turns the XML reply into a DataTable.
''' fnGetServerReqSelect builds a query string from the procedure name, VARS_SERVER_AUTH_ID, a
''' minute-precision timestamp, PROJECT_NAME and each parameter, AES-encrypts it, and posts it as
''' the form field p. fnGetServerReqScalar reads the first cell of that table. The module-level
''' URL_TYPE picks the endpoint and is raised on failure, so a move to the other endpoint stays in
''' effect for every later call in the process. VARS_DBREQ_ERROR_CODE keeps the result_code of the
''' last reply that carried one.
''' </summary>
Module RcDbReq

    'RiverControl : Request

    Dim PROJECT_NAME As String = "ZALSANIX"
    Dim BASE_URL As String = "http://northwind.example/Service/App/V3_SelectData.aspx"
    Dim SUB_URL As String = "http://alpha-crm.example/Service/App/V3_SelectData.aspx"
    ''' <summary>
    ''' Values 0 and 2 both select BASE_URL and 1 selects SUB_URL. Each failed request raises the
    ''' value by one and retries, so repeated failures from 0 go base, sub, base, and then stop at 2
    ''' with no further retry.
    ''' </summary>
    Dim URL_TYPE As Integer = 0 ' 0: normal, 1: sub, 2:normal and prohibit change
    Dim AES_KEY As String = "YOUR_AES_KEY"
    Dim SHOW_MSG As Boolean = False
    ''' <summary>
    ''' When SHOW_MSG is on, an empty TARGET_PROC shows the request for every procedure; otherwise
    ''' only a procedure whose name matches, ignoring case, is shown.
    ''' </summary>
    Dim TARGET_PROC As String = ""

    Public VARS_SERVER_AUTH_ID As String = ""
    ''' <summary>
    ''' Not cleared per call, so a reply without a result table leaves the previous call's code
    ''' here.
    ''' </summary>
    Public VARS_DBREQ_ERROR_CODE As String = ""

    'SELECT: 데이터 스칼라
    Function fnGetServerReqScalar(strProc As String, ParamArray pa() As SqlClient.SqlParameter) As Object
        Dim objReturn As Object = Nothing
        Dim dt As DataTable = fnGetServerReqSelect(strProc, pa)
        ' An empty table gives Nothing; otherwise the first column of the first row is returned,
        ' which may be DBNull.
        If dt.Rows.Count > 0 Then objReturn = dt.Rows(0)(0)
        Return objReturn
    End Function

    'SELECT : 데이터 테이블
    Function fnGetServerReqSelect(strProc As String, ParamArray pa() As SqlClient.SqlParameter) As DataTable

        Dim dtReturn As New DataTable("item")

        Dim strBaseUrl As String = ""
        Dim strFullUrl As String = ""
        Dim strQueryString As String = ""
        Dim tmNow As String = Now().ToString("yyyyMMddHHmm")

        Try
            If URL_TYPE = 0 Or URL_TYPE = 2 Then
                strBaseUrl = BASE_URL
            Else
                strBaseUrl = SUB_URL
            End If
            strFullUrl = strBaseUrl

            ' Only parameter values are URL-encoded; the procedure name and auth id go in as they
            ' are.
            strQueryString = "qry=" & strProc & "&auth=" & VARS_SERVER_AUTH_ID & "&time=" & tmNow & "&p=" & PROJECT_NAME

            For Each p As SqlClient.SqlParameter In pa
                ' Example: a parameter "@CustNo" with value 7 appends "&CustNo=7". A name made
                ' only of "@" characters, or a DBNull value, appends nothing.
                If p.ParameterName.TrimStart("@").Length > 0 Then
                    If Not p.Value Is DBNull.Value Then
                        strQueryString &= "&" & p.ParameterName.TrimStart("@") & "=" & RcUserLib.fnGetUrlEncodeUtf8(p.Value.ToString)
                    End If
                End If
            Next
        Catch ex As Exception
            RcReport.fnErrorReportMyself("DBREQ:fnGetServerReqSelect - 1", ex, strQueryString)
        End Try

        Try
            ' If the first Try failed partway, whatever part of the query string was built is
            ' still encrypted and sent.
            Dim strPostBody As String = "p=" & RcUserLib.fnGetUrlEncodeUtf8(RcUserLib.fnGetEncryptAES(strQueryString, AES_KEY))

            If SHOW_MSG And (TARGET_PROC.Length = 0 Or TARGET_PROC.ToUpper.Equals(strProc.ToUpper)) Then
                MsgBox("qryString: " & strQueryString & vbNewLine & vbNewLine & "fullUrl: " & strFullUrl & "?" & strPostBody)
            End If

            Dim httpReq As Net.HttpWebRequest = Net.WebRequest.Create(strFullUrl)
            httpReq.Credentials = System.Net.CredentialCache.DefaultCredentials
            httpReq.Method = "POST"
            httpReq.KeepAlive = True
            httpReq.AllowAutoRedirect = True
            httpReq.Referer = strFullUrl
            httpReq.ContentType = "application/x-www-form-urlencoded"

            Dim encoding As System.Text.ASCIIEncoding = New System.Text.ASCIIEncoding() 'Use UTF8Encoding for XML data
            Dim postByteArray() As Byte = encoding.GetBytes(strPostBody)
            httpReq.ContentLength = postByteArray.Length
            Dim postStream As IO.Stream = httpReq.GetRequestStream()
            postStream.Write(postByteArray, 0, postByteArray.Length)
            postStream.Close()

            Using httpResp As Net.HttpWebResponse = httpReq.GetResponse

            ' GetResponse throws for error statuses, so most failures reach the Catch below rather
            ' than this Else; both paths retry the same way.
            If httpResp.StatusCode = Net.HttpStatusCode.OK Then
                Dim responseStream As IO.Stream = httpResp.GetResponseStream()
                Dim dsResult As New DataSet
                dsResult.ReadXml(responseStream)
                httpResp.Close()
                Try
                    If dsResult.Tables.Contains("result") Then
                        ' The empty Catch covers a result table with no rows or no result_code
                        ' column, leaving the previous code in place.
                        VARS_DBREQ_ERROR_CODE = dsResult.Tables("result").Rows(0)("result_code").ToString
                    End If
                Catch ex As Exception

                End Try
                ' Without an item table the empty table named "item" made at the start is
                ' returned, so callers get zero rows rather than Nothing.
                If dsResult.Tables.Contains("item") Then
                    dtReturn = dsResult.Tables("item")
                End If
            Else
                httpResp.Close()
                If URL_TYPE < 2 Then
                    URL_TYPE += 1
                    ' The retry resends the same procedure and parameters against the newly
                    ' selected endpoint and returns its table in place of this one.
                    Return fnGetServerReqSelect(strProc, pa)
                End If
            End If
            End Using
        Catch ex As Exception
            If URL_TYPE < 2 Then
                URL_TYPE += 1
                Return fnGetServerReqSelect(strProc, pa)
            Else
                ' Reached only once URL_TYPE is 2; the error is reported with the plain query
                ' string and the empty table is returned.
                RcReport.fnErrorReportMyself("DBREQ:fnGetServerReqSelect - 2", ex, strQueryString)
            End If
        End Try

        Return dtReturn

    End Function

End Module
