Imports System.IO
Imports System.Net
Imports System.Runtime.Serialization
Imports Xunit

''' <summary>
''' Starts the outside-server stand-ins as .ci/run does (stubs/DataServer/start.sh) and sends this
''' process's web requests through the data server, as http_proxy does for the program.
''' </summary>
Public Class DataServerFixture
    Public Sub New()
        Dim dir As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While Not File.Exists(Path.Combine(dir.FullName, "stubs", "DataServer", "start.sh"))
            dir = dir.Parent
            If dir Is Nothing Then Throw New FileNotFoundException("stubs/DataServer/start.sh is not above " & AppDomain.CurrentDomain.BaseDirectory)
        End While
        Dim psi As New ProcessStartInfo("bash", """" & Path.Combine(dir.FullName, "stubs", "DataServer", "start.sh") & """")
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        Using p As Process = Process.Start(psi)
            p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New Exception("stubs/DataServer/start.sh failed")
        End Using
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & If(Environment.GetEnvironmentVariable("DS_PORT"), "8089") & "/", True)
    End Sub
End Class

<CollectionDefinition("DataServer")>
Public Class DataServerCollection
    Implements ICollectionFixture(Of DataServerFixture)
End Class

''' <summary>The updater's own request code (frmAutoUpdater.fnGetServerReqSelect) against the data server.</summary>
<Collection("DataServer")>
Public Class DataServerTests
    Const BASE_URL As String = "http://updates.example/Service/App/V3_SelectData.aspx"

    ' The request code touches no state of the form, so the form is not constructed (no display needed).
    Private ReadOnly frm As JaldaNor.frmAutoUpdater = CType(FormatterServices.GetUninitializedObject(GetType(JaldaNor.frmAutoUpdater)), JaldaNor.frmAutoUpdater)

    <Fact>
    Public Sub UpdaterRequestWithTheCodesKeyIsAnswered()
        Dim dt As DataTable = frm.fnGetServerReqSelect(False, BASE_URL, "ZALSANIX", "YOUR_AES_KEY", "", "", "CO_CALROFEN..CS_DEF_FTP_SELECT",
                                                       New SqlClient.SqlParameter("@ProjectKey", 31))
        Assert.NotNull(dt)
    End Sub

    <Fact>
    Public Sub UpdaterRequestWithAnotherKeyIsRefused()
        Dim ex = Assert.ThrowsAny(Of Exception)(Function() frm.fnGetServerReqSelect(False, BASE_URL, "ZALSANIX", "ANOTHER_KEY", "", "", "CO_CALROFEN..CS_DEF_FTP_SELECT",
                                                                                  New SqlClient.SqlParameter("@ProjectKey", 31)))
        Assert.StartsWith("fnGetServerReqSelect Error2", ex.Message)
    End Sub
End Class
