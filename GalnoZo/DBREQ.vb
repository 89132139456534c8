Imports System.Data.SqlClient

''' <summary>
''' Runs stored procedures remotely by POSTing an AES-encrypted, URL-encoded query string to a web
''' endpoint and reading the XML reply back into a DataTable, switching between a primary and a
''' backup URL on failure.
''' </summary>
Module DBREQ
    Dim PROJECT_NAME As String = "Gallatec"
    Dim BASE_URL As String = "http://app.example/Service/App/V3_SelectData.aspx"
    Dim SUB_URL As String = "http://backup.example/Service/App/V3_SelectData.aspx"
    ''' <summary>
    ''' Shared failover state across calls: 0 and 2 use BASE_URL and 1 uses SUB_URL, so a failing
    ''' request is tried base, then sub, then base again. It is reset to 0 when a request completes.
    ''' </summary>
    Dim URL_TYPE As Integer = 0
    Dim AES_KEY As String = "YOUR_AES_KEY"
    ''' <summary>
    ''' Debug switch: when on, the plain and encrypted request is shown for every procedure, or only
    ''' for TARGET_PROC when that name is set (compared case-insensitively).
    ''' </summary>
    Dim SHOW_MSG As Boolean = False
    Dim TARGET_PROC As String = ""


    Public VARS_SERVER_AUTH_ID As String = ""
    ''' <summary>
    ''' Holds result_code from the last reply that had a result table; it is never cleared, so it
    ''' can hold a value from an earlier call.
    ''' </summary>
    Public VARS_DBREQ_ERROR_CODE As String = ""

    ''' <summary>
    ''' 프로시저를 실행하여 결과셋이 있는 경우 첫번째 ROW, 첫번째 컬럼 값을 반환한다.
    ''' </summary>
    Public Function fnGetServerReqScalar(ByVal strProc As String, ByVal ParamArray pa() As SqlParameter) As Object
        Dim scalar As Object = Nothing

        ' The scalar is the first column of the first item row, or Nothing when the reply has no
        ' item rows.
        Dim dt As DataTable = fnGetServerReqSelect(strProc, pa)
        If dt.Rows.Count > 0 Then
            scalar = dt.Rows(0)(0)
        End If

        Return scalar
    End Function


    ''' <summary>
    ''' 프로시저를 실행하여 결과셋이 있는 경우 해당 Datatable을 반환한다.
    ''' </summary>
    Public Function fnGetServerReqSelect(ByVal strProc As String, ByVal ParamArray pa() As SqlParameter) As DataTable
        Dim dt As New DataTable("item") ' 결과 테이블
        Dim strBaseURL As String = "" ' 기본 URL 
        Dim strQryString As String = "" ' 쿼리 스트링
        Dim strDataString As String = "" ' 전송 데이터

        ' The timestamp has minute precision.
        Dim currTime As String = Now.ToString("yyyyMMddHHmm")
        Try
            '''' URL 설정
            If URL_TYPE = 0 Or URL_TYPE = 2 Then
                strBaseURL = BASE_URL
            Else
                strBaseURL = SUB_URL
            End If

            '''' RequestData 설정
            strQryString = "qry=" & strProc & "&auth=" & VARS_SERVER_AUTH_ID & "&time=" & currTime
            For Each param As SqlParameter In pa
                If param.ParameterName.TrimStart("@"c).Length > 0 AndAlso param.Value IsNot DBNull.Value Then
                    strQryString &= "&" & param.ParameterName.TrimStart("@"c) & "=" & RiverControl.RcUserLib.fnGetUrlEncodeUtf8(param.Value.ToString)
                End If
            Next
        Catch ex As Exception
            fnErrorReport("DBREQ:fnGetServerReqSelect - 1", ex, strQryString)
            Return dt
        End Try

        Try
            ' The whole query string, including auth and time, is encrypted and then URL-encoded,
            ' so the form body is plain ASCII for the encoder below.
            strDataString = "p=" & RiverControl.RcUserLib.fnGetUrlEncodeUtf8(RiverControl.RcUserLib.fnGetEncryptAES(strQryString, AES_KEY))
            If SHOW_MSG And (TARGET_PROC.Length = 0 Or TARGET_PROC.ToUpper.Equals(strProc.ToUpper)) Then
                MsgBox("qryString: " & strQryString & vbCrLf & vbCrLf & "fullUrl: " & strBaseURL & "?" & strDataString)
            End If
            Dim req As System.Net.HttpWebRequest = System.Net.WebRequest.Create(strBaseURL)
            req.Credentials = System.Net.CredentialCache.DefaultCredentials
            req.Method = "POST"
            req.KeepAlive = True
            req.AllowAutoRedirect = True
            req.Referer = strBaseURL
            req.ContentType = "application/x-www-form-urlencoded"

            Dim sendData As Byte() = (New System.Text.ASCIIEncoding).GetBytes(strDataString)
            req.ContentLength = sendData.Length
            Dim nsParam As IO.Stream = req.GetRequestStream
            nsParam.Write(sendData, 0, sendData.Length)
            nsParam.Close()

            ' Reply rows are read only from an OK response. A non-OK status, or any exception
            ' below, moves URL_TYPE on and retries recursively until URL_TYPE has reached 2.
            Using res As System.Net.HttpWebResponse = req.GetResponse
            If (res.StatusCode = System.Net.HttpStatusCode.OK) Then
                Dim resStream As IO.Stream = res.GetResponseStream
                Dim dsRes As New DataSet
                dsRes.ReadXml(resStream)
                res.Close()

                '''' RESULT 체크
                Try
                    If dsRes.Tables.Contains("result") Then
                        ' Only the first row of the result table is read; a missing row or column
                        ' is ignored.
                        VARS_DBREQ_ERROR_CODE = dsRes.Tables("result").Rows(0)("result_code").ToString
                    End If
                Catch ex As Exception
                End Try

                '''' ITEM 반환
                If dsRes.Tables.Contains("item") Then
                    ' Replaces the empty "item" table; a reply without item rows returns it
                    ' unchanged.
                    dt = dsRes.Tables("item")
                End If
            Else
                If URL_TYPE < 2 Then
                    URL_TYPE += 1
                    Return fnGetServerReqSelect(strProc, pa)
                End If
            End If
            End Using
        Catch ex As Exception
            If URL_TYPE < 2 Then
                URL_TYPE += 1
                Return fnGetServerReqSelect(strProc, pa)
            End If
            ' Reached only when the third attempt also fails.
            fnErrorReport("DBREQ:fnGetServerReqSelect - 2", ex, strQryString)
        End Try

        ' The next call starts again from BASE_URL. Nested retries also pass through here before
        ' returning.
        URL_TYPE = 0
        Return dt
    End Function

End Module
