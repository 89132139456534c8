Imports System.Data.SqlClient
Imports System.Net
Imports System.Threading
Imports Xunit

' GalnoZo's global modules: FCM keys, the server selectors, SMS/Kakao sends through DBCONN,
' age on the home calendar, and the My.Settings / My.Resources the forms read.

''' <summary>
''' Answers every POST with one fixed XML reply, standing in for the data service; DBREQ's
''' requests reach it through WebRequest.DefaultWebProxy while it runs.
''' </summary>
Friend NotInheritable Class FakeDataService
    Implements IDisposable
    Private ReadOnly listener As New HttpListener
    ''' <summary>
    ''' The process-wide proxy is kept at construction, so Dispose can put it back; each
    ''' FakeDataService replaces it for every web request in the process.
    ''' </summary>
    Private ReadOnly oldProxy As IWebProxy = WebRequest.DefaultWebProxy
    ''' <summary>
    ''' Serve reads this field for each request, so a test can change the reply between calls.
    ''' </summary>
    Public Reply As String = "<NewDataSet />"
    ''' <summary>
    ''' The listener thread adds to this count with Interlocked; it counts every request, whatever
    ''' its method.
    ''' </summary>
    Public Posts As Integer = 0

    Public Sub New()
        ' Binding to port 0 makes the system choose a free port; the probe is stopped so
        ' HttpListener can take that port.
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        ' The "+" host accepts requests named for any host, so calls sent through the proxy to the
        ' real service address still arrive here.
        listener.Prefixes.Add("http://+:" & port & "/")
        listener.Start()
        ' The thread is a background thread, so it cannot keep the test process alive.
        Dim t As New Thread(AddressOf Serve) With {.IsBackground = True}
        t.Start()
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port & "/")
    End Sub

    Private Sub Serve()
        Try
            While listener.IsListening
                ' GetContext blocks until the next request; after Close it throws, and the empty
                ' Catch ends the thread quietly.
                Dim ctx = listener.GetContext()
                Interlocked.Increment(Posts)
                Dim body = Text.Encoding.UTF8.GetBytes(Reply)
                ctx.Response.ContentType = "text/xml"
                ctx.Response.OutputStream.Write(body, 0, body.Length)
                ctx.Response.Close()
            End While
        Catch ex As Exception
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The old proxy is put back before the listener closes, so no new request goes to a port
        ' that is shutting down.
        WebRequest.DefaultWebProxy = oldProxy
        listener.Close()
    End Sub
End Class

''' <summary>
''' xUnit runs the tests of one collection one after another, so tests that each swap the global
''' proxy never overlap.
''' </summary>
<Collection("DataService")>
Public Class GalnoZoSendTests
    <Fact>
    Public Sub SmsAndTalkSendsReachTheDataServiceWithoutSqlServer()
        Using svc As New FakeDataService
            svc.Reply = "<NewDataSet><item><Result>7</Result></item></NewDataSet>"
            ' Result 7 in the reply comes back as the send's return value.
            Assert.Equal(7, GalnoZo.FUNC_SMS.fnSmsSend("01012345678", "0212345678", "안녕하세요", 1, "홍길동", Now, ""))
            Assert.Equal(7, GalnoZo.FUNC_SMS.fnTalkSend("01012345678", "0212345678", "안녕하세요", 1, "홍길동", Now, "", "", "C009A", False))
            Assert.True(GalnoZo.FUNC_SMS.fnSmsSendAuto(1, 1, "", "", "", ""))
            Assert.True(svc.Posts >= 3)
        End Using
    End Sub

    <Fact>
    Public Sub SendWithoutAnAnswerCountsAsFailed()
        Using svc As New FakeDataService
            ' The default reply "<NewDataSet />" has no rows, and the send reports that as -4.
            Assert.Equal(-4, GalnoZo.FUNC_SMS.fnSmsSend("01012345678", "0212345678", "msg", 1, "", Now, ""))
        End Using
    End Sub

    <Fact>
    Public Sub ShortPhoneNumberIsRefusedBeforeSending()
        ' Five digits are refused with -3 before any request is made; no FakeDataService runs
        ' here.
        Assert.Equal(-3, GalnoZo.FUNC_SMS.fnSmsSend("01234", "0212345678", "msg", 1, "", Now, ""))
        Assert.Equal(-3, GalnoZo.FUNC_SMS.fnTalkSend("01234", "0212345678", "msg", 1, "", Now, "", "", "", False))
    End Sub

    <Fact>
    Public Sub FcmKeysLoadOnceFromTheDataService()
        Using svc As New FakeDataService
            ' The key is cleared first so that initFcmInfo actually queries the service.
            GalnoZo.VARS.VARS_FCM_APIKEY = ""
            svc.Reply = "<NewDataSet><item><FcmApiKey>key1</FcmApiKey><FcmSenderId>sender1</FcmSenderId></item></NewDataSet>"
            GalnoZo.VARS.initFcmInfo()
            Assert.Equal("key1", GalnoZo.VARS.VARS_FCM_APIKEY)
            Assert.Equal("sender1", GalnoZo.VARS.VARS_FCM_SENDERID)

            ' Once loaded, later calls (Main, then every login) do not query again.
            Dim posts = svc.Posts
            ' The reply is changed so that a second query, if one happened, would show up as key2.
            svc.Reply = "<NewDataSet><item><FcmApiKey>key2</FcmApiKey><FcmSenderId>sender2</FcmSenderId></item></NewDataSet>"
            GalnoZo.VARS.initFcmInfo()
            Assert.Equal(posts, svc.Posts)
            Assert.Equal("key1", GalnoZo.VARS.VARS_FCM_APIKEY)
        End Using
    End Sub
End Class

Public Class GalnoZoModuleTests
    <Fact>
    Public Sub ProjectKeyTravelsAs31()
        ' The HTTP path sends each parameter as Value.ToString.
        Assert.Equal("31", New SqlParameter("@ProjectKey", GalnoZo.DBCONN.ProjectDiv.GalnoZo).Value.ToString)
        Assert.Equal(GalnoZo.DBCONN.SV_MSG, CInt(GalnoZo.DBCONN.Connect_Type.MS_SMS))
        Assert.Equal(GalnoZo.DBCONN.SV_ZENSATEC, CInt(GalnoZo.DBCONN.CONNECTION_TYPE.GalnoZo))
    End Sub

    <Fact>
    Public Sub KoreanAgeNeedsOnlyTheYear()
        Dim y As Integer = Today.Year - 30
        ' With the last argument True, only the year counts and the birth year counts as 1: 30
        ' years back gives "31".
        Assert.Equal("31", GalnoZo.FUNC_COMMON.fnCalcAge(y, 0, 0, True))
        ' Without that flag, a month and day of 0 give no age.
        Assert.Equal("", GalnoZo.FUNC_COMMON.fnCalcAge(y, 0, 0))
        Assert.Equal("", GalnoZo.FUNC_COMMON.fnCalcAge(0, 5, 5, True))
    End Sub

    <Fact>
    Public Sub AgeDropsOneUntilTheBirthdayThisYear()
        Dim y As Integer = Today.Year - 30
        ' A birthday of 1 January has already passed this year, so the age is the full 30.
        Assert.Equal("30", GalnoZo.FUNC_COMMON.fnCalcAge(y, 1, 1))
        ' A birthday of 31 December has passed only on 31 December itself; on every other day the
        ' age is 29.
        Dim expected As String = If(Today.Month = 12 And Today.Day = 31, "30", "29")
        Assert.Equal(expected, GalnoZo.FUNC_COMMON.fnCalcAge(y, 12, 31))
    End Sub

    <Fact>
    Public Sub SettingsDefaultToTheSentinelsTheCodeTests()
        Dim s = Global.GalnoZo.My.MySettings.Default
        Assert.Equal("Z", s.Properties("CONFIG_CID_USEDIV").DefaultValue)          ' no caller-ID device
        Assert.Equal("A", s.Properties("CONFIG_HOME_DEFAULT").DefaultValue)        ' revenue calendar
        Assert.Equal("", s.Properties("CONFIG_AUTO_LOGIN_TF").DefaultValue)        ' auto-login off
        Assert.Equal("65001", s.Properties("CONFIG_EXCEL_CODEPAGE").DefaultValue)
    End Sub

    <Fact>
    Public Sub ResourcesLoadFromTheEmbeddedResx()
        Assert.IsType(Of Icon)(Global.GalnoZo.My.Resources.Resources.galnozo_icon)
        Assert.IsType(Of Bitmap)(Global.GalnoZo.My.Resources.Resources.login_logo)
    End Sub
End Class
