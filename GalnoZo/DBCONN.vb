Imports System.Data.SqlClient

''' <summary>
''' Holds one connection string per database server and runs stored procedures either directly over
''' SqlClient or, when the strings are not yet usable, through the HTTP gateway in DBREQ.
''' </summary>
Module DBCONN
    ''' <summary>
    ''' All four strings start empty and are filled only by initServerInfo; while any one is empty,
    ''' both exec functions send every call through DBREQ instead of connecting directly.
    ''' </summary>
    Public Property ConnectionStringMain As String = ""
    Public Property ConnectionStringZensatec As String = ""
    Public Property ConnectionStringMsg As String = ""
    Public Property ConnectionStringNotify As String = ""

    ''' <summary>
    ''' Server indexes that match both the ServerKey column of CS_DEF_SERVER_SELECT rows and the
    ''' intServer argument of the exec functions.
    ''' </summary>
    Public Const SV_MAIN As Integer = 0
    Public Const SV_ZENSATEC As Integer = 1
    Public Const SV_MSG As Integer = 2
    Public Const SV_NOTIFY As Integer = 3

    ' Other names the code uses for the same server indexes.
    Public Const ProcNum0 As Integer = SV_MAIN
    ''' <summary>
    ''' Each enum member aliases one of the SV_ indexes, so these values can be passed wherever a
    ''' server index is expected.
    ''' </summary>
    Public Enum DBENUM
        Admin = SV_MAIN
        Landelin = SV_ZENSATEC
    End Enum
    Public Enum DBCONN_ID
        DSN0 = SV_MAIN
    End Enum
    Public Enum Connect_Type
        MS_ENT = SV_MAIN
        MS_SMS = SV_MSG
    End Enum
    Public Enum CONNECTION_TYPE
        GalnoZo = SV_ZENSATEC
    End Enum
    ''' <summary>
    ''' Constants, not an Enum: GalnoZo is also sent as a parameter value (@ProjectKey), and the
    ''' HTTP path sends Value.ToString, which must be 31.
    ''' </summary>
    Public NotInheritable Class ProjectDiv
        Public Const CoreServer As Integer = SV_MAIN
        Public Const CalrofenService As Integer = SV_ZENSATEC
        ''' <summary>
        ''' Unlike the two members above, this value is not a server index.
        ''' </summary>
        Public Const GalnoZo As Integer = 31
    End Class

    ''' <summary>
    ''' Fetches the server table over HTTP, because no direct connection string exists yet, then
    ''' decrypts each row's login, password and address and builds the matching connection string.
    ''' Any exception is swallowed, so strings that were already set stay as they were. Rows whose
    ''' ServerKey is outside 0–3 are ignored, and a duplicate key overwrites the earlier row.
    ''' </summary>
    Public Sub initServerInfo()
        Try
            Dim dtServer As DataTable = DBREQ.fnGetServerReqSelect("CS_DEF_SERVER_SELECT")

            Dim aes_key As String = "YOUR_SERVER_AES_KEY"
            Dim conn_id As String = ""
            Dim conn_pwd As String = ""
            Dim conn_server As String = ""
            If dtServer.Rows.Count > 0 Then
                For Each drServer As DataRow In dtServer.Rows
                    conn_id = RiverControl.RcUserLib.fnGetDecryptAES(CType(drServer("ConnId"), String), aes_key)
                    conn_pwd = RiverControl.RcUserLib.fnGetDecryptAES(CType(drServer("ConnPwd"), String), aes_key)
                    conn_server = RiverControl.RcUserLib.fnGetDecryptAES(CType(drServer("ServerAddr"), String), aes_key)
                    Select Case CType(drServer("ServerKey"), Integer)
                        Case SV_MAIN : ConnectionStringMain = String.Format("User ID={0}; Password={1}; Initial Catalog={2}; Data Source={3}", conn_id, conn_pwd, drServer("ConnDb"), conn_server)
                        Case SV_ZENSATEC : ConnectionStringZensatec = String.Format("User ID={0}; Password={1}; Initial Catalog={2}; Data Source={3}", conn_id, conn_pwd, drServer("ConnDb"), conn_server)
                        Case SV_MSG : ConnectionStringMsg = String.Format("User ID={0}; Password={1}; Initial Catalog={2}; Data Source={3}", conn_id, conn_pwd, drServer("ConnDb"), conn_server)
                        Case SV_NOTIFY : ConnectionStringNotify = String.Format("User ID={0}; Password={1}; Initial Catalog={2}; Data Source={3}", conn_id, conn_pwd, drServer("ConnDb"), conn_server)
                    End Select
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' 프로시저를 실행하여 결과셋이 있는 경우 해당 Datatable을 반환한다.
    ''' </summary>
    Public Function fnGetExecProcSelect(ByVal intServer As Integer, ByVal strProc As String, ByVal ParamArray pa() As SqlParameter) As DataTable
        ' The fallback depends on all four strings, not only the requested one. After
        ' initServerInfo this call still goes over HTTP, and intServer is not forwarded to DBREQ.
        If ConnectionStringMain.Length = 0 Or ConnectionStringZensatec.Length = 0 Or ConnectionStringMsg.Length = 0 Or ConnectionStringNotify.Length = 0 Then
            initServerInfo()
            fnGetExecProcSelect = DBREQ.fnGetServerReqSelect(strProc, pa)
            Exit Function
        End If

        Dim conn As SqlConnection
        ' Any index other than 0, 1 or 2 falls to the notify server.
        Select Case intServer
            Case SV_MAIN : conn = New SqlClient.SqlConnection(ConnectionStringMain)
            Case SV_ZENSATEC : conn = New SqlClient.SqlConnection(ConnectionStringZensatec)
            Case SV_MSG : conn = New SqlClient.SqlConnection(ConnectionStringMsg)
            Case Else : conn = New SqlClient.SqlConnection(ConnectionStringNotify)
        End Select
        Dim dt As New DataTable
        Dim da As SqlDataAdapter

        Try
            conn.Open()
            ' The SET runs on the same open connection, so the setting is in effect for the
            ' procedure that follows.
            Dim cmd As New SqlCommand("SET ARITHABORT ON", conn)
            cmd.ExecuteNonQuery()

            da = New SqlDataAdapter(strProc, conn)
            ' Allows up to 300 seconds for long procedures.
            da.SelectCommand.CommandTimeout = 300
            da.SelectCommand.CommandType = CommandType.StoredProcedure
            da.SelectCommand.Parameters.AddRange(pa)
            dt.Clear()
            da.Fill(dt)
        Catch ex As Exception
            ' These are the server's messages for a login that cannot open the requested database.
            ' The connection strings are reloaded and the same call is answered through the HTTP
            ' path instead of being reported.
            If ex.Message.Contains("로그인에서 요청한 데이터베이스") And ex.Message.Contains("로그인이 실패") Then
                initServerInfo()
                fnGetExecProcSelect = DBREQ.fnGetServerReqSelect(strProc, pa)
                Exit Function
            End If

            ' Builds a readable parameter list for the error report. For example, @UserKey=5 and
            ' @Memo=Nothing give "@UserKey='5', @Memo=null, ", which trims to "@UserKey='5',
            ' @Memo=null". A DBNull value prints as ''.
            Dim qryString As String = ""
            For Each param As SqlClient.SqlParameter In pa
                If param.Value IsNot Nothing Then
                    qryString &= param.ParameterName.ToString & "='" & param.Value.ToString & "', "
                Else
                    qryString &= param.ParameterName.ToString & "=null, "
                End If
            Next
            qryString = qryString.Trim.TrimEnd(","c)
            fnErrorReport("DBCONN:fnGetExecProcSelect", ex, strProc & " " & qryString)
        Finally
            ' Runs even when the Catch block leaves through Exit Function.
            conn.Close()
        End Try

        ' After a reported error this is whatever Fill loaded before failing, usually an empty
        ' table.
        Return dt
    End Function

    ''' <summary>
    ''' 프로시저를 실행하여 결과셋이 있는 경우 첫번째 Row, 첫번째 컬럼 값을 반환한다.
    ''' </summary>
    Public Function fnGetExecProcScalar(ByVal intServer As Integer, ByVal strProc As String, ByVal ParamArray pa() As SqlParameter) As Object
        ' Uses the same rule as fnGetExecProcSelect: if any string is empty, the call is answered
        ' over HTTP, where the scalar is the first cell of the returned item table.
        If ConnectionStringMain.Length = 0 Or ConnectionStringZensatec.Length = 0 Or ConnectionStringMsg.Length = 0 Or ConnectionStringNotify.Length = 0 Then
            initServerInfo()
            fnGetExecProcScalar = DBREQ.fnGetServerReqScalar(strProc, pa)
            Exit Function
        End If

        Dim conn As SqlConnection = Nothing
        Select Case intServer
            Case SV_MAIN : conn = New SqlClient.SqlConnection(ConnectionStringMain)
            Case SV_ZENSATEC : conn = New SqlClient.SqlConnection(ConnectionStringZensatec)
            Case SV_MSG : conn = New SqlClient.SqlConnection(ConnectionStringMsg)
            Case Else : conn = New SqlClient.SqlConnection(ConnectionStringNotify)
        End Select
        Dim scalar As Object = Nothing
        ' The command is created before the Try, so it is bound to the chosen connection even when
        ' Open fails.
        Dim cmd As SqlCommand = conn.CreateCommand()

        Try
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = strProc
            cmd.Parameters.AddRange(pa)

            conn.Open()
            scalar = cmd.ExecuteScalar()
        Catch ex As Exception
            If ex.Message.Contains("로그인에서 요청한 데이터베이스") And ex.Message.Contains("로그인이 실패") Then
                initServerInfo()
                fnGetExecProcScalar = DBREQ.fnGetServerReqScalar(strProc, pa)
                Exit Function
            End If

            Dim qryString As String = ""
            For Each param As SqlClient.SqlParameter In pa
                If param.Value IsNot Nothing Then
                    qryString &= param.ParameterName.ToString & "='" & param.Value.ToString & "', "
                Else
                    qryString &= param.ParameterName.ToString & "=null, "
                End If
            Next
            qryString = qryString.Trim.TrimEnd(","c)
            fnErrorReport("DBCONN:fnGetExecProcSelect", ex, strProc & " " & qryString)
        Finally
            conn.Close()
        End Try

        ' Nothing when the procedure returns no rows or an error was reported; a null first cell
        ' comes back as DBNull.
        Return scalar
    End Function

    ''' <summary>
    ''' 메시지 서버(CO_SMS.., CO_PG..) 프로시저를 실행한다.
    ''' </summary>
    Public Function fnGetExecProcSelectMsg(ByVal strProc As String, ByVal ParamArray pa() As SqlParameter) As DataTable
        ' Fixes the server to the message database.
        Return fnGetExecProcSelect(SV_MSG, strProc, pa)
    End Function

End Module
