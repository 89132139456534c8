' Stands in for the outside HTTP servers the program reaches, run by start.sh:
' - the data service: POST /Service/App/V3_SelectData.aspx on the hosts DBREQ, RcDbReq and frmAutoUpdater name.
'   Field p is the AES-encrypted query string (qry=proc&auth=..&time=..&name=value...); the named procedure
'   runs on MariaDB and the answer is an XML DataSet with an inline schema: table item (the rows) and table
'   result (result_code, -930 when the client's clock is off).
' - static files under www/<host>/<path> (the server status XML and the traffic check);
' - the photo and image hosts, read from the FTP folder (the path after /Service/<name>/).
' Requests come through http_proxy, so the request line carries the absolute URL; connections stay open
' between requests until the client closes them.
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading
Imports System.Web
Imports MySqlConnector

Module Program
    ' The key string DBREQ.vb, RcDbReq.vb and frmAutoUpdater.vb hold.
    Const AES_KEY As String = "YOUR_AES_KEY"
    ReadOnly DATA_HOSTS As String() = {"app.example", "backup.example", "northwind.example", "alpha-crm.example", "updates.example"}
    ReadOnly IMAGE_HOSTS As String() = {"photo.example", "member-photos.example", "images.example", "media.example", "mms.example", "www.signimages.example"}
    ReadOnly DATE_CULTURES As CultureInfo() = {CultureInfo.InvariantCulture, New CultureInfo("ko-KR")}

    Dim strWww As String = ""
    Dim strFtp As String = ""
    Dim strDb As String = ""

    Sub Main()
        Dim intPort As Integer = CInt(If(Environment.GetEnvironmentVariable("DS_PORT"), "8089"))
        strWww = If(Environment.GetEnvironmentVariable("DS_WWW"), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "www"))
        strFtp = If(Environment.GetEnvironmentVariable("DS_FTP"), "/tmp/dataserver/ftp")
        strDb = If(Environment.GetEnvironmentVariable("DS_DB"), "Server=127.0.0.1;Port=3307;User ID=ds;Password=ds;Database=galnozo")
        strDb &= ";GuidFormat=None;ConvertZeroDateTime=True"

        Dim listener As New TcpListener(IPAddress.Loopback, intPort)
        listener.Start()
        Console.WriteLine("DataServer listening on 127.0.0.1:" & intPort)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim th As New Thread(Sub() sbServe(client))
            th.IsBackground = True
            th.Start()
        Loop
    End Sub

    ' One connection: requests one after another until the client closes it or asks to.
    Sub sbServe(client As TcpClient)
        Try
            Using client
                Dim ns As NetworkStream = client.GetStream()
                ns.ReadTimeout = 300000
                Do
                    Dim strLine As String = fnReadLine(ns)
                    If strLine Is Nothing Then Exit Do
                    If strLine.Length = 0 Then Continue Do
                    Dim parts As String() = strLine.Split(" "c)
                    Dim headers As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                    Do
                        Dim h As String = fnReadLine(ns)
                        If String.IsNullOrEmpty(h) Then Exit Do
                        Dim i As Integer = h.IndexOf(":"c)
                        If i > 0 Then headers(h.Substring(0, i).Trim()) = h.Substring(i + 1).Trim()
                    Loop

                    If parts(0) = "CONNECT" OrElse parts.Length < 3 Then
                        ' No TLS here: the client falls back to its http:// address.
                        sbWrite(ns, 502, "text/plain", Encoding.ASCII.GetBytes("no tunnel"), False)
                        Exit Do
                    End If
                    If headers.ContainsKey("Expect") AndAlso headers("Expect").ToLower().Contains("100-continue") Then
                        Dim cont As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 100 Continue" & vbCrLf & vbCrLf)
                        ns.Write(cont, 0, cont.Length)
                    End If
                    Dim body(0 - 1) As Byte
                    ' Only a Content-Length body is read. A chunked request body is left unread on
                    ' the stream and parsed as the next request line, unlike an HTTP/1.1 server,
                    ' which must accept chunked transfer coding.
                    If headers.ContainsKey("Content-Length") Then body = fnReadBytes(ns, CInt(headers("Content-Length")))

                    Dim target As String = parts(1)
                    If Not target.StartsWith("http", StringComparison.OrdinalIgnoreCase) Then
                        target = "http://" & If(headers.ContainsKey("Host"), headers("Host"), "localhost") & target
                    End If
                    Dim blnKeep As Boolean = parts(2) = "HTTP/1.1"
                    For Each h As String In {"Connection", "Proxy-Connection"}
                        If headers.ContainsKey(h) AndAlso headers(h).ToLower() = "close" Then blnKeep = False
                        If headers.ContainsKey(h) AndAlso headers(h).ToLower() = "keep-alive" Then blnKeep = True
                    Next

                    Dim intStatus As Integer = 200
                    Dim strType As String = "text/xml; charset=utf-8"
                    Dim answer As Byte() = fnRoute(parts(0), New Uri(target), body, intStatus, strType)
                    sbWrite(ns, intStatus, strType, answer, blnKeep)
                    If Not blnKeep Then Exit Do
                Loop
            End Using
        Catch ex As IOException
        Catch ex As Exception
            Console.WriteLine("connection error: " & ex.Message)
        End Try
    End Sub

    Function fnRoute(strMethod As String, uri As Uri, body As Byte(), ByRef intStatus As Integer, ByRef strType As String) As Byte()
        Dim strHost As String = uri.Host.ToLowerInvariant()
        Dim strPath As String = Uri.UnescapeDataString(uri.AbsolutePath)
        If DATA_HOSTS.Contains(strHost) AndAlso strPath.ToLowerInvariant() = "/service/app/v3_selectdata.aspx" Then
            Try
                Return fnDataService(Encoding.ASCII.GetString(body))
            Catch ex As Exception
                Console.WriteLine("  error: " & ex.Message)
                intStatus = 500
                strType = "text/plain; charset=utf-8"
                Return Encoding.UTF8.GetBytes(ex.Message)
            End Try
        End If

        Dim gateway As Byte() = Gateways.fnGateway(strMethod, uri, body, intStatus, strType)
        If gateway IsNot Nothing Then Return gateway

        Dim strRoot As String = Path.Combine(strWww, strHost)
        Dim strRel As String = strPath.TrimStart("/"c)
        If IMAGE_HOSTS.Contains(strHost) Then
            ' /Service/<name>/member/1/m_2.jpg is member/1/m_2.jpg in the FTP folder.
            strRoot = strFtp
            Dim seg As String() = strRel.Split({"/"c}, 3)
            strRel = If(seg.Length = 3, seg(2), "")
        End If
        Dim strFile As String = Path.GetFullPath(Path.Combine(strRoot, strRel))
        If strRel.Length > 0 AndAlso strFile.StartsWith(Path.GetFullPath(strRoot)) AndAlso File.Exists(strFile) Then
            Console.WriteLine(strMethod & " " & uri.ToString() & " 200")
            Select Case Path.GetExtension(strFile).ToLowerInvariant()
                Case ".jpg", ".jpeg" : strType = "image/jpeg"
                Case ".png" : strType = "image/png"
                Case ".xml" : strType = "text/xml; charset=utf-8"
                Case Else : strType = "application/octet-stream"
            End Select
            Return File.ReadAllBytes(strFile)
        End If
        Console.WriteLine(strMethod & " " & uri.ToString() & " 404")
        intStatus = 404
        strType = "text/plain"
        Return Encoding.ASCII.GetBytes("not found")
    End Function

    ' The data service: decrypt p, run the procedure, answer the DataSet.
    Function fnDataService(strBody As String) As Byte()
        Dim strPlain As String = fnGetDecryptAES(HttpUtility.ParseQueryString(strBody)("p"), AES_KEY)
        Dim fields As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each pair As String In strPlain.Split("&"c)
            Dim i As Integer = pair.IndexOf("="c)
            If i <= 0 Then Continue For
            Dim strName As String = pair.Substring(0, i).Trim()
            Dim strValue As String = pair.Substring(i + 1)
            ' qry and auth go out as they are; every parameter value is URL-encoded (UTF-8).
            If strName <> "qry" AndAlso strName <> "auth" Then strValue = HttpUtility.UrlDecode(strValue, Encoding.UTF8)
            fields(strName) = strValue
        Next

        Dim strProc As String = If(fields.ContainsKey("qry"), fields("qry"), "")
        Dim intResult As Integer = 0
        Dim clientTime As DateTime
        If fields.ContainsKey("time") AndAlso DateTime.TryParseExact(fields("time"), "yyyyMMddHHmm", CultureInfo.InvariantCulture, DateTimeStyles.None, clientTime) _
            AndAlso Math.Abs((Now - clientTime).TotalMinutes) > 10 Then
            intResult = -930
        End If

        Dim ds As New DataSet("DataSet")
        If intResult = 0 Then
            Dim dt As DataTable = fnRunProc(strProc, fields)
            If dt.Columns.Count > 0 Then
                dt.TableName = "item"
                ds.Tables.Add(dt)
            End If
            Console.WriteLine(strProc & " -> " & dt.Rows.Count & " row(s)")
        Else
            Console.WriteLine(strProc & " -> result_code " & intResult)
        End If
        Dim dtResult As New DataTable("result")
        dtResult.Columns.Add("result_code", GetType(Integer))
        dtResult.Rows.Add(intResult)
        ds.Tables.Add(dtResult)

        Using ms As New MemoryStream()
            ds.WriteXml(ms, XmlWriteMode.WriteSchema)
            Return ms.ToArray()
        End Using
    End Function

    ' CO_CALROFEN..CS_X and CO_NOTIFY.dbo.CS_X run in the database of that name; a bare name in galnozo.
    ' Each declared parameter p_X takes field X (absent: NULL), parsed by the parameter's type.
    Function fnRunProc(strProc As String, fields As Dictionary(Of String, String)) As DataTable
        Dim strSchema As String = "galnozo"
        Dim strName As String = strProc.Trim()
        For Each sep As String In {"..", ".dbo."}
            Dim i As Integer = strName.IndexOf(sep, StringComparison.OrdinalIgnoreCase)
            If i > 0 Then
                strSchema = strName.Substring(0, i)
                strName = strName.Substring(i + sep.Length)
                Exit For
            End If
        Next

        Dim dt As New DataTable()
        Using conn As New MySqlConnection(strDb)
            conn.Open()
            Dim cmdInfo As New MySqlCommand("SELECT COUNT(*) FROM information_schema.ROUTINES WHERE ROUTINE_TYPE = 'PROCEDURE' AND LOWER(ROUTINE_SCHEMA) = LOWER(@s) AND LOWER(ROUTINE_NAME) = LOWER(@n)", conn)
            cmdInfo.Parameters.AddWithValue("@s", strSchema)
            cmdInfo.Parameters.AddWithValue("@n", strName)
            If CInt(cmdInfo.ExecuteScalar()) = 0 Then Throw New Exception("no procedure " & strProc)

            cmdInfo.CommandText = "SELECT PARAMETER_NAME, DATA_TYPE FROM information_schema.PARAMETERS WHERE LOWER(SPECIFIC_SCHEMA) = LOWER(@s) AND LOWER(SPECIFIC_NAME) = LOWER(@n) AND ROUTINE_TYPE = 'PROCEDURE' AND ORDINAL_POSITION > 0 ORDER BY ORDINAL_POSITION"
            Dim paramInfo As New List(Of String())
            Using rd As MySqlDataReader = cmdInfo.ExecuteReader()
                While rd.Read()
                    paramInfo.Add({rd.GetString(0), rd.GetString(1)})
                End While
            End Using

            Dim cmd As New MySqlCommand("", conn)
            Dim names As New List(Of String)
            For Each info As String() In paramInfo
                Dim strField As String = If(info(0).StartsWith("p_", StringComparison.OrdinalIgnoreCase), info(0).Substring(2), info(0))
                Dim value As Object = DBNull.Value
                If fields.ContainsKey(strField) Then value = fnParseValue(fields(strField), info(1))
                names.Add("@a" & names.Count)
                cmd.Parameters.AddWithValue(names.Last(), value)
            Next
            cmd.CommandText = "CALL `" & strSchema & "`.`" & strName & "`(" & String.Join(", ", names) & ")"
            Using da As New MySqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    ' Values arrive as the client's Value.ToString(): True/False, numbers, dates in the client's culture.
    Function fnParseValue(strValue As String, strType As String) As Object
        Select Case strType.ToLowerInvariant()
            Case "tinyint", "smallint", "mediumint", "int", "bigint", "decimal", "double", "float", "bit"
                If strValue.Trim().Length = 0 Then Return DBNull.Value
                If strValue.Equals("True", StringComparison.OrdinalIgnoreCase) Then Return 1
                If strValue.Equals("False", StringComparison.OrdinalIgnoreCase) Then Return 0
                Dim d As Decimal
                If Decimal.TryParse(strValue.Replace(",", ""), NumberStyles.Any, CultureInfo.InvariantCulture, d) Then Return d
                Return strValue
            Case "datetime", "date", "timestamp"
                If strValue.Trim().Length = 0 Then Return DBNull.Value
                Dim dtm As DateTime
                If DateTime.TryParseExact(strValue.Trim(), {"yyyyMMddHHmmss", "yyyyMMdd", "yyyyMM"}, CultureInfo.InvariantCulture, DateTimeStyles.None, dtm) Then Return dtm
                For Each ci As CultureInfo In DATE_CULTURES
                    If DateTime.TryParse(strValue, ci, DateTimeStyles.None, dtm) Then Return dtm
                Next
                Return strValue
            Case Else
                Return strValue
        End Select
    End Function

    ' The inverse of frmAutoUpdater.fnGetEncryptAES: Rijndael 128 CBC PKCS7, key = IV = the key string's
    ' first 16 UTF-8 bytes (zero-padded), Base64 text.
    Function fnGetDecryptAES(strText As String, strKey As String) As String
        Dim rijndael As New RijndaelManaged()
        rijndael.Mode = CipherMode.CBC
        rijndael.Padding = PaddingMode.PKCS7
        rijndael.KeySize = 128
        rijndael.BlockSize = 128
        Dim key(15) As Byte
        Dim passwordBytes As Byte() = Encoding.UTF8.GetBytes(strKey)
        Array.Copy(passwordBytes, key, Math.Min(passwordBytes.Length, key.Length))
        rijndael.Key = key
        rijndael.IV = key
        Dim data As Byte() = Convert.FromBase64String(strText)
        Return Encoding.UTF8.GetString(rijndael.CreateDecryptor().TransformFinalBlock(data, 0, data.Length))
    End Function

    Sub sbWrite(ns As NetworkStream, intStatus As Integer, strType As String, body As Byte(), blnKeep As Boolean)
        Dim strReason As String = If(intStatus = 200, "OK", If(intStatus = 404, "Not Found", If(intStatus = 502, "Bad Gateway", "Error")))
        Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 " & intStatus & " " & strReason & vbCrLf &
                                                     "Content-Type: " & strType & vbCrLf &
                                                     "Content-Length: " & body.Length & vbCrLf &
                                                     "Connection: " & If(blnKeep, "keep-alive", "close") & vbCrLf & vbCrLf)
        ns.Write(head, 0, head.Length)
        ns.Write(body, 0, body.Length)
        ns.Flush()
    End Sub

    Function fnReadLine(ns As NetworkStream) As String
        Dim buf As New List(Of Byte)
        Do
            Dim b As Integer = ns.ReadByte()
            If b < 0 Then Return If(buf.Count = 0, Nothing, Encoding.ASCII.GetString(buf.ToArray()))
            If b = 10 Then Exit Do
            If b <> 13 Then buf.Add(CByte(b))
        Loop
        Return Encoding.ASCII.GetString(buf.ToArray())
    End Function

    Function fnReadBytes(ns As NetworkStream, intCount As Integer) As Byte()
        Dim data(intCount - 1) As Byte
        Dim intRead As Integer = 0
        While intRead < intCount
            Dim n As Integer = ns.Read(data, intRead, intCount - intRead)
            If n <= 0 Then Exit While
            intRead += n
        End While
        Return data
    End Function
End Module
