Imports System.IO
Imports System.Reflection
Imports Xunit

''' <summary>
''' Login through frmLogin's own code (its Load, its login button) against the data server stand-in
''' and its seed (stubs/DataServer/seed.sql: fitowner / fit1234, blocked / fit1234).
''' </summary>
<Collection("DataServer")>
Public Class LoginTests
    Private ReadOnly messages As New List(Of String)

    ' Opens the form, types the id and password, clicks the login button and answers every dialog
    ' the login opens, keeping the texts it showed.
    Private Function fnLogin(strId As String, strPwd As String) As GalnoZo.frmLogin
        Dim frm As New GalnoZo.frmLogin
        frm.Show()
        frm.txtUserId.Text = strId
        frm.txtUserPwd.Text = strPwd
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                     If f IsNot frm AndAlso f.Modal Then
                                         messages.Add(fnTexts(f))
                                         f.DialogResult = DialogResult.OK
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm.btnLogin, {EventArgs.Empty})
        tmr.Stop()
        Return frm
    End Function

    Private Shared Function fnTexts(c As Control) As String
        Return c.Text & " " & String.Join(" ", c.Controls.Cast(Of Control).Select(Function(x) fnTexts(x)))
    End Function

    Private Shared Function fnLoginCalls() As Integer
        Dim strLog As String = Path.Combine(If(Environment.GetEnvironmentVariable("DS_RUN"), "/tmp/dataserver"), "log", "dataserver.log")
        Return File.ReadAllLines(strLog).Count(Function(l) l.StartsWith("CS_USER_LOGIN "))
    End Function

    <Fact>
    Public Sub SeededOwnerGetsIn()
        Using frm = fnLogin("fitowner", "fit1234")
            Assert.Equal(DialogResult.OK, frm.DialogResult)
            Assert.Equal(100, CInt(GalnoZo.VARS.VARS_LOGIN_USER_KEY))
            Assert.Equal(0, CInt(GalnoZo.VARS.VARS_LOGIN_LOGINUSER_KEY))
            Assert.NotEqual("", GalnoZo.DBREQ.VARS_SERVER_AUTH_ID)
        End Using
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefused()
        Using frm = fnLogin("fitowner", "wrong")
            Assert.NotEqual(DialogResult.OK, frm.DialogResult)
            Assert.Contains(messages, Function(m) m.Contains("일치하는 정보가 없습니다."))
        End Using
    End Sub

    <Fact>
    Public Sub RestrictedAccountIsRefused()
        Using frm = fnLogin("blocked", "fit1234")
            Assert.NotEqual(DialogResult.OK, frm.DialogResult)
            Assert.Contains(messages, Function(m) m.Contains("입력한 계정은 이용 제한 조치되었습니다."))
        End Using
    End Sub

    <Fact>
    Public Sub EmptyIdIsCaughtBeforeAnyCall()
        Dim intCalls As Integer = fnLoginCalls()
        Using frm = fnLogin("", "fit1234")
            Assert.Contains(messages, Function(m) m.Contains("아이디를 입력하여 주세요."))
            Assert.Equal(intCalls, fnLoginCalls())
        End Using
    End Sub

    ' GalnoZo's Main reads and saves its settings at every start (CONFIG_DUMMY_CHECK). Run as a user runs it (its
    ' user.config kept in a folder of this test's), the file that the next start loads over GalnoZo.exe.config must
    ' hold what it saved, and the defaults it never read (CONFIG_CID_USEDIV "Z": no caller-ID device).
    <Fact>
    Public Sub SettingsSavedAtOneStartAreThereForTheNext()
        Dim strHome As String = Path.Combine(Path.GetTempPath(), "galnozo-settings-" & Guid.NewGuid().ToString("N"))
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GalnoZo.exe") & """") With {.UseShellExecute = False}
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        psi.EnvironmentVariables("XDG_DATA_HOME") = strHome
        psi.EnvironmentVariables("XDG_CONFIG_HOME") = strHome
        psi.EnvironmentVariables("http_proxy") = "http://127.0.0.1:" & If(Environment.GetEnvironmentVariable("DS_PORT"), "8089") & "/"
        psi.EnvironmentVariables("no_proxy") = "127.0.0.1,localhost"
        Dim fnSaved = Function(strName As String) As String
                          Dim f As String = If(Directory.Exists(strHome), Directory.GetFiles(strHome, "user.config", SearchOption.AllDirectories).FirstOrDefault(), Nothing)
                          If f Is Nothing Then Return Nothing
                          Return XDocument.Parse(File.ReadAllText(f)).Descendants("setting").Where(Function(x) x.@name = strName).Select(Function(x) x.Value.Trim()).FirstOrDefault()
                      End Function
        Dim strStamp As String = Now.ToString("yyyyMMddHHmmss")
        Using p As Process = Process.Start(psi)
            Dim dtUntil As Date = Now.AddSeconds(60)
            While String.IsNullOrEmpty(fnSaved("CONFIG_DUMMY_CHECK")) AndAlso Now < dtUntil AndAlso Not p.HasExited
                Threading.Thread.Sleep(200)
            End While
            If Not p.HasExited Then p.Kill()
        End Using
        Assert.True(fnSaved("CONFIG_DUMMY_CHECK") >= strStamp)
        Assert.Equal("Z", fnSaved("CONFIG_CID_USEDIV"))
        Directory.Delete(strHome, True)
    End Sub

    ' 어텐드앱 출입 팝업 알림 kept on (출입 설정): the next login still opens the main window. The notify server is
    ' reached by SqlClient alone, and the data service's HTTP path gives no connection string for it.
    <Fact>
    Public Sub MainWindowOpensWithAttendNotifyOn()
        fnLogin("fitowner", "fit1234").Dispose()
        GalnoZo.My.MySettings.Default.CONFIG_ATTEND_NOTIFY_TF = True
        Try
            Using mdi As New GalnoZo.frmMainMdi
                sbAnswering(AddressOf mdi.Show, Function(f) False)
                Assert.True(mdi.Visible)
            End Using
        Finally
            GalnoZo.My.MySettings.Default.CONFIG_ATTEND_NOTIFY_TF = False
        End Try
    End Sub

    ' 로그아웃, then the next login: the KT caller-ID control (stubs/CallerId, registered as regsvr32 registers it) logs
    ' out and leaves with the first login, and the next login's control is the only one.
    <Fact>
    Public Sub LoggingInAgainKeepsOneCallerIdControl()
        fnLogin("fitowner", "fit1234").Dispose()
        Dim blnRegistered As Boolean = RiverControl.RcUserLib.fnOcxTF("KTPCBiz").Length > 0
        If Not blnRegistered Then Microsoft.Win32.Registry.ClassesRoot.CreateSubKey("KTPCBiz.KTPCBizX\CLSID").SetValue("", "{00000000-0000-0000-0000-0000000000A1}")
        CallerId.CidAccounts.Add("cidrelogin", "pw", "0212345678")
        Dim settings = GalnoZo.My.MySettings.Default
        settings.CONFIG_CID_USEDIV = "A" : settings.CONFIG_CID_ID = "cidrelogin" : settings.CONFIG_CID_PW = "pw"
        ' Every dialog is answered OK (the tutorial shows one form again and again), and the login dialog logs in once.
        Dim blnTyped As Boolean = False
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                     Dim frm = TryCast(f, GalnoZo.frmLogin)
                                     If frm Is Nothing Then
                                         If f.Modal Then f.DialogResult = DialogResult.OK
                                     ElseIf Not blnTyped Then
                                         blnTyped = True
                                         frm.txtUserId.Text = "fitowner"
                                         frm.txtUserPwd.Text = "fit1234"
                                         frm.BeginInvoke(Sub() sbClick(frm.btnLogin))
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        Try
            Using mdi As New GalnoZo.frmMainMdi
                mdi.Show()
                sbWait(mdi.BackgroundWorker1)
                Dim ctlFirst As Control = mdi.Controls("KTCID")
                GetType(GalnoZo.frmMainMdi).GetMethod("sbCallLogout", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(mdi, Nothing)
                sbWait(mdi.BackgroundWorker1)
                Assert.True(ctlFirst.IsDisposed)
                Assert.Equal(1, mdi.Controls.Cast(Of Control).Count(Function(c) c.Name = "KTCID"))
                Assert.True(GalnoZo.VARS_CID.VAR_CID_OPEN)
            End Using
        Finally
            tmr.Dispose()
            settings.CONFIG_CID_USEDIV = "Z" : settings.CONFIG_CID_ID = "" : settings.CONFIG_CID_PW = ""
            settings.Save()
            If Not blnRegistered Then Microsoft.Win32.Registry.ClassesRoot.DeleteSubKeyTree("KTPCBiz.KTPCBizX")
        End Try
    End Sub
End Class
