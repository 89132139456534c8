''' <summary>
''' Starts the updater. It exits if another copy is running, parses the command-line arguments into
''' the shared globals in Vars and makes sure an Update folder exists. With no arguments, it
''' searches a downloaded program list for an installed program to restore, then shows
''' frmAutoUpdater modally. Each stage has its own Try block, so a failure is logged through
''' fnErrorReport and the later stages still run.
''' </summary>
Module MAIN
    Public Sub Main(ByVal args() As String)
        ' The name lookup also returns this process, so UBound > 0 means at least two copies
        ' exist. The loop visits this process too, which has not exited, so this instance ends at
        ' the first live entry.
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then
            For Each Proc As Process In Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)
                If Not Proc.HasExited Then
                    End
                End If
            Next
        End If

        Application.EnableVisualStyles()

        Application.DoEvents()

        Try
            ' Argument layout is: project code, then the last process (kept only if it contains
            ' .EXE in any case), then an extra parameter. The -R and -BETA flags are recognised at
            ' any position, even the first, where they also become the project code.
            If args.Length = 0 Then
                PROJECT_CODE = ""
                LAST_PROCESS = ""
            Else
                PROJECT_CODE = args(0)
                If args.Length > 1 Then
                    If InStr(args(1).ToUpper, ".EXE") <> 0 Then
                        LAST_PROCESS = args(1)
                    End If
                End If

                If args.Length > 2 Then
                    strETC_PARA = args(2)
                End If

                For Each ARG As String In args
                    Select Case ARG.ToUpper
                        Case "-R"
                            RESTORE_MODE = True
                        Case "-BETA"
                            BETA_MODE = True
                    End Select
                Next
            End If
        Catch ex As Exception
            fnErrorReport("MAIN", ex)
        End Try

        Try
            If Not System.IO.Directory.Exists(Application.StartupPath & "\Update") Then
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\Update")
            End If
        Catch ex As Exception
            fnErrorReport("MAIN", ex)
        End Try

        '입력된 파라매터가 없을경우 복구 프로그램을 실행하여 지우거나 현재 단독 프로그램만 복구한다.
        Try
            If PROJECT_CODE.Length = 0 Then
                Dim UpList As New DataSet("UpdateList")
                Dim ProjectCode As String = ""

                ' ReadXml given a URL downloads the list, which must contain a Project table with
                ' a ProgramCode column.
                UpList.ReadXml("http://www.updates.example/Service/UpdateList/ProgramList.xml")

                For Each RS As DataRow In UpList.Tables("Project").Rows
                    ProjectCode = RS.Item("ProgramCode").ToString

                    If ProjectCode = "VitaminCrm2" Then ProjectCode = "VitaminCrm"   '비타민은 업데이트는 VitaminCrm2로 하고있어서 실행파일과 같게 해준다..

                    ' Each row whose executable exists beside this program overwrites the previous
                    ' match, so the last installed program in the list wins.
                    If IO.File.Exists(Application.StartupPath & "\" & ProjectCode & ".exe") Then
                        If ProjectCode = "VitaminCrm" Then
                            ' The update code is stored in upper case, while LAST_PROCESS keeps
                            ' the executable's file name.
                            PROJECT_CODE = "VitaminCrm2".ToUpper : LAST_PROCESS = "VitaminCrm.exe"
                        Else
                            PROJECT_CODE = ProjectCode.ToUpper
                            LAST_PROCESS = ProjectCode & ".exe"
                        End If

                    End If
                Next

                ' Restore mode is switched on only when a match was found; otherwise PROJECT_CODE
                ' stays empty.
                If PROJECT_CODE.Length > 0 Then RESTORE_MODE = True
            End If
        Catch ex As Exception
            fnErrorReport("MAIN", ex)
        End Try

        Try
            ' ShowDialog blocks until the form closes, after which Main returns and the
            ' application exits.
            Dim FRM As New frmAutoUpdater
            FRM.ShowDialog()
        Catch ex As Exception
            fnErrorReport("MAIN", ex)
        End Try
    End Sub
End Module
