' Logs an error to a database through a stored procedure and can show its details first.
' fnErrorReportMyself is the shortcut this library uses. fnErrorReport drops messages matching
' known network, timeout or GDI+ errors and shows a notice for a missing printer. Any other error
' is logged over a direct connection, or through the data service call when no connection string
' is set.
Imports System.Windows.Forms
Imports System.Data.SqlClient

Public Class RcReport
    ''' <summary>
    ''' Shared by all callers; True only while a report is being passed to the data service.
    ''' </summary>
    Private Shared blnReporting As Boolean = False

    ''' <summary>
    ''' Reports as non-admin with an empty user name, so nothing is shown before logging; the
    ''' program name is fixed and the version comes from the running application.
    ''' </summary>
    Friend Shared Sub fnErrorReportMyself(ByVal strSender As String, ByVal ex As Exception, ByVal strMemo As String)
        RcReport.fnErrorReport(False, "", "RiverControl", Application.ProductVersion.ToString, strSender, ex.Message, ex.StackTrace, strMemo)
    End Sub

    Public Shared Sub fnErrorReport(ByVal blnAdminTF As Boolean _
                                    , ByVal strUserName As String _
                                    , ByVal strProgram As String _
                                    , ByVal strVersion As String _
                                    , ByVal strSender As String _
                                    , ByVal strMessage As String _
                                    , ByVal strTrace As String _
                                    , ByVal strMemo As String)

        ' Only admin reports show the sender, message, trace and memo in a message box.
        If blnAdminTF Then
            MsgBox(strProgram & " " & strVersion & vbNewLine & vbNewLine _
                & "[Sender][" & strSender & "]¶" & vbNewLine & vbNewLine _
                & "[Message][" & strMessage & "]¶" & vbNewLine & vbNewLine _
                & "[Trace][" & strTrace & "]¶" & vbNewLine & vbNewLine _
                & "[Memo][" & strMemo & "]", MsgBoxStyle.Exclamation)
        End If


        ' Messages containing any of these fragments, in English or Korean, are neither logged nor
        ' shown; the check is a plain substring match.
        If Not (InStr(strMessage, "일반 네트워크 오류가 발생했습니다") > 0 _
            Or InStr(strMessage, "General network error") > 0 _
            Or InStr(strMessage, "Timeout expired") > 0 _
            Or InStr(strMessage, "작업 시간을 초과") > 0 _
            Or InStr(strMessage, "제한 시간이 만료되었습니다") > 0 _
            Or InStr(strMessage, "SQL Server에 연결을 설정") > 0 _
            Or InStr(strMessage, "The operation has timed-out") > 0 _
            Or InStr(strMessage, "provider: TCP Provider, error: 0") > 0 _
            Or InStr(strMessage, "ORA-12170: TNS:") > 0 _
            Or InStr(strMessage, "provider: TCP 공급자, error: 0") > 0 _
            Or InStr(strMessage, "A generic error occurred in GDI+") > 0 _
            Or InStr(strMessage, "GDI+에서 일반 오류가 발생했습니다") > 0) Then


            ' A missing-printer error gets a notice asking the user to install a printer instead
            ' of a log entry.
            If InStr(strMessage, "No printers") > 0 Then
                MsgBox("설치된 프린터가 없습니다. 프린터를 설치해 주세요.", MsgBoxStyle.Exclamation)
            Else
                Dim connection As New System.Data.SqlClient.SqlConnection(RcDbConn.ConnectionStringCsid)
                Dim command As SqlCommand = connection.CreateCommand
                Try
                    command.CommandType = CommandType.StoredProcedure
                    command.CommandText = "CO_CALROFEN..CS_ERRORREPORT_INSERT"
                    With command.Parameters
                        .Clear()
                        .Add("@ProgramName", SqlDbType.VarChar).Value = strProgram
                        .Add("@ComputerName", SqlDbType.VarChar).Value = ""
                        .Add("@ComputerIP", SqlDbType.VarChar).Value = RcUserLib.fnGetIpAddress
                        .Add("@UserName", SqlDbType.VarChar).Value = strUserName
                        .Add("@Sender", SqlDbType.VarChar).Value = strSender
                        .Add("@Message", SqlDbType.VarChar).Value = strMessage
                        .Add("@Trace", SqlDbType.VarChar).Value = strTrace
                        .Add("@Version", SqlDbType.VarChar).Value = strVersion
                        .Add("@Memo", SqlDbType.VarChar).Value = strMemo
                    End With
                    If RcDbConn.ConnectionStringCsid.Length = 0 Then
                        ' Without a direct login the report goes to the data service like the other calls;
                        ' a failure of that call is not reported again.
                        If Not blnReporting Then
                            blnReporting = True
                            ' The parameters are copied into an array because the data service
                            ' call takes the procedure name and a parameter array.
                            Dim pa(command.Parameters.Count - 1) As SqlParameter
                            command.Parameters.CopyTo(pa, 0)
                            RcDbReq.fnGetServerReqSelect(command.CommandText, pa)
                            blnReporting = False
                        End If
                    Else
                        connection.Open()
                        command.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    ' A logging failure is only shown to the user; this block does not report it
                    ' again.
                    MsgBox(ex.Message & vbNewLine & ex.StackTrace)
                Finally
                    ' Close runs on both paths, including when the connection was never opened.
                    connection.Close()
                End Try
            End If
        Else
            Exit Sub
        End If
    End Sub

End Class
