Imports System.IO
Imports System.Net.Http
Imports System.Net
Imports System.IO.Compression


''' <summary>
''' Keeps the local chromedriver's major version equal to the installed Chrome's major version,
''' downloading a new driver zip when they differ.
''' </summary>
Public Class RcChrome
    ''' <summary>
    ''' Read size per download chunk. The buffer below is allocated with one extra element because
    ''' VB arrays take an upper bound.
    ''' </summary>
    Private Const BUFFERSIZE As Integer = 1024
    Private Const OFFSET As Integer = 0

    ''' <summary>
    ''' Equal majors return True. That includes both sides being 0, which happens when no version
    ''' folder or driver output is found. A missing Chrome opens the download page and throws.
    ''' Otherwise the dialog gets the Chrome version and supplies the driver URL, and True comes
    ''' back only if the user confirms and the download and extraction succeed.
    ''' </summary>
    Public Shared Function fnChromeVersionCheck() As Boolean
        Dim boolResult As Boolean = False
        Dim intChromeVersion As Integer = fnGetChromeVersion()
        Dim intChromeDriverVersion As Integer = fnGetChromeDriverVersion()

        If intChromeVersion = intChromeDriverVersion Then
            boolResult = True
        Else
            Try
                If intChromeVersion = -1 Then
                    RcUserLib.fnShowWebPage("https://www.google.com/chrome/")
                    Throw New Exception("Chrome not availabled.")
                End If

                Dim objMessage As New frmChromeMessage()
                objMessage.intChromeVersion = intChromeVersion
                If objMessage.ShowDialog = DialogResult.OK Then
                    If sbChromeDriverDownload(objMessage.strChromiumDownload) = True Then
                        boolResult = True
                    End If
                End If
            Catch ex As Exception
                Throw ex
            End Try
        End If

        Return boolResult
    End Function

    Private Shared Function fnGetChromeVersion() As Integer
        Dim intResult As Integer = 0
        Dim strFolder As String = ""

        ' A pointer size of 8 means a 64-bit process, which checks the x86 folder first. A 32-bit
        ' process checks the plain Program Files folder first.
        If System.IntPtr.Size = 8 Then
            strFolder = "C:\Program Files (x86)\Google\Chrome\Application"
            If Directory.Exists(strFolder) = False Then
                strFolder = "C:\Program Files\Google\Chrome\Application"
            End If
        Else
            strFolder = "C:\Program Files\Google\Chrome\Application"
            If Directory.Exists(strFolder) = False Then
                strFolder = "C:\Program Files (x86)\Google\Chrome\Application"
            End If
        End If

        Try
            If Directory.Exists(strFolder) Then
                Dim di As DirectoryInfo

                For Each strDir As String In Directory.GetDirectories(strFolder)
                    di = New DirectoryInfo(strDir)

                    Dim strDirName As String = di.Name

                    ' Version folders look like "120.0.6099.109", which yields 120. The largest
                    ' major across all folders is kept, so an older leftover folder does not win.
                    If strDirName.IndexOf(".") > 0 Then
                        Dim strVersion As String = strDirName.Split("."c)(0)

                        If IsNumeric(strVersion) Then
                            intResult = Math.Max(intResult, CInt(strVersion))
                        End If
                    End If
                Next
            Else
                ' Without the folder the result is -1. Errors while scanning are swallowed,
                ' keeping whatever maximum was found so far.
                intResult = -1
            End If
        Catch ex As Exception
        End Try

        Return intResult
    End Function

    Private Shared Function fnGetChromeDriverVersion() As Integer
        Dim intResult As Integer = 0

        Dim process As New Process()
        Try
            ' The driver is started by bare name. Output such as "ChromeDriver 120.0.6099.109
            ' (...)" loses the prefix and yields 120. Any failure shows a message and returns 0.
            Dim psi As New ProcessStartInfo("chromedriver.exe", "--version")
            psi.UseShellExecute = False
            psi.RedirectStandardOutput = True
            process.StartInfo = psi
            process.Start()

            Dim strResult As String = ""
            Using sout As StreamReader = process.StandardOutput
                strResult = sout.ReadToEnd
            End Using

            strResult = strResult.Replace("ChromeDriver", "").Trim

            If strResult.IndexOf(".") > 0 Then
                Dim strVersion As String = strResult.Split("."c)(0)

                If IsNumeric(strVersion) Then
                    intResult = CInt(strVersion)
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            process.Close()
            process.Dispose()
        End Try

        Return intResult
    End Function

    Private Shared Function sbChromeDriverDownload(strChromiumDownload As String) As Boolean
        Dim fStream As FileStream
        Dim boolResult As Boolean = False
        Dim buffer As Byte() = New Byte(BUFFERSIZE) {}

        Dim Request As WebRequest
        Dim Response As WebResponse

        Dim DataStream As Stream

        Dim nLen As Integer = 0
        Try
            Request = WebRequest.Create(strChromiumDownload)
            Response = Request.GetResponse
            DataStream = Response.GetResponseStream()

            ' The zip is written to the program folder, overwriting any earlier one.
            fStream = New FileStream(Application.StartupPath & "\chromedriver_win32.zip", FileMode.Create)

            'Buffer 단위별로 데이터를 읽어온다.
            Do
                ' The loop ends when Read returns 0. The final Write then writes zero bytes.
                nLen = DataStream.Read(buffer, 0, BUFFERSIZE)

                'Buffer에 읽어온 데이터만큼 파일에 저장
                fStream.Write(buffer, 0, nLen)
            Loop While (nLen <> 0)

            'Stream 종료
            fStream.Close()
            DataStream.Close()
            Response.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
            ' A download failure returns False. Finally still closes whichever streams were
            ' opened.
            Return boolResult
        Finally
            If fStream IsNot Nothing Then fStream.Close()
            If DataStream IsNot Nothing Then DataStream.Close()
            If Response IsNot Nothing Then Response.Close()
        End Try

        Try
            ' The old driver and license are deleted first because ExtractToDirectory fails when a
            ' target file already exists.
            If File.Exists(Application.StartupPath & "\LICENSE.chromedriver") Then
                File.Delete(Application.StartupPath & "\LICENSE.chromedriver")
            End If
            If File.Exists(Application.StartupPath & "\chromedriver.exe") Then
                File.Delete(Application.StartupPath & "\chromedriver.exe")
            End If
            System.IO.Compression.ZipFile.ExtractToDirectory(Application.StartupPath & "\chromedriver_win32.zip", Application.StartupPath)


            ' Success is set as soon as extraction finishes. The cleanup below then removes the
            ' zip and the license.
            boolResult = True

            If File.Exists(Application.StartupPath & "\chromedriver_win32.zip") Then
                File.Delete(Application.StartupPath & "\chromedriver_win32.zip")
            End If
            If File.Exists(Application.StartupPath & "\LICENSE.chromedriver") Then
                File.Delete(Application.StartupPath & "\LICENSE.chromedriver")
            End If

        Catch ex As Exception
            ' An extraction failure is shown to the user and leaves the result False.
            MsgBox(ex.Message & vbCrLf & ex.StackTrace)
        End Try

        Return boolResult
    End Function

End Class
