Imports System.IO
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.VisualBasic.FileIO.FileSystem

''' <summary>
''' Shared update entry points: the updater is swapped in from the Update folder, a traffic check
''' runs, then the project's entry in the update list is found and its ServerConfig and UpdateList
''' tables decide between returning a server string and launching an updater.
''' </summary>
Public Class RcAutoUpdate
    ''' <summary>
    ''' Prefix for the function name in every error report this class sends.
    ''' </summary>
    Private Const strFuncName As String = "RcAutoUpdate"
    ''' <summary>
    ''' Default update list, read when the beta flag is off; the beta list below is read instead
    ''' when it is on.
    ''' </summary>
    Private Shared strUpdateSchedule As String = "http://update.example/Service/UpdateList/ProgramList.xml"
    Private Shared strUpdateScheduleBeta As String = "http://update.example/Service/UpdateList/ProgramListBeta.xml"

    ''' <summary>
    ''' Non-beta check with no download page to open on failure.
    ''' </summary>
    Public Shared Function fnAutoUpdateCheck(strProjectCode As String, strExecFileName As String, blnUpdateCheckTF As Boolean) As String
        Return fnAutoUpdateCheck(strProjectCode, strExecFileName, blnUpdateCheckTF, False, "")
    End Function

    Public Shared Function fnAutoUpdateCheck(strProjectCode As String, strExecFileName As String, blnUpdateCheckTF As Boolean, blnBetaTF As Boolean) As String
        Return fnAutoUpdateCheck(strProjectCode, strExecFileName, blnUpdateCheckTF, blnBetaTF, "")
    End Function

    ''' <summary>
    ''' Returns the server string when the result stays 0, for example SetIp "dbhost" and SetPort
    ''' "1433" give "dbhost,1433". Otherwise it returns a code as text: 1 means an updater was
    ''' started, -1 server maintenance, -2 the update list or project lookup failed, -3 no updater
    ''' was found or it failed to start, and -4 the traffic check failed. Callers, like the beta
    ''' fallback below, tell the two apart with IsNumeric.
    ''' </summary>
    Public Shared Function fnAutoUpdateCheck(strProjectCode As String, strExecFileName As String, blnUpdateCheckTF As Boolean, blnBetaTF As Boolean, strDownUrl As String) As String
        Dim intResult As Integer = 0
        Dim intProjectKey As Integer = 0
        Dim strProjectTitle As String = ""
        Dim strServer As String = ""
        Dim strPort As String = ""
        Dim intServerStatus As Integer = 1
        Dim strXmlAddress As String = ""
        Dim blnApplyUpdate As Boolean = False
        Dim blnUpdateResult As Boolean = True
        Dim blnProjectCheck As Boolean = False

        Dim dsUpdate As New DataSet("ObjectList")

        Try
            Dim iResult As Integer = 0
            Dim strJaldaNor As String = ""

            ' A newer updater staged in the Update subfolder replaces the one in the program
            ' folder. JaldaNor is preferred when both exist.
            If File.Exists(Application.StartupPath & "\Update\JaldaNor.exe") Then
                strJaldaNor = "JaldaNor"
            ElseIf File.Exists(Application.StartupPath & "\Update\RiverUpdater.exe") Then
                strJaldaNor = "RiverUpdater"
            End If

            If strJaldaNor.Length > 0 Then
                Dim oProcess As Process() = Process.GetProcessesByName(strJaldaNor)

                ' The running updater is killed so its exe can be replaced. The code waits up to 5
                ' seconds, then polls at most 5 more times at 500 ms intervals.
                If oProcess.Length > 0 Then
                    oProcess(0).Kill()
                    oProcess(0).WaitForExit(5000)

                    While (oProcess(0).HasExited = False) And (iResult < 5)
                        System.Threading.Thread.Sleep(500)

                        iResult = iResult + 1
                    End While
                End If

                Dim fiUpdater As New FileInfo(Application.StartupPath & "\Update\" & strJaldaNor & ".exe")

                ' An empty staged file is not moved. The old exe is deleted first because
                ' File.Move fails when the target exists.
                If fiUpdater.Length > 0 Then
                    File.Delete(Application.StartupPath & "\" & strJaldaNor & ".exe")
                    File.Move(Application.StartupPath & "\Update\" & strJaldaNor & ".exe", Application.StartupPath & "\" & strJaldaNor & ".exe")
                End If
            End If
        Catch ex As Exception
            ' A failure here is only reported; the check goes on.
            RcReport.fnErrorReportMyself(strFuncName & ":fnAutoUpdateCheck", ex, "업데이트 프로그램 업데이트")
        End Try

        Try
            Dim dsTr As New DataSet
            ' Any value other than "OK", or any read failure, sets -4, which skips the list
            ' reading and the launch and returns "-4".
            dsTr.ReadXml("http://status.example/traffic_check.xml")

            If dsTr.Tables("TrafficCheck").Rows(0)("value").ToString <> "OK" Then
                intResult = -4
            End If

        Catch ex As Exception
            intResult = -4
        End Try

        Try
            If intResult = 0 Then
                ' Reset drops both tables and schema, so the project XML read later does not merge
                ' into the schedule list's tables.
                dsUpdate.Reset()

                If blnBetaTF Then
                    dsUpdate.ReadXml(strUpdateScheduleBeta)
                Else
                    dsUpdate.ReadXml(strUpdateSchedule)
                End If

                ' Project codes are matched case-insensitively, and the first matching row wins.
                For Each oRow As DataRow In dsUpdate.Tables("Project").Rows
                    If oRow("ProjectCode").ToString.ToUpper = strProjectCode.ToUpper Then
                        intProjectKey = CInt(oRow("ProjectKey"))
                        strProjectTitle = oRow("ProjectTitle").ToString
                        strXmlAddress = oRow("XmlAddress").ToString

                        blnProjectCheck = True
                        Exit For
                    End If
                Next

                ' The throw lands in the outer Catch, which turns it into -2.
                If blnProjectCheck = False Then Throw New Exception("업데이트 정책에 포함되지않은 프로그램입니다.")

                dsUpdate.Reset()
                dsUpdate.ReadXml(strXmlAddress)

                ' A ServerStatus of 0 means maintenance. The user is warned, the download page
                ' opens if one was given, and the result becomes -1.
                intServerStatus = CInt(dsUpdate.Tables("ServerConfig").Rows(0)("ServerStatus"))

                If intServerStatus = 0 Then
                    MsgBox("지금은 서버 점검중으로 " & strProjectTitle & " 서비스 이용할 수 없습니다." & vbCrLf & _
                               "보다 자세한 사항은 홈페이지를 참고하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)

                    If strDownUrl.Length > 0 Then RcUserLib.fnShowWebPage(strDownUrl)

                    intResult = -1
                End If

                If intResult = 0 Then
                    strServer = dsUpdate.Tables("ServerConfig").Rows(0)("SetIp").ToString
                    strPort = dsUpdate.Tables("ServerConfig").Rows(0)("SetPort").ToString

                    If strPort.Length > 0 Then
                        strServer = strServer & "," & strPort
                    End If
                End If

                ' File comparison runs only when the caller asked for it and nothing has failed so
                ' far.
                If blnUpdateCheckTF = True And intResult = 0 Then
                    'Update 적용 루틴 체크
                    Dim strObjectName As String = ""
                    Dim strObjectType As String = ""
                    Dim strObjectSize As String = ""
                    Dim strLocation As String = ""
                    Dim strVersion As String = ""
                    Dim strMakeDate As String = ""
                    Dim intLimit As Integer = 1
                    Dim strCurrentFileVersion As String = ""
                    Dim dtFileCreateDate As DateTime = Now

                    Try
                        ' The limit starts at 1. So a database failure or an empty result still
                        ' allows updating, and only a LimiteCount of 0 or less disables it.
                        Dim dt As DataTable = RcDbReq.fnGetServerReqSelect("CO_CALROFEN..CS_PROJECT_SELECT_FOR_UpdateCount", _
                                                                   New SqlParameter() {New SqlParameter("@ProjectCode", strProjectCode)})

                        If dt.Rows.Count > 0 Then
                            intLimit = CInt(dt.Rows(0)("LimiteCount"))
                        End If
                    Catch ex As Exception
                        RcReport.fnErrorReportMyself(strFuncName & ":fnAutoUpdateCheck", ex, "한도확인")
                    End Try

                    Try
                        If intLimit > 0 Then
                            ' Each enabled row is checked in its own Try, so a bad row is reported
                            ' and skipped. A missing file ends the scan at once; a newer version
                            ' or date only sets the flag, and scanning continues.
                            For Each oRow As DataRow In dsUpdate.Tables("UpdateList").Rows
                                Try
                                    If CBool(oRow("EnableTF")) = True Then
                                        strObjectName = oRow("ObjectName").ToString
                                        strObjectType = oRow("ObjectType").ToString
                                        strObjectSize = oRow("ObjectSize").ToString
                                        strLocation = oRow("Location").ToString
                                        strVersion = oRow("Version").ToString
                                        strMakeDate = oRow("MakeDate").ToString

                                        ' Rows of type "F" name folders to create. All other types
                                        ' are files compared against the local copy.
                                        If strObjectType <> "F" Then
                                            Dim fiNewFile As New FileInfo(Application.StartupPath & "\" & strLocation & "\" & strObjectName)
                                            If fiNewFile.Exists = False Then
                                                blnApplyUpdate = True
                                                Exit For
                                            Else
                                                strCurrentFileVersion = FileVersionInfo.GetVersionInfo(fiNewFile.FullName).FileVersion

                                                ' A file without a version resource is treated as
                                                ' version "1.0".
                                                If strCurrentFileVersion Is Nothing Then strCurrentFileVersion = "1.0"

                                                dtFileCreateDate = fiNewFile.LastWriteTime

                                                ' exe and dll files are compared by version. Other
                                                ' types fall through to a comparison of MakeDate
                                                ' against the file's last write time.
                                                If fnIsNewerVersion(strVersion, strCurrentFileVersion) And (strObjectType.ToLower = "exe" Or strObjectType.ToLower = "dll") Then
                                                    blnApplyUpdate = True
                                                Else
                                                    If IsDate(strMakeDate) = False Then
                                                        ' The AM/PM markers are removed only when the text
                                                        ' does not parse, so that CDate can read it. If
                                                        ' CDate still fails, the row's Catch skips it.
                                                        strMakeDate = strMakeDate.Replace("오후", "").Replace("오전", "").Replace("AM", "").Replace("PM", "")
                                                    End If
                                                    If CDate(strMakeDate) > dtFileCreateDate And strObjectType.ToLower <> "exe" And strObjectType.ToLower <> "dll" Then
                                                        blnApplyUpdate = True
                                                    End If
                                                End If
                                            End If
                                        Else
                                            ' The folder named by the downloaded list must stay inside the program folder.
                                            If Not Path.GetFullPath(Application.StartupPath & "\" & strLocation & "\" & strObjectName).StartsWith(Path.GetFullPath(Application.StartupPath & "\"), StringComparison.OrdinalIgnoreCase) Then
                                                ' The full path must start with the program folder's
                                                ' full path, ignoring case. A "..\" in Location or
                                                ' ObjectName that escapes the folder throws, and
                                                ' that row is skipped.
                                                Throw New IOException("Invalid update path: " & strLocation & "\" & strObjectName)
                                            End If
                                            If Directory.Exists(Application.StartupPath & "\" & strLocation & "\" & strObjectName) = False Then
                                                Directory.CreateDirectory(Application.StartupPath & "\" & strLocation & "\" & strObjectName)
                                            End If
                                        End If
                                    End If
                                Catch ex As Exception
                                    RcReport.fnErrorReportMyself(strFuncName & ":fnAutoUpdateCheck", ex, "업데이트 항목 확인")
                                End Try
                            Next
                        End If
                    Catch ex As Exception
                        RcReport.fnErrorReportMyself(strFuncName & ":fnAutoUpdateCheck", ex, "업데이트 목록 확인")
                    End Try
                End If
            End If
        Catch ex As Exception
            ' Any unhandled failure in the lookup above, including the ServerConfig read, becomes
            ' -2.
            intResult = -2
        End Try

        Try
            If blnApplyUpdate = True And intResult = 0 Then
                ' An empty exe name defaults to the project code. Either way ".exe" is appended
                ' before it is passed to the updater.
                If strExecFileName.Length = 0 Then
                    strExecFileName = strProjectCode & ".exe"
                Else
                    strExecFileName = strExecFileName & ".exe"
                End If

                ' The updater receives the project code, the exe name and -A, plus -BETA in beta
                ' mode. A result of 1 tells the caller the updater has started.
                If File.Exists(Application.StartupPath & "\JaldaNor.exe") Then
                    intResult = 1

                    If blnBetaTF Then
                        Diagnostics.Process.Start(Path.Combine(Application.StartupPath, "JaldaNor.exe"), strProjectCode & " " & strExecFileName & " -A -BETA")
                    Else
                        Diagnostics.Process.Start(Path.Combine(Application.StartupPath, "JaldaNor.exe"), strProjectCode & " " & strExecFileName & " -A")
                    End If
                ElseIf File.Exists(Application.StartupPath & "\RiverUpdater.exe") Then
                    intResult = 1

                    If blnBetaTF Then
                        Diagnostics.Process.Start(Application.StartupPath & "\RiverUpdater.exe", strProjectCode & " " & strExecFileName & " -A -BETA")
                    Else
                        Diagnostics.Process.Start(Application.StartupPath & "\RiverUpdater.exe", strProjectCode & " " & strExecFileName & " -A")
                    End If
                Else
                    ' With no updater in the program folder, the user is told to reinstall and the
                    ' result is -3.
                    intResult = -3

                    MsgBox("자동 업데이트를 실행할 수 없습니다." & vbCrLf & _
                           "최신 버전을 다운로드 받아 새로 설치하시기 바랍니다.", MsgBoxStyle.Information)

                    If strDownUrl.Length > 0 Then RcUserLib.fnShowWebPage(strDownUrl)
                End If
            ElseIf blnBetaTF Then
                Dim strResult As String = fnAutoUpdateCheck(strProjectCode, strExecFileName, blnUpdateCheckTF, False)

                If IsNumeric(strResult) Then
                    intResult = CInt(strResult)
                Else
                    strServer = strResult
                End If
            End If
        Catch ex As Exception
            ' A launch failure is reported and returns -3.
            intResult = -3
            RcReport.fnErrorReportMyself(strFuncName & ":fnAutoUpdateCheck", ex, "업데이터 실행")
        End Try

        If intResult = 0 Then
            Return strServer
        Else
            Return CStr(intResult)
        End If
    End Function

    ''' <summary>
    ''' Both strings are compared as Version values when both parse, so "1.10.0" is newer than
    ''' "1.9.0". Otherwise a plain string comparison decides, so "1.0a" is newer than "1.0".
    ''' </summary>
    Private Shared Function fnIsNewerVersion(strNew As String, strCur As String) As Boolean
        Dim vNew As Version = Nothing
        Dim vCur As Version = Nothing
        If Version.TryParse(strNew, vNew) AndAlso Version.TryParse(strCur, vCur) Then
            Return vNew > vCur
        End If
        Return strNew > strCur
    End Function
End Class
