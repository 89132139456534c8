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
End Class
