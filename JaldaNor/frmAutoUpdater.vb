Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic
Imports Microsoft.SqlServer
Imports System.Net
Imports System.Text
Imports System.Web
Imports System.Security.Cryptography
Imports System.Security.Permissions
Imports System.Security.AccessControl

Public Class frmAutoUpdater
#Region "드래그 이동 관련"
    ''' <summary>
    ''' ReleaseCapture and SendMessage let the borderless form be dragged: releasing the mouse
    ''' capture and then sending WM_NCLBUTTONDOWN with HTCAPTION makes Windows treat a press
    ''' anywhere on the form as a press on its title bar.
    ''' </summary>
    <DllImport("user32", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)>
    Private Shared Function ReleaseCapture() As Long
    End Function

    <DllImport("user32", EntryPoint:="SendMessageA", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)>
    Private Shared Function SendMessage(hwnd As Integer, wMsg As Integer, wParam As Integer, lParam As Integer) As Integer
    End Function

    Const HTCAPTION As Integer = 2
    Const WM_NCLBUTTONDOWN As Integer = &HA1
#End Region

#Region "변수설정"
    ''' <summary>
    ''' One DataSet is reused for every XML read, so each read is preceded by Reset; otherwise
    ''' tables from the program list and the project's update list would pile up in the same set.
    ''' </summary>
    Dim dsInfo As New DataSet("UpdateList")
    ''' <summary>
    ''' Countdown for the automatic start, decremented once per Timer tick; starting at 5, the label
    ''' shows 4, 3, 2 and 1, and the fifth tick starts the update.
    ''' </summary>
    Dim intAutoStartCount As Integer = 5
    ''' <summary>
    ''' Used with Invoke in SmartUpdateStart to run SmartUpdateUpdate on the thread that owns the
    ''' form's controls.
    ''' </summary>
    Public Delegate Sub sbUpdateInfo()
    Dim gt As System.Threading.Thread
    Private WithEvents wd As New WebDownloader
    ''' <summary>
    ''' Filled from the first UpdateConfig row of the project's update list and passed unchanged for
    ''' every file downloaded.
    ''' </summary>
    Dim DownloadPath As String = ""
    ''' <summary>
    ''' Collects the full target paths of .ocx files during the update so EndUpdateProcess can
    ''' register them after all files are in place.
    ''' </summary>
    Dim aryOcx As New ArrayList
#End Region

#Region "폼로드"
    ''' <summary>
    ''' In restore mode, executables, OCX files and a few named DLLs in the startup folder are
    ''' deleted first; when the update list is built afterwards they are then all missing, so each
    ''' one is listed for download.
    ''' </summary>
    Private Sub frmAutoUpdater_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim TF As Boolean

        Try
            Dim strApplicationPath As String = Application.StartupPath
            If RESTORE_MODE Then
                btnExit.Enabled = False
                Dim blnTargetFile As Boolean = False
                ' Directory.GetFiles returns full paths, and upper-casing them makes the extension
                ' and name checks below case-insensitive.
                For Each strTargetFile In Directory.GetFiles(strApplicationPath)
                    strTargetFile = strTargetFile.ToUpper
                    blnTargetFile = False

                    If strTargetFile.Length > 3 Then
                        ' Matches when ".EXE" occurs in the last four characters, so
                        ' "C:\APP\TOOL.EXE" qualifies and "C:\APP\TOOL.EXE.BAK" does not.
                        If InStr(Strings.Right(strTargetFile, 4), ".EXE") <> 0 Then
                            blnTargetFile = True
                        End If
                    End If
                    If strTargetFile.Length > 3 Then
                        If InStr(Strings.Right(strTargetFile, 4), ".OCX") <> 0 Then
                            blnTargetFile = True
                        End If
                    End If
                    ' The DLL names are looked for anywhere in the last 20 characters of the path,
                    ' so a path of 20 characters or fewer is never matched, and any longer file
                    ' name ending in one of these names also matches.
                    If strTargetFile.Length > 20 Then
                        If InStr(Strings.Right(strTargetFile, 20), "ACONTROL.DLL") <> 0 Then
                            blnTargetFile = True
                        End If
                    End If
                    If strTargetFile.Length > 20 Then
                        If InStr(Strings.Right(strTargetFile, 20), "CISOLIB.DLL") <> 0 Then
                            blnTargetFile = True
                        End If
                    End If
                    If strTargetFile.Length > 20 Then
                        If InStr(Strings.Right(strTargetFile, 20), "ACONTROLCRM.DLL") <> 0 Then
                            blnTargetFile = True
                        End If
                    End If
                    If strTargetFile.Length > 20 Then
                        If InStr(Strings.Right(strTargetFile, 20), "RIVERCONTROL.DLL") <> 0 Then
                            blnTargetFile = True
                        End If
                    End If

                    ' A failure deleting one file is reported inside the loop, so the remaining
                    ' files are still processed.
                    If blnTargetFile AndAlso File.Exists(strTargetFile) Then
                        Try
                            Dim s As FileAttributes = File.GetAttributes(strTargetFile)
                            ' File.Delete throws on a read-only file, so that attribute is cleared
                            ' first.
                            If (s And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                                File.SetAttributes(strTargetFile, FileAttributes.Normal)
                            End If
                            File.Delete(strTargetFile)
                        Catch ex As Exception
                            fnErrorReport(Me.Text, ex)
                        End Try
                    End If
                Next
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try

        ' TF keeps the result of the last list that was loaded; a beta list is tried first, and
        ' the regular list is loaded only when the beta list adds no rows.
        TF = False
        Try
            If PROJECT_CODE.Length = 0 Then
                lblMent.Text = "업데이트를 시작할 수 없습니다. 프로그램을 재설치하여 주세요."
                btnUpdaterStart.Enabled = False
                btnExit.Text = "업데이트 종료"
            Else
                ' Even when the beta list loads successfully but adds no rows, the check below
                ' loads the regular list and its labels replace the beta ones.
                If BETA_MODE Then
                    TF = fnInitUpdateList(True)
                    txtDesc.Text = PROJECT_NAME & " 서비스를 최신 상태로 업그레이드합니다." & vbCrLf & "베타 업데이트를 통하여 새로운 기능은 먼저 만나보세요."
                    txtUpdateFileList.Text = "베타 업데이트 대상 파일"
                    txtUpdateStatus.Text = "베타 업데이트 진행 사항"
                    txtUpdateBetaTF.Text = "베타"
                    txtUpdateBetaTF.BackColor = Color.DodgerBlue
                End If

                If lvUpdateFiles.Items.Count = 0 Then
                    TF = fnInitUpdateList(False)
                    txtDesc.Text = PROJECT_NAME & " 서비스를 최신 상태로 업그레이드합니다." & vbCrLf & "원활한 프로그램 이용을 위해 항상 최신 버전으로 유지하여 주세요."
                    txtUpdateFileList.Text = "정식 업데이트 대상 파일"
                    txtUpdateStatus.Text = "정식 업데이트 진행 사항"
                    txtUpdateBetaTF.Text = "정식"
                    txtUpdateBetaTF.BackColor = Color.MediumSeaGreen
                End If

                ' Only a successful list load starts the countdown timer; on failure the start
                ' button stays disabled and the user can only exit.
                If TF Then
                    lblMent.Text = "업데이트 목록을 초기화하였습니다."
                    Timer.Start()
                Else
                    lblMent.Text = "업데이트 목록 초기화에 실패하였습니다."
                    btnUpdaterStart.Enabled = False
                End If
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub
#End Region

#Region "드래그 이동 관련"
    Private Sub frmAutoUpdater_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        If e.Button = MouseButtons.Left Then
            ReleaseCapture()
            Call SendMessage(Me.Handle.ToInt32, WM_NCLBUTTONDOWN, HTCAPTION, 0)
        End If
    End Sub
#End Region

#Region "업데이트할 목록 생성"
    ''' <summary>
    ''' With DtdProcessing.Prohibit, the XmlReader throws if a downloaded document contains a DTD,
    ''' so no DTD or entity definitions from the server are processed.
    ''' </summary>
    Private Function fnGetSafeXmlSettings() As System.Xml.XmlReaderSettings
        Dim settings As New System.Xml.XmlReaderSettings()
        settings.DtdProcessing = System.Xml.DtdProcessing.Prohibit
        Return settings
    End Function

    ''' <summary>
    ''' Works in two stages: the program list maps PROJECT_CODE to a project title and the address
    ''' of that project's own XML list, and that second list supplies the download path and the file
    ''' entries passed to InitFolder or InitFile. Returns False when no project matched or when any
    ''' read or entry throws.
    ''' </summary>
    Private Function fnInitUpdateList(blnBetaTF As Boolean) As Boolean
        fnInitUpdateList = False
        Dim strObjectName As String = ""
        Dim strObjectType As String = ""
        Dim strObjectSize As String = ""
        Dim strObjectLocation As String = ""
        Dim strObjectVersion As String = ""
        Dim strObjectDate As String = ""

        Try
            If blnBetaTF Then
                dsInfo.Reset()
                dsInfo.ReadXml(System.Xml.XmlReader.Create("http://www.updates.example/Service/UpdateList/BrinetecProgramListBeta.xml", fnGetSafeXmlSettings()))
            Else
                dsInfo.Reset()
                dsInfo.ReadXml(System.Xml.XmlReader.Create("http://www.updates.example/Service/UpdateList/BrinetecProgramList.xml", fnGetSafeXmlSettings()))
            End If

            ' Project codes are compared case-insensitively; if several rows match, the last one's
            ' title and address are kept.
            For Each drProject As DataRow In dsInfo.Tables("Project").Rows
                If drProject("ProgramCode").ToString.ToUpper = PROJECT_CODE.ToUpper Then
                    PROJECT_NAME = drProject("ProjectTitle").ToString
                    PROJECT_XML_ADDRESS = drProject("XmlAddress").ToString
                End If
            Next

            ' A non-empty PROJECT_NAME is treated as the sign that a project row was matched.
            If PROJECT_NAME.Length > 0 Then
                dsInfo.Reset()
                dsInfo.ReadXml(System.Xml.XmlReader.Create(PROJECT_XML_ADDRESS, fnGetSafeXmlSettings()))
                ' Rows(0) throws when the UpdateConfig table is empty; the catch below then makes
                ' the whole load return False.
                DownloadPath = dsInfo.Tables("UpdateConfig").Rows(0)("DownloadPath").ToString
                For Each drUpdateData As DataRow In dsInfo.Tables("UpdateList").Rows
                    ' CBool accepts text such as "True" or "False"; any other value throws and
                    ' stops the whole list, not just this entry.
                    If CBool(drUpdateData("EnableTF")) Then
                        strObjectName = drUpdateData("ObjectName").ToString
                        strObjectType = drUpdateData("ObjectType").ToString
                        strObjectSize = drUpdateData("ObjectSize").ToString
                        strObjectLocation = drUpdateData("Location").ToString
                        strObjectVersion = drUpdateData("Version").ToString
                        strObjectDate = drUpdateData("MakeDate").ToString

                        ' Location and name come from the downloaded list, so they must stay inside the program folder.
                        If Not Path.GetFullPath(Application.StartupPath & "\" & strObjectLocation & "\" & strObjectName).StartsWith(Path.GetFullPath(Application.StartupPath & "\"), StringComparison.OrdinalIgnoreCase) Then
                            ' For example, a Location of "..\.." resolves above the startup
                            ' folder, fails the prefix test and aborts the whole list load,
                            ' leaving the entries already added in the list view.
                            Throw New IOException("Invalid update path: " & strObjectLocation & "\" & strObjectName)
                        End If
                        ' Entries of type "F" only ensure the folder exists; they are never added
                        ' to the download list.
                        If strObjectType = "F" Then
                            InitFolder(strObjectLocation, strObjectName)
                        Else
                            InitFile(strObjectLocation, strObjectName, strObjectType, strObjectSize, strObjectVersion, strObjectDate, blnBetaTF)
                        End If
                    End If
                Next

                fnInitUpdateList = True
            Else
                fnInitUpdateList = False
            End If
        Catch ex As Exception
            fnInitUpdateList = False
            fnErrorReport(Me.Text, ex)
        End Try
    End Function
#End Region

#Region "폴더 생성"
    ''' <summary>
    ''' Builds the folder path as StartupPath\path\name and creates it only if it is missing; a
    ''' failure is shown in a message box and does not stop the list load.
    ''' </summary>
    Private Sub InitFolder(strPath As String, strName As String)
        Try
            If Not Directory.Exists(Application.StartupPath & "\" & strPath & "\" & strName) Then
                Directory.CreateDirectory(Application.StartupPath & "\" & strPath & "\" & strName)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
#End Region

#Region "파일 체크"
    ''' <summary>
    ''' Decides whether one file goes on the download list: a missing file is always listed, exe and
    ''' dll files are listed when the server version is newer, and all other types are listed when
    ''' the server date is later than the local last-write time.
    ''' </summary>
    Private Sub InitFile(strPath As String, strName As String, strType As String, strSize As String, strVersion As String, strDate As String, blnBetaTF As Boolean)
        Dim fInfo As IO.FileInfo
        Dim Version As String = ""
        Dim FileDate As DateTime = Now
        Dim strFileDate As String = ""

        Try
            fInfo = New IO.FileInfo(Application.StartupPath & "\" & strPath & "\" & strName)

            strType = strType.ToLower
            If Not fInfo.Exists Then
                '파일 없음 : 생성일때 없음-----------------------
                WriteList(strPath, strVersion, strName, strSize, blnBetaTF)
                '-------------------------------------------------
            Else
                ' Clearing read-only here lets sbFileMove delete and replace the file later;
                ' setting Normal also removes any other attributes the file had.
                If (fInfo.Attributes And IO.FileAttributes.ReadOnly) = IO.FileAttributes.ReadOnly Then
                    fInfo.Attributes = IO.FileAttributes.Normal
                End If

                ' FileVersion is Nothing when the file has no version resource; "1.0" is used
                ' instead so the version comparison still has a value.
                Version = FileVersionInfo.GetVersionInfo(fInfo.FullName).FileVersion
                If Version Is Nothing Then
                    Version = "1.0"
                End If

                ' The last-write time is turned into a fixed "yyyy-MM-dd HH:mm:ss" text and
                ' checked with IsDate; if it cannot be parsed the current time is used, so a
                ' server date is only newer if it lies in the future.
                strFileDate = fInfo.LastWriteTime.ToString("yyyy-MM-dd HH:mm:ss").Replace("오전", "").Replace("오후", "")
                strFileDate = strFileDate.Replace("  ", " ").Trim

                If IsDate(strFileDate) Then
                    FileDate = CDate(strFileDate)
                Else
                    FileDate = Now
                End If

                ' For exe and dll files that are not newer, neither branch runs and the file is
                ' left off the list; the date check applies only to other types.
                If (strType = "exe" Or strType = "dll") AndAlso fnIsNewerVersion(strVersion, Version) Then
                    '버전 체크----------------------------------------
                    WriteList(strPath, strVersion, strName, strSize, blnBetaTF)
                    '-------------------------------------------------

                ElseIf strType <> "exe" And strType <> "dll" Then
                    '날짜 체크----------------------------------------
                    If CDate(strDate) > FileDate Then
                        ' CDate throws when the server's MakeDate text is not a valid date; the
                        ' catch below reports it and the file is not listed.
                        WriteList(strPath, strVersion, strName, strSize, blnBetaTF)
                    End If
                    '-------------------------------------------------
                End If
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' When both texts parse as System.Version, the parts are compared as numbers, so "1.10" is
    ''' newer than "1.9"; a plain string comparison would rank "1.10" lower because '1' sorts before
    ''' '9'.
    ''' </summary>
    Private Function fnIsNewerVersion(strServer As String, strLocal As String) As Boolean
        Dim vServer As System.Version = Nothing
        Dim vLocal As System.Version = Nothing
        If System.Version.TryParse(strServer, vServer) AndAlso System.Version.TryParse(strLocal, vLocal) Then
            Return vServer > vLocal
        End If
        ' Reached when either text fails to parse, for example "1.0 beta"; the texts are then
        ' compared as strings.
        Return strServer > strLocal
    End Function
#End Region

#Region "리스트 작성"
    ''' <summary>
    ''' The sub-item order (name, version, path, size with "KB", beta flag) must stay in step with
    ''' the indexes SmartUpdateUpdate reads back.
    ''' </summary>
    Private Sub WriteList(strPath As String, strVersion As String, strName As String, strSize As String, blnBetaTF As Boolean)
        Try
            Dim size As Integer = 0
            ' A non-numeric size adds nothing to the overall progress maximum but is still shown
            ' in the list.
            If IsNumeric(strSize) Then size = CInt(strSize)

            Dim strRow As ListViewItem = lvUpdateFiles.Items.Add(strName, 0)
            strRow.SubItems.Add(strVersion)
            strRow.SubItems.Add(strPath)
            strRow.SubItems.Add(fnFormatComma(strSize) & "KB")
            ' The Boolean is stored as its text, "True" or "False", which SmartUpdateUpdate turns
            ' back into a Boolean with CBool.
            strRow.SubItems.Add(blnBetaTF)

            ' The overall progress bar's maximum is the sum of all listed sizes; for example,
            ' files of 120 and 80 raise it by 200.
            pgbAll.Maximum += size

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub
#End Region


#Region "업데이트 시작"
    ''' <summary>
    ''' Both the start button and the countdown end here; disabling the button and the timer first
    ''' keeps a second run from starting.
    ''' </summary>
    Private Sub sbUpdateStart()
        Try
            btnUpdaterStart.Enabled = False
            btnExit.Enabled = False
            Timer.Enabled = False
            JaldaNor()
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Starts the update from a background thread, so the thread does not keep the process alive if
    ''' the form closes.
    ''' </summary>
    Private Sub JaldaNor()
        Try
            gt = New System.Threading.Thread(AddressOf SmartUpdateStart)
            gt.Name = "BrinetecUpdateStart"
            gt.IsBackground = True
            gt.Start()
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Invoke is synchronous, so the worker thread waits while the whole update runs on the form's
    ''' thread, where the controls can be changed directly.
    ''' </summary>
    Private Sub SmartUpdateStart()
        Dim procInfo As New sbUpdateInfo(AddressOf SmartUpdateUpdate)
        Invoke(procInfo)
    End Sub

''' <summary>
''' Gathers machine details once, then for each listed file marks the row as in progress, downloads
''' it, moves it into place, queues OCX files, logs the result to the server and marks the row as
''' done, before handing over to EndUpdateProcess.
''' </summary>
Private Sub SmartUpdateUpdate() 
    Dim strPath as String = ""
    Dim strVersion As String = ""
    Dim strName As String = ""
    Dim strSize As String = ""

    Dim blnBetaTF As Boolean = False
    Dim intOrder As Integer = 0
    Dim intSize As Integer = 0

    Dim AES_BASE_URL As String = "http://updates.example/Service/App/V3_SelectData.aspx"
    Dim AES_KEY As String = "YOUR_AES_KEY"
    Dim strAUTH_ID As String = ""
    Dim strTargetFile As String = ""
    Dim strCPUInfo As String = ""

    Dim pcName As String =""
    Dim osVer As String =""
    Dim ramVer As String =""
    Dim macAddress As String =""
    Dim ipAddress As String =""
    Dim ipAddressReal As String =""
    ' These details are only used for the log, so any failure is ignored; the values set before
    ' the failing line are kept and the rest stay empty. For example, if the processor registry
    ' key is missing, OpenSubKey returns Nothing and all six values stay empty.
    Try
        strCPUInfo = CType(Microsoft.Win32.Registry.LocalMachine.OpenSubKey("HARDWARE\DESCRIPTION\System\CentralProcessor\0").GetValue("ProcessorNameString", ""), String).ToString

        pcName = SystemInformation.ComputerName.Trim() '//컴퓨터 이름
        osVer = System.Environment.OSVersion.ToString().Trim '//OS 버전
        ' Holds this process's working set in bytes, as text, not the machine's installed memory.
        ramVer = System.Environment.WorkingSet.ToString().Trim
        macAddress = fnGetMacAddress() '//MAC Address
        ipAddress = fnGetIPAddress() '//IP Address       
        ipAddressReal = fnGetIPAddressOutside() '//IP Address       
    Catch ex As Exception
    End Try

    Try
        lblMent.Text = "업데이트 준비중입니다."

        Timer_Display.Start()
        ' Image index 1 marks the row being processed and index 2 marks a finished row.
        For Each info As ListViewItem In lvUpdateFiles.Items
            intOrder += 1

            info.ImageIndex = 1
            info.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
            strName = info.SubItems.Item(0).Text
            strVersion = info.SubItems.Item(1).Text
            strPath = info.SubItems.Item(2).Text
            ' If the size text without "KB" cannot be converted, CInt throws and the outer catch
            ' ends the run before EndUpdateProcess is reached.
            intSize = CInt(info.SubItems.Item(3).Text.ToString.Replace("KB", ""))
            blnBetaTF = CBool(info.SubItems.Item(4).Text)
            ' An empty Location means the file belongs directly in the startup folder.
            If strPath.Length > 0 Then
                strTargetFile = Application.StartupPath & "\" & strPath & "\" & strName
            Else
                strTargetFile = Application.StartupPath & "\" & strName
            End If

            lblMent.Text = strName & " 다운로드(" & intOrder & "/" & lvUpdateFiles.Items.Count & ")"
            lblFileSize.Text = "0"
            pgbFile.Value = 0
            ' The file bar's maximum is the listed size; Timer_Display_Tick caps the value at this
            ' maximum.
            pgbFile.Maximum = intSize

            ' After this call the code looks for the downloaded file under the Update subfolder of
            ' the startup folder.
            wd.fnDownLoad(DownloadPath, strName)

            Dim fiInfo As IO.FileInfo = New IO.FileInfo(Application.StartupPath & "\Update\" & strName)
            If fiInfo.Exists Then
                If fiInfo.Length > 0 Then
                    sbFileMove(strPath, strName)
                Else
                    ' A zero-length file is reported and left in place; a file that does not exist
                    ' at all is neither reported nor moved.
                    fnErrorReport(Me.Text, "파일다운오류", DownloadPath, Application.StartupPath & "\Update\" & strName)
                End If
            End If

            ' OCX files are queued even if their download failed; EndUpdateProcess only registers
            ' paths that exist.
            If InStr(strName.ToLower, ".ocx") > 0 Then
                aryOcx.Add(strTargetFile)
            End If

            ' Logging failures are ignored, so a logging error never stops the update.
            Try
                fnGetServerReqSelect(False, AES_BASE_URL, "ZALSANIX", AES_KEY, strAUTH_ID, Me.Text, "CO_CALROFEN..CS_PROJECT_UPDATELOG_INSERT",
                New SqlClient.SqlParameter("@ProjectCode", PROJECT_CODE),
                New SqlClient.SqlParameter("@FileName", strName),
                New SqlClient.SqlParameter("@FileType", ""),
                New SqlClient.SqlParameter("@FileSize", intSize),
                New SqlClient.SqlParameter("@Version", strVersion),
                New SqlClient.SqlParameter("@DirLocation", strPath),
                New SqlClient.SqlParameter("@ComputerMac", macAddress),
                New SqlClient.SqlParameter("@ComputerIP", ipAddress),
                New SqlClient.SqlParameter("@ComputerIPReal", ipAddressReal),
                New SqlClient.SqlParameter("@ComputerDomain", pcName),
                New SqlClient.SqlParameter("@OSVersion", osVer),
                New SqlClient.SqlParameter("@CPUType", strCPUInfo),
                New SqlClient.SqlParameter("@MemoryType", ramVer),
                New SqlClient.SqlParameter("@BetaTF", blnBetaTF)
                )
            Catch ex As Exception
            End Try


            info.ImageIndex = 2
            info.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
            ' Adds a half-second pause after each file.
            System.Threading.Thread.Sleep(500)
        Next
        Timer_Display.Stop()

        pgbFile.Refresh()
        pgbAll.Refresh()

        lblMent.Text = "자동 업데이트가 완료되었습니다."

        ' EndUpdateProcess registers the queued OCX files, starts the main program and closes the
        ' form.
        EndUpdateProcess()
    Catch ex As Exception
        fnErrorReport(Me.Text, ex)
    End Try
End Sub

''' <summary>
''' Applies one downloaded file: for an EXE it first ends running processes with the same base name,
''' then moves the file from the Update folder to its target folder, replacing any existing copy.
''' </summary>
Private Sub sbFileMove(strPath As String, strName As String)
    Dim strSourceFile As String = Application.StartupPath & "\Update\"
    Dim strTargetPath As String = ""
    If strPath.Length > 0 Then
        strTargetPath = Application.StartupPath & "\" & strPath & "\"
    Else
        strTargetPath = Application.StartupPath & "\"
    End If
    Dim strTargetName As String = ""

    Try
        lblMent.Text = "업데이트 파일 적용 중입니다."

        ' The process name is the text before the first dot, so "My.App.exe" looks for processes
        ' named "My".
        strTargetName = strName.Split(".")(0)
        ' The extension is the text after the last dot, so "tool.exe" gives "EXE".
        If strName.Split(".")(strName.Split(".").Length - 1).ToUpper = "EXE" Then
            Try
                If Process.GetProcessesByName(strTargetName).Length > 0 And strTargetName.ToUpper <> "AUPDATER" And strTargetName.ToUpper <> "JALDANOR" Then
                    Dim chkCount As Integer = 0
                    Dim proc As Process()
                    proc = System.Diagnostics.Process.GetProcessesByName(strTargetName)

                    If proc.Length > 0 Then
                        For Each pf In proc
                            pf.Kill()
                            pf.WaitForExit(5000)
                            ' chkCount is shared by all matching processes, so after each
                            ' WaitForExit(5000) the extra polling adds at most five half-second
                            ' waits in total.
                            Do While Not pf.HasExited AndAlso chkCount < 5
                                System.Threading.Thread.Sleep(500)
                                chkCount += 1
                            Loop
                        Next
                    End If
                End If
            Catch ex As Exception
                fnErrorReport(Me.Text, ex)
            End Try
        End If

        ' Files named AUPDATER.EXE or JALDANOR.EXE are never moved out of the Update folder.
        If strName.ToUpper <> "AUPDATER.EXE" And strName.ToUpper <> "JALDANOR.EXE" Then
            If File.Exists(strSourceFile & strName) Then

                Dim fiInfo As IO.FileInfo = New IO.FileInfo(strSourceFile & strName)
                If fiInfo.Exists Then
                    If fiInfo.Length > 0 Then
                        ' File.Move throws when the destination already exists, so the old copy is
                        ' deleted first.
                        If File.Exists(strTargetPath & strName) Then
                            File.Delete(strTargetPath & strName)
                        End If
                        File.Move(strSourceFile & strName, strTargetPath & strName)
                    Else
                        ' An empty download is deleted rather than applied.
                        File.Delete(strSourceFile & strName)
                    End If
                End If
            End If
        End If
    Catch ex As Exception
        fnErrorReport(Me.Text, ex)
    End Try
End Sub

''' <summary>
''' Builds a query string from the procedure name, an auth value, a minute-level timestamp, an
''' optional p value and every named, non-null parameter. The string is encrypted with
''' fnGetEncryptAES and posted as the form field p, and the XML reply is read with DTDs prohibited.
''' Errors are rethrown with the stage and the procedure name.
''' </summary>
Public Function fnGetServerReqSelect(SHOW_MSG As Boolean, BASE_URL As String, strP As String, AES_KEY As String, strAUTH_ID As String, strMeText As String, strProc As String, ParamArray pa() As SqlClient.SqlParameter) As DataTable
    Dim RET_DT As New DataTable("item")
    Dim qryString As String = ""
    Dim fullUrl As String = ""
    ' The timestamp has minute precision, for example "202401311405"-style text of twelve digits.
    Dim strCurDateTime As String = Now.ToString("yyyyMMddHHmm")

    Try
        If strP = "" Then
            qryString = "qry=" & strProc & "&auth=" & strAUTH_ID & "&time=" & strCurDateTime
        Else
            qryString = "qry=" & strProc & "&auth=" & strAUTH_ID & "&time=" & strCurDateTime & "&p=" & strP
        End If
        For Each ap As SqlClient.SqlParameter In pa
            ' "@FileName" becomes "FileName", and each value is URL-encoded as UTF-8, so a name "a
            ' b.dll" is sent as "a+b.dll".
            If ap.ParameterName.TrimStart("@").Length > 0 AndAlso (ap.Value IsNot DBNull.Value) Then
                qryString += "&" & ap.ParameterName.TrimStart("@") & "=" & fnGetUrlEncodeUtf8(ap.Value.ToString)
            End If
        Next
    Catch ex As Exception
        Throw New Exception("fnGetServerReqSelect Error1:" & ex.Message & vbCrLf & strProc, ex)
    End Try

    Try
        ' Base64 output can contain '+', '/' and '=', which would be changed in a form body, so
        ' the encrypted text is URL-encoded again.
        fullUrl = "p=" & fnGetUrlEncodeUtf8(fnGetEncryptAES(qryString, AES_KEY))
        If SHOW_MSG Then
            MsgBox("qryString: " & qryString & vbCrLf & vbCrLf & "fullUrl:" & BASE_URL & "?" & fullUrl)
        End If

        Dim req As HttpWebRequest = WebRequest.Create(BASE_URL)
        req.Credentials = CredentialCache.DefaultCredentials
        req.Method() = "POST"
        req.KeepAlive() = True
        req.AllowAutoRedirect() = True
        req.Referer = BASE_URL
        req.ContentType = "application/x-www-form-urlencoded"

        Dim reqSt As System.IO.Stream
        ' ASCII is enough here because URL-encoded Base64 contains only ASCII characters.
        Dim data As Byte() = New System.Text.ASCIIEncoding().GetBytes(fullUrl)
        ' ContentLength has to be set before GetRequestStream is called.
        req.ContentLength = data.Length

        Dim reqStream As System.IO.Stream = req.GetRequestStream()
        reqStream.Write(data, 0, data.Length)
        reqStream.Close()

        Using res As HttpWebResponse = req.GetResponse()
            reqSt = res.GetResponseStream()

            Dim dsWebReqRes As New DataSet()

            dsWebReqRes.ReadXml(System.Xml.XmlReader.Create(reqSt, fnGetSafeXmlSettings()))
        End Using
    Catch ex As Exception
        Throw New Exception("fnGetServerReqSelect Error2:" & ex.Message & vbCrLf & strProc, ex)
    End Try

    Return RET_DT
End Function

Function fnGetUrlEncodeUtf8(SourceText As String) As String
    Return HttpUtility.UrlEncode(SourceText, System.Text.Encoding.UTF8)
End Function

''' <summary>
''' Encrypts with AES-128 in CBC mode with PKCS7 padding and returns Base64. The key is the first 16
''' UTF-8 bytes of the key text; a shorter key is padded with zero bytes, so a 10-byte key gets 6
''' zero bytes.
''' </summary>
Function fnGetEncryptAES(textToEncrypt As String, key As String) As String
    Dim RijndaelCipher As New RijndaelManaged
    RijndaelCipher.Mode = CipherMode.CBC
    RijndaelCipher.Padding = PaddingMode.PKCS7
    ' &H80 is 128 bits for both the key and the block size.
    RijndaelCipher.KeySize = &H80
    RijndaelCipher.BlockSize = &H80
    Dim passwordBytes As Byte() = Encoding.UTF8.GetBytes(key)
    ' The bound &H10 - 1 is 15, giving a 16-byte array.
    Dim myRijndaelKey(&H10 - 1) As Byte
    Dim myLen As Integer = passwordBytes.Length
    If myLen > myRijndaelKey.Length Then
        myLen = myRijndaelKey.Length
    End If
    Array.Copy(passwordBytes, myRijndaelKey, myLen)
    RijndaelCipher.Key = myRijndaelKey
    ' The same 16 bytes serve as both the key and the IV, so equal inputs always give equal
    ' output.
    RijndaelCipher.IV = myRijndaelKey
    Dim transform As ICryptoTransform = RijndaelCipher.CreateEncryptor()
    Dim plainText As Byte() = Encoding.UTF8.GetBytes(textToEncrypt)
    ' PKCS7 pads to the next multiple of 16 bytes, so a 100-byte text becomes 112 bytes and a
    ' 152-character Base64 string.
    Return Convert.ToBase64String(transform.TransformFinalBlock(plainText, 0, plainText.Length))
End Function

''' <summary>
''' Tries three lookup services in turn and keeps the first non-empty answer; every failure is
''' ignored, so the result is empty when all three fail.
''' </summary>
Function fnGetIPAddressOutside() As String
    Dim RET_FN As String = ""

    Try
        Try
            RET_FN = New WebClient().DownloadString("http://ip-lookup.example/ip/")
        Catch ex As Exception
        End Try
        If RET_FN.Length = 0 Then
            Try
                RET_FN = New WebClient().DownloadString("http://updates.example/Service/MyIP.asp")
            Catch ex As Exception
            End Try
            If RET_FN.Length = 0 Then
                Try
                    ' Only this third service's reply is cleaned up: spaces and the fixed Korean
                    ' phrase around the address are removed and the rest is trimmed.
                    RET_FN = New WebClient().DownloadString("http://x-y.net/ip/")
                    RET_FN = RET_FN.Replace(" ", "")
                    RET_FN = RET_FN.Replace("당신의아이피는", "")
                    RET_FN = RET_FN.Replace("입니다.", "")
                    RET_FN = RET_FN.Trim()
                Catch ex As Exception
                End Try
            End If
        End If
    Catch ex As Exception
    End Try

    Return RET_FN
End Function

Function fnGetIPAddress() As String
    Dim RET_FN As String = ""

    Try
        Dim host As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName)
        If host.AddressList.Length > 0 Then
            For ii As Integer = 0 To host.AddressList.Length - 1
                If Not host.AddressList(ii).IsIPv6LinkLocal Then
                    RET_FN = host.AddressList(ii).ToString
                    If RET_FN.Split(".").Length > 1 Then
                        Exit For
                    End If
                End If
            Next
        End If
    Catch ex As Exception
    End Try

    Return RET_FN
End Function

''' <summary>
''' Considers only Ethernet and Wi-Fi adapters with a non-empty physical address and returns the
''' first one that is up. If none is up, it returns the last matching adapter's address, or an empty
''' string.
''' </summary>
Function fnGetMacAddress() As String
    Dim [global] As System.Net.NetworkInformation.IPGlobalProperties = System.Net.NetworkInformation.IPGlobalProperties.GetIPGlobalProperties()
    Dim nics As System.Net.NetworkInformation.NetworkInterface() = System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
    Dim nic As System.Net.NetworkInformation.NetworkInterface
    Dim RET_FN As String = ""

    Try
        For Each nic In nics
            If nic.GetPhysicalAddress.ToString <> "" Then
                If (nic.NetworkInterfaceType = System.Net.NetworkInformation.NetworkInterfaceType.Ethernet) Or (nic.NetworkInterfaceType = System.Net.NetworkInformation.NetworkInterfaceType.Wireless80211) Then
                    RET_FN = nic.GetPhysicalAddress.ToString
                    ' The address is written once before the status check so a matching adapter
                    ' that is down is still remembered.
                    If nic.OperationalStatus = System.Net.NetworkInformation.OperationalStatus.Up Then
                        RET_FN = nic.GetPhysicalAddress.ToString
                        Exit For
                    End If
                End If
            End If
        Next
    Catch ex As Exception
    End Try

    Return RET_FN
End Function

    ''' <summary>
    ''' Runs both after a completed update and when the exit button is pressed, so exiting still
    ''' registers the queued OCX files and starts the program named in LAST_PROCESS before the form
    ''' closes.
    ''' </summary>
    Private Sub EndUpdateProcess()
        Try
            For Each strFullName As String In aryOcx
                Try
                    If File.Exists(strFullName) Then
                        ' regsvr32 gets the path in quotes so paths with spaces work, and "-s"
                        ' suppresses its dialogs; Process.Start does not wait for registration to
                        ' finish.
                        Process.Start("regsvr32.exe", """" & strFullName & """" & " -s")
                    End If
                Catch ex As Exception
                    MsgBox("ocx 파일 설치를 실패하였습니다. 오류가 지속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
                End Try
            Next
        Catch ex As Exception
        End Try
        Try
            If LAST_PROCESS.Length > 0 Then
                If File.Exists(Application.StartupPath & "\" & LAST_PROCESS) Then
                    Process.Start(Path.Combine(Application.StartupPath, LAST_PROCESS), strETC_PARA)
                Else
                    ' When the program to start is missing, only its path and parameters are
                    ' shown.
                    MsgBox(Application.StartupPath & "\" & LAST_PROCESS & " " & strETC_PARA)
                End If
            End If
        Catch ex As Exception
            MsgBox(PROJECT_NAME & "(" & LAST_PROCESS & ") 실행을 할 수 없습니다." & vbCrLf & "확인 후 다시 시작하여 주세요.", MsgBoxStyle.Exclamation)
        End Try
        ' Closing happens even if registration or the launch failed.
        Me.Close()
    End Sub
#End Region


#Region "업데이트 처리"
    Private Sub btnUpdaterStart_Click(sender As Object, e As EventArgs) Handles btnUpdaterStart.Click
        sbUpdateStart()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        EndUpdateProcess()
    End Sub

    ''' <summary>
    ''' Counts down toward the automatic start; when the count reaches 0, sbUpdateStart disables the
    ''' timer, so the count never goes below 0.
    ''' </summary>
    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        Try
            intAutoStartCount -= 1
            If intAutoStartCount = 0 Then
                sbUpdateStart()
            Else
                lblMent.Text = intAutoStartCount & "초 후 자동으로 업데이트가 시작됩니다."
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub
#End Region

#Region "프로그래스바 갱신"
    ''' <summary>
    ''' Shows the downloader's current and total counts and copies them into the progress bars. Each
    ''' value is capped at its bar's Maximum because a ProgressBar throws when Value exceeds it;
    ''' with a Maximum of 300, a reading of 350 shows as 300.
    ''' </summary>
    Private Sub Timer_Display_Tick(sender As Object, e As EventArgs) Handles Timer_Display.Tick
        Try

            ' Both counts come from the same downloader that SmartUpdateUpdate uses for each file.
            Dim intFileSize As Integer = wd.fnGetFileSize()
            Dim intAllFileSize As Integer = wd.fnGetAllFileSize()

            lblFileSize.Text = fnFormatComma(intFileSize)
            lblAllSize.Text = fnFormatComma(intAllFileSize)

            If intFileSize <= pgbFile.Maximum Then
                pgbFile.Value = intFileSize
            Else
                pgbFile.Value = pgbFile.Maximum
            End If

            If intAllFileSize <= pgbAll.Maximum Then
                pgbAll.Value = intAllFileSize
            Else
                pgbAll.Value = pgbAll.Maximum
            End If

            pgbFile.Invalidate()
            pgbAll.Invalidate()

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub
#End Region

End Class
