' Starts the desktop client in a fixed order: it registers a custom URL protocol, confirms that
' user settings can be read and saved, warns about another running copy, checks server status,
' runs the auto-update check, creates local folders, initialises FTP and FCM details, and then
' shows the login form and the main MDI window. Most steps sit in their own Try, so a failure in
' one is skipped and startup continues. Main ends early on a settings failure, on a server status
' of OFF, UNABLE or LOGOUT, or on an update result of "1".
Imports System.IO
Imports System.Configuration
Imports RiverControl

Module Main
    <STAThread()>
    Sub Main(ByVal args As String())
        '-------------------------------------------------------------------------------
        ' 시스템 변수 체크
        '-------------------------------------------------------------------------------
        Application.EnableVisualStyles()
        Application.DoEvents()
        ' Turns off, for the whole process, the exception WinForms raises when a control is
        ' accessed from a thread other than the one that created it.
        Control.CheckForIllegalCrossThreadCalls = False
        '-------------------------------------------------------------------------------
        ' 트레이너 프로그램과 웹을 연결하기 위한 웹 프로토콜을 등록한다.
        '-------------------------------------------------------------------------------
        Try
            '웹에서 프로그램 실행시 아래 경로로 요청한다.(트레이너 프로그램에서 처리)
            '"efitopen://" + JSON문자열
            '키값의 경우 binary값이 아닌 단순 문자열값을 등록해야한다. 
            '글로벌 서버에 해당키 관련 토큰을 등록/요청/응답에 활용하며 해당 키로 app에서 지원하는 딥링킹 가능
            Dim wKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.ClassesRoot.CreateSubKey("efitopen")
            ' Windows looks for an empty value with this name to treat the key as a URL protocol
            ' handler. Any failure here, such as lacking write access to the classes root, is
            ' swallowed.
            wKey.SetValue("URL protocol", "")
            Dim subKey As Microsoft.Win32.RegistryKey = wKey.CreateSubKey("shell").CreateSubKey("open").CreateSubKey("command")
            ' The command is built from the running exe. For example, startup path C:\App and
            ' process name App give "C:\App\App.exe" "%1", and Windows puts the clicked URL in
            ' place of %1.
            subKey.SetValue("", String.Format("""{0}\{1}.exe"" ""%1""", Application.StartupPath, System.Diagnostics.Process.GetCurrentProcess.ProcessName))
        Catch ex As Exception

        End Try
        '-------------------------------------------------------------------------------
        ' 자동 로그인 사용자 변경시 환경설정 초기화
        '-------------------------------------------------------------------------------
        Try
            ' This condition is true whenever the setting can be read, so the block only stamps a
            ' time and saves. If reading or saving throws, the catch below resets the
            ' configuration and ends startup.
            If My.Settings.CONFIG_AUTO_LOGIN_TF.Length >= 0 Then
                My.Settings.CONFIG_DUMMY_CHECK = Now.ToString("yyyyMMddHHmmss")
                My.Settings.Save()
            End If
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport("MAIN:Main1", ex, "Settings 오류 체크")

            '-------------------------------------------------------------------------------
            ' 이전 프로그램 사용자 환경변수 파일 삭제
            '-------------------------------------------------------------------------------
            Try
                ' Removes the per-user config file that holds the saved settings, so the next
                ' start falls back to the default values.
                File.Delete(ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal).FilePath)

                Dim DI = New DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\Zalsanix")
                If DI.Exists Then
                    For Each folder In DI.GetDirectories()
                        ' InStr is 1-based and returns 0 when the text is absent, so any folder
                        ' whose full path contains the assembly name is deleted along with its
                        ' contents.
                        If InStr(folder.FullName, My.Application.Info.AssemblyName) > 0 Then
                            folder.Delete(True)
                        End If
                    Next
                End If

            Catch ex2 As Exception
            End Try

            '-------------------------------------------------------------------------------
            ' 사본 환경변수 파일 삭제
            '-------------------------------------------------------------------------------
            Try
                ' The file name is fixed as GalnoZo, not taken from the running process name as
                ' the protocol registration is.
                File.Delete(String.Format("{0}\{1}.exe.config", Application.StartupPath, "GalnoZo"))
            Catch ex2 As Exception
            End Try

            Try
                '-------------------------------------------------------------------------------
                ' 프로그램 환경설정 오류 알림
                '-------------------------------------------------------------------------------
                Dim fm As New RiverControl.frmConfigErrorView("엔트로FIT", My.Resources.galnozo_icon)
                fm.ShowDialog()
            Catch ex2 As Exception
                Call FUNC_MSGBOX.ShowMsg("프로그램 환경설정 오류가 발생하여 설정을 초기화하였습니다. 프로그램을 다시 실행하여 주세요. 이 오류가 반복될 경우 고객센터로 문의하여 주세요.", MsgBoxStyle.Exclamation)
            End Try
            ' Startup stops after a reset, so the user must launch the program again with the
            ' cleared settings.
            Exit Sub
        End Try


        '-------------------------------------------------------------------------------
        ' 프로그램 동등실행 점검
        '-------------------------------------------------------------------------------
        Try
            ' GetProcessesByName includes this process. One copy gives an array of length 1 and
            ' UBound 0; two copies give UBound 1, so the loop runs only when at least two copies
            ' exist.
            If UBound(Diagnostics.Process.GetProcessesByName(Diagnostics.Process.GetCurrentProcess.ProcessName)) > 0 Then
                For Each P As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess.ProcessName)
                    ' Only a live process with a main window triggers the warning. Exit For shows
                    ' the warning at most once, and startup continues with dual mode set.
                    If P.HasExited = False AndAlso P.MainWindowHandle <> IntPtr.Zero Then
                        '실행상태를 확인, 이후 관리자 실행 또는 마스터 계정로그인을 하여 다중 실행 상태를 만들고자 할 경우 재차 다중실행을 알림, 상단에 신로우 위치
                        VARS_LOGIN_DUAL_MODE_TF = True
                        Call FUNC_MSGBOX.ShowMsg("프로그램이 이미 실행 중입니다. 동시 실행 상태에서 데이터 입력, 수정시 특히 더 주의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
        End Try

        '-------------------------------------------------------------------------------
        ' 서버 상태 체크
        '-------------------------------------------------------------------------------
        Try
            ' If the check itself throws, the catch below lets startup go on as if the server were
            ' available.
            Dim wStatus As RiverControl.RcServerStatus.ServerStatus = RcServerStatus.fnServerStatusCheck(80)
            Select Case wStatus.Result
                Case "OFF"
                    '점검이면 종료
                    MsgBox("현재 서버에 접속을 할 수가 없습니다. 자세한 내용은 공지를 참고하여 주시기 바랍니다.", MsgBoxStyle.Critical)
                    Exit Sub
                Case "NOTICE"
                    '공지 알림 및 로그인
                Case Else
                    ' UNABLE and LOGOUT show the server status popup and end Main. NOTICE and
                    ' every other status fall through to login.
                    If wStatus.Result = "UNABLE" OrElse wStatus.Result = "LOGOUT" Then
                        '강제 종료 처리 되어서 불가능은 버전 업그레이드 확인후 알림 노출.
                        Dim fm As New RiverControl.frmServerStatusPopup(My.Resources.galnozo_icon, wStatus)
                        fm.ShowDialog()
                        Exit Sub
                    End If
            End Select
        Catch ex As Exception
        End Try

        '-------------------------------------------------------------------------------
        ' 프로그램 최신버전 체크
        '-------------------------------------------------------------------------------
        Dim wAlarm As Boolean = True
        '-------------------------------------------------------------------------------
        ' 서버 자동 업데이트
        '-------------------------------------------------------------------------------
        If args.Length > 0 Then
            ' Arguments are compared in upper case, so -a, -A, a and A all switch off the update
            ' alarm. Every other argument, including a URL passed by the protocol handler, is
            ' ignored here.
            For Each ARG In args
                Select Case ARG.ToUpper
                    Case "-A", "A"
                        wAlarm = False
                End Select
            Next
        End If

        Dim wRCD = RcAutoUpdate.fnAutoUpdateCheck("GALNOZO", "GalnoZo", wAlarm)
        ' Only a result equal to "1" ends startup here; any other value continues.
        If wRCD.Equals("1") Then
            Exit Sub
        End If

        '-------------------------------------------------------------------------------
        ' 시스템 폴더 구성
        '-------------------------------------------------------------------------------
        Try
            ' VARS_PATH is assigned before any folder is created. It stays set even if a later
            ' CreateDirectory throws and skips the remaining folders.
            VARS_PATH = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\Zalsanix\GalnoZo"
            If Not Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)) Then
                Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData))
            End If
            If Not Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\Zalsanix") Then
                Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\Zalsanix")
            End If
            If Not Directory.Exists(VARS_PATH) Then
                Directory.CreateDirectory(VARS_PATH)
            End If
            If Not Directory.Exists(VARS_PATH & "\Photo") Then
                Directory.CreateDirectory(VARS_PATH & "\Photo")
            End If
            If Not Directory.Exists(VARS_PATH & "\Print") Then
                Directory.CreateDirectory(VARS_PATH & "\Print")
            End If
            If Not Directory.Exists(VARS_PATH & "\Temp") Then
                Directory.CreateDirectory(VARS_PATH & "\Temp")
            End If
            If Not Directory.Exists(VARS_PATH & "\Xml") Then
                Directory.CreateDirectory(VARS_PATH & "\Xml")
            End If
            If Not Directory.Exists(Application.StartupPath & "\Update") Then
                Directory.CreateDirectory(Application.StartupPath & "\Update")
            End If
        Catch ex As Exception
        End Try


        '-------------------------------------------------------------------------------
        ' FTP 정보 초기화
        '-------------------------------------------------------------------------------
        Try
            ' FCM setup shares this Try with FTP setup, so an exception in initFtpInfo skips
            ' initFcmInfo as well.
            Call VARS_FTP.initFtpInfo()
            '-------------------------------------------------------------------------------
            ' FCM 정보 초기화
            '-------------------------------------------------------------------------------
            Call VARS.initFcmInfo()
        Catch ex As Exception
        End Try


        '-------------------------------------------------------------------------------
        ' 프로그램 실행
        '-------------------------------------------------------------------------------
        Try
            Dim fm As New frmLogin
            ' The main window opens only after an OK login and stays modal until it closes. A
            ' cancelled login ends Main without the final settings save.
            If fm.ShowDialog = DialogResult.OK Then
                Dim fmm As New frmMainMdi
                fmm.ShowDialog()
                '-------------------------------------------------------------------------------
                ' 사용자 환경 설정 적용(종료시)
                '-------------------------------------------------------------------------------
                My.Settings.Save()
            End If
        Catch ex As Exception
            Call FUNC_COMMON.fnErrorReport("MAIN:Main1", ex)
        End Try
    End Sub
End Module
