' Builds two shared SQL Server connection strings from a settings procedure and runs stored
' procedures on them, returning a DataTable or a single value. initServerInfo reads the settings
' rows through RcDbReq, decrypts login, password and server address, and fills
' ConnectionStringCsid for ServerKey 1 or ConnectionStringMsg for ServerKey 2. The Csid and Msg
' helpers load these on first use. While their string is still empty they call initServerInfo and
' answer that one call through RcDbReq; later calls open their own connection. Failures go to
' RcReport.fnErrorReportMyself with the procedure and parameter text, and the helper returns an
' empty table or Nothing rather than throwing.
Imports System.Data.SqlClient
Public Class RcDbConn

    ''''''''''''''''''''''''''''''''''''''''''''''''''
    'db Server 접속 정보.
    ''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Shared Property ConnectionStringCsid As String = ""
    ''' <summary>
    ''' Both strings are shared across the process and stay empty until initServerInfo finds a row
    ''' with ServerKey 1 for Csid or 2 for Msg.
    ''' </summary>
    Public Shared Property ConnectionStringMsg As String = ""

    ''' <summary>
    ''' Each row's id, password and address are decrypted with one fixed key, while ConnDb is used
    ''' as stored; other ServerKey values are ignored, and a later row with the same key overwrites
    ''' an earlier one.
    ''' </summary>
    Public Shared Sub initServerInfo()
        Dim dtList As DataTable
        Dim strCk As String
        ' Any exception ends the work silently: strings set before it keep their values, and a
        ' string left empty makes the next Csid or Msg call try again.
        Try
            dtList = RcDbReq.fnGetServerReqSelect("CO_CALROFEN..CS_SERVER_SELECT")
            Dim strId, strPwd, strServer As String
            strCk = "csid"
            strId = ""
            strPwd = ""
            strServer = ""
            If dtList.Rows.Count > 0 Then
                For Each dr As DataRow In dtList.Rows
                    strId = RcUserLib.fnGetDecryptAES(dr("ConnId"), strCk)
                    strPwd = RcUserLib.fnGetDecryptAES(dr("ConnPwd"), strCk)
                    strServer = RcUserLib.fnGetDecryptAES(dr("ServerAddr"), strCk)
                    Select Case CInt(dr("ServerKey"))
                        Case 1
                            ' With id u, password p, ConnDb D and address S this gives "User ID=u;
                            ' Password=p; Initial Catalog=D; Data Source=S".
                            ConnectionStringCsid = String.Format("User ID={0}; Password={1}; Initial Catalog={2}; Data Source={3}", strId, strPwd, dr("ConnDb"), strServer)
                        Case 2
                            ConnectionStringMsg = String.Format("User ID={0}; Password={1}; Initial Catalog={2}; Data Source={3}", strId, strPwd, dr("ConnDb"), strServer)
                    End Select
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''
    '기본 프로시져 실행 => 기본DB
    ''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Shared Function fnGetExecProcSelect(ByVal strConnString As String,
                                               ByVal strProc As String,
                                               ByVal ParamArray pa() As SqlParameter) As DataTable
        ' An empty argument falls back to ConnectionStringCsid as it stands; this method never
        ' calls initServerInfo, so before loading the open fails and an empty table returns.
        If strConnString.Length = 0 Then strConnString = ConnectionStringCsid
        Dim cn As New SqlConnection(strConnString)
        Dim dt As New DataTable

        Try
            cn.Open()
            ' Runs on the already-open connection before the adapter uses it, so the session
            ' setting holds when the procedure executes; Fill leaves an open connection open.
            Dim cmOption As New SqlCommand("SET ARITHABORT ON", cn)
            cmOption.ExecuteNonQuery()
            Dim da As New SqlDataAdapter(strProc, cn)
            da.SelectCommand.CommandTimeout = 300 '5분
            da.SelectCommand.CommandType = CommandType.StoredProcedure
            ' The parameters join this command's collection and stay there, and a SqlParameter
            ' already in another collection cannot be added, so each call needs new parameter
            ' objects.
            da.SelectCommand.Parameters.AddRange(pa)
            dt.Clear()
            da.Fill(dt)
        Catch exSql As Exception
            ' The error is reported, not rethrown, and the caller gets the table as it stands,
            ' empty if Fill never ran.
            Call RcReport.fnErrorReportMyself("DbConn:fnGetExecProcSelect", exSql, strProc & " " & fnGetParamText(pa))
        Finally
            cn.Close()
        End Try
        Return dt
    End Function

    Public Shared Function fnGetExecProcScalar(ByVal strConnString As String,
                                               ByVal strProc As String,
                                               ByVal ParamArray pa() As SqlParameter) As Object
        If strConnString.Length = 0 Then strConnString = ConnectionStringCsid
        Dim cn As New SqlConnection(strConnString)
        Dim value As Object = Nothing
        Dim cm As SqlCommand = cn.CreateCommand()

        Try
            cm.CommandType = CommandType.StoredProcedure
            cm.CommandText = strProc
            cm.Parameters.AddRange(pa)
            cn.Open()
            ' ExecuteScalar gives the first column of the first row, or Nothing when there are no
            ' rows; on error value stays Nothing. This path sends no ARITHABORT setting.
            value = cm.ExecuteScalar()
        Catch exSql As Exception
            RcReport.fnErrorReportMyself("DbConn:fnGetExecProcScalar", exSql, strProc & " " & fnGetParamText(pa))
        Finally
            cn.Close()
        End Try
        Return value
    End Function


    ''''''''''''''''''''''''''''''''''''''''''''''''''
    '기본 프로시져 실행 => CSID DB 우선, Server 조회 Proc 는 CSID Default SERVER에서 실행
    ''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Shared Function fnGetExecProcSelectCsid(ByVal strProc As String,
                                                   ByVal ParamArray pa() As SqlParameter) As DataTable
        ' While the string is empty, initServerInfo loads it and only this call is answered
        ' through RcDbReq; later calls open ConnectionStringCsid directly, and if loading keeps
        ' failing every call repeats this branch.
        If ConnectionStringCsid.Length = 0 Then
            Call initServerInfo()
            Return RcDbReq.fnGetServerReqSelect(strProc, pa)
        Else
            Dim dt As New DataTable
            Dim cn As New SqlConnection(ConnectionStringCsid)
            Try
                cn.Open()
                Dim cmOption As New SqlCommand("SET ARITHABORT ON", cn)
                cmOption.ExecuteNonQuery()
                Dim da As New SqlDataAdapter(strProc, cn)
                da.SelectCommand.CommandTimeout = 300 '5분
                da.SelectCommand.CommandType = CommandType.StoredProcedure
                da.SelectCommand.Parameters.AddRange(pa)
                dt.Clear()
                da.Fill(dt)
            Catch exSql As Exception
                Call RcReport.fnErrorReportMyself("DbConn:fnGetExecProcSelectCsid", exSql, strProc & " " & fnGetParamText(pa))
            Finally
                cn.Close()
            End Try
            Return dt
        End If
    End Function

    Public Shared Function fnGetExecProcScalarCsid(ByVal strProc As String,
                                                   ByVal ParamArray pa() As SqlParameter) As Object
        ' Until the settings load, the value is the first cell RcDbReq.fnGetServerReqScalar reads,
        ' the same as ExecuteScalar gives.
        If ConnectionStringCsid.Length = 0 Then
            Call initServerInfo()
            Return RcDbReq.fnGetServerReqScalar(strProc, pa)
        Else
            Dim value As Object = Nothing
            Dim cn As New SqlConnection(ConnectionStringCsid)
            Dim cm As SqlCommand = cn.CreateCommand()
            Try
                cm.CommandType = CommandType.StoredProcedure
                cm.CommandText = strProc
                cm.Parameters.AddRange(pa)
                cn.Open()
                value = cm.ExecuteScalar()
            Catch exSql As Exception
                RcReport.fnErrorReportMyself("DbConn:fnGetExecProcScalarCsid", exSql, strProc & " " & fnGetParamText(pa))
            Finally
                cn.Close()
            End Try
            Return value
        End If
    End Function

    Public Shared Function fnGetExecProcSelect17(ByVal strProc As String,
                                                 ByVal ParamArray pa() As SqlParameter) As DataTable
        ' Passes straight through to the Msg helper, so it runs on the ServerKey 2 connection.
        Return fnGetExecProcSelectMsg(strProc, pa)
    End Function

    Public Shared Function fnGetExecProcSelectMsg(ByVal strProc As String,
                                                  ByVal ParamArray pa() As SqlParameter) As DataTable
        ' Loads lazily like the Csid helper but keys on ConnectionStringMsg, so an empty Msg
        ' string triggers initServerInfo even when the Csid string is set.
        If ConnectionStringMsg.Length = 0 Then
            Call initServerInfo()
            Return RcDbReq.fnGetServerReqSelect(strProc, pa)
        Else
            Dim dt As New DataTable
            Dim cn As New SqlConnection(ConnectionStringMsg)
            Try
                cn.Open()
                Dim cmOption As New SqlCommand("SET ARITHABORT ON", cn)
                cmOption.ExecuteNonQuery()
                Dim da As New SqlDataAdapter(strProc, cn)
                da.SelectCommand.CommandTimeout = 300 '5분
                da.SelectCommand.CommandType = CommandType.StoredProcedure
                da.SelectCommand.Parameters.AddRange(pa)
                dt.Clear()
                da.Fill(dt)
            Catch exSql As Exception
                Call RcReport.fnErrorReportMyself("DbConn:fnGetExecProcSelectMsg", exSql, strProc & " " & fnGetParamText(pa))
            Finally
                cn.Close()
            End Try
            Return dt
        End If
    End Function

    Public Shared Function fnGetExecProcScalarMsg(ByVal strProc As String,
                                                   ByVal ParamArray pa() As SqlParameter) As Object
        ' Mirrors fnGetExecProcScalarCsid on the ServerKey 2 connection.
        If ConnectionStringMsg.Length = 0 Then
            Call initServerInfo()
            Return RcDbReq.fnGetServerReqScalar(strProc, pa)
        Else
            Dim value As Object = Nothing
            Dim cn As New SqlConnection(ConnectionStringMsg)
            Dim cm As SqlCommand = cn.CreateCommand()
            Try
                cm.CommandType = CommandType.StoredProcedure
                cm.CommandText = strProc
                cm.Parameters.AddRange(pa)
                cn.Open()
                value = cm.ExecuteScalar()
            Catch exSql As Exception

                RcReport.fnErrorReportMyself("DbConn:fnGetExecProcScalarMsg", exSql, strProc & " " & fnGetParamText(pa))
            Finally
                cn.Close()
            End Try
            Return value
        End If
    End Function

    ' The Zensatec procedures run on the CO_CALROFEN server (ServerKey 1), the Csid one.
    Public Shared Function fnGetExecProcSelectZensatec(ByVal strProc As String,
                                                       ByVal ParamArray pa() As SqlParameter) As DataTable
        Return fnGetExecProcSelectCsid(strProc, pa)
    End Function

    Public Shared Function fnGetExecProcScalarZensatec(ByVal strProc As String,
                                                       ByVal ParamArray pa() As SqlParameter) As Object
        Return fnGetExecProcScalarCsid(strProc, pa)
    End Function

    Private Shared Function fnGetParamText(ByVal ParamArray pa() As SqlParameter) As String
        Dim strRes As String = ""
        Try
            For Each param As SqlParameter In pa
                If Not param.Value Is Nothing Then
                    strRes &= param.ParameterName.ToString & "='" & param.Value.ToString & "', "
                Else
                    strRes &= param.ParameterName.ToString & "=null, "
                End If
            Next
            ' Trim drops the last space and TrimEnd the last comma; an empty pa gives an empty
            ' string.
            strRes = strRes.Trim.TrimEnd(CChar(","))
        Catch ex As Exception

        End Try
        Return strRes
    End Function
End Class
