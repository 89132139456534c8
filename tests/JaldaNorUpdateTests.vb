Imports System.IO
Imports Xunit

''' <summary>
''' JaldaNor run as a user runs it (mono, MONO_IOMAP=all, the data server through http_proxy) from a folder of
''' its own, against the lists and files the stand-in serves: stubs/DataServer/update-files.sh lists the
''' build's GalnoZo.exe and RiverControl.dll at the build's versions.
''' </summary>
<Collection("DataServer")>
Public Class JaldaNorUpdateTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own folder, so runs never share the files JaldaNor replaces;
    ''' Dispose removes it.
    ''' </summary>
    Private ReadOnly strDir As String = Path.Combine(Path.GetTempPath(), "jaldanor-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly strServed As String

    Public Sub New()
        Dim dir As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        ' Walks up from the output folder to the first ancestor holding stubs/DataServer, whose
        ' www tree holds the served update files.
        While Not Directory.Exists(Path.Combine(dir.FullName, "stubs", "DataServer"))
            dir = dir.Parent
        End While
        strServed = Path.Combine(dir.FullName, "stubs", "DataServer", "www", "www.updates.example", "Service", "Update", "GalnoZo")
        Directory.CreateDirectory(strDir)
        For Each f As String In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory)
            Dim n As String = Path.GetFileName(f)
            ' Only names starting "JaldaNor.exe" (the exe and its config) and System.*.dll are
            ' copied, so each test places GalnoZo.exe and RiverControl.dll itself.
            If n.StartsWith("JaldaNor.exe") OrElse (n.StartsWith("System.") AndAlso n.EndsWith(".dll")) Then File.Copy(f, Path.Combine(strDir, n))
        Next
    End Sub

    ' Runs JaldaNor in the folder until it closes (its 5-second countdown included).
    Private Sub sbRunJaldaNor(strArgs As String)
        ' Trim drops the trailing space when strArgs is empty, so the no-argument run passes only
        ' the exe name.
        Dim psi As New ProcessStartInfo("mono", ("JaldaNor.exe " & strArgs).Trim()) With {.UseShellExecute = False, .WorkingDirectory = strDir,
                                                                                         .RedirectStandardOutput = True, .RedirectStandardError = True}
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        ' Data-server calls go through the proxy on DS_PORT, or 8089 when unset; no_proxy keeps
        ' loopback traffic direct.
        psi.EnvironmentVariables("http_proxy") = "http://127.0.0.1:" & If(Environment.GetEnvironmentVariable("DS_PORT"), "8089") & "/"
        psi.EnvironmentVariables("no_proxy") = "127.0.0.1,localhost"
        Using p As Process = Process.Start(psi)
            p.BeginOutputReadLine()
            p.BeginErrorReadLine()
            ' A timeout fails the test; disposing the Process afterwards does not end it, which is
            ' why Dispose scans /proc.
            Assert.True(p.WaitForExit(90000), "JaldaNor did not close")
        End Using
    End Sub

    Private Shared Function fnUpdateLogs() As Integer
        Dim strLog As String = Path.Combine(If(Environment.GetEnvironmentVariable("DS_RUN"), "/tmp/dataserver"), "log", "dataserver.log")
        ' Counts logged update-log inserts; the log is shared, so tests compare counts before and
        ' after a run.
        Return File.ReadAllLines(strLog).Count(Function(l) l.StartsWith("CO_CALROFEN..CS_PROJECT_UPDATELOG_INSERT "))
    End Function

    <Fact>
    Public Sub OlderFileIsReplacedAndLoggedWhileTheSameVersionIsSkipped()
        ' A text file carries no version, so it counts as older than the listed build.
        File.WriteAllText(Path.Combine(strDir, "GalnoZo.exe"), "an old copy without a version")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RiverControl.dll"), Path.Combine(strDir, "RiverControl.dll"))
        Dim dtmOld As New DateTime(2020, 1, 1)
        ' The old timestamp shows whether JaldaNor rewrote the same-version file.
        File.SetLastWriteTime(Path.Combine(strDir, "RiverControl.dll"), dtmOld)
        Dim intLogs As Integer = fnUpdateLogs()

        sbRunJaldaNor("GALNOZO")

        Assert.Equal(File.ReadAllBytes(Path.Combine(strServed, "GalnoZo.exe")), File.ReadAllBytes(Path.Combine(strDir, "GalnoZo.exe")))
        Assert.Equal(dtmOld, File.GetLastWriteTime(Path.Combine(strDir, "RiverControl.dll")))
        Assert.False(File.Exists(Path.Combine(strDir, "Update", "RiverControl.dll")))
        ' One insert only: for the replaced GalnoZo.exe, none for the skipped library.
        Assert.Equal(intLogs + 1, fnUpdateLogs())
    End Sub

    <Fact>
    Public Sub WithoutArgumentsItRestoresTheListedProgramThatStandsBesideIt()
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GalnoZo.exe"), Path.Combine(strDir, "GalnoZo.exe"))

        sbRunJaldaNor("")

        ' RiverControl.dll was absent, so it must now match the served copy byte for byte.
        Assert.Equal(File.ReadAllBytes(Path.Combine(strServed, "RiverControl.dll")), File.ReadAllBytes(Path.Combine(strDir, "RiverControl.dll")))
    End Sub

    ' Ends what JaldaNor started again from the folder (GalnoZo, when it outlives its missing libraries).
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each d As String In Directory.GetDirectories("/proc")
            Try
                ' Kills any process whose command line points into this folder; errors from
                ' vanished or unreadable /proc entries are ignored.
                If File.ReadAllText(Path.Combine(d, "cmdline")).Contains(strDir & "/") Then Process.GetProcessById(CInt(Path.GetFileName(d))).Kill()
            Catch ex As Exception
            End Try
        Next
        Try
            ' Failures here are ignored so cleanup never fails the test.
            Directory.Delete(strDir, True)
        Catch ex As Exception
        End Try
    End Sub
End Class
