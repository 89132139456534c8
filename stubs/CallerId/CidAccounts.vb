' Part of the caller-ID stand-ins (KT and LG U+ controls): the line accounts their logins answer against.
' Filled from the environment variable CID_ACCOUNTS ("id/password/own number;..."), or by a test through Add.
' CidLine is the telephone line: calls and texts arrive as files put in the folder CID_LINE names.
Namespace Global.CallerId

    Public Class CidAccount
        Public Property Id As String
        Public Property Password As String
        Public Property Number As String
    End Class

    Public Module CidAccounts
        Public ReadOnly Accounts As New Dictionary(Of String, CidAccount)(StringComparer.OrdinalIgnoreCase)

        Sub New()
            For Each strItem In (If(Environment.GetEnvironmentVariable("CID_ACCOUNTS"), "")).Split(";"c)
                Dim arr() As String = strItem.Split("/"c)
                If arr.Length >= 2 AndAlso arr(0).Length > 0 Then Add(arr(0), arr(1), If(arr.Length > 2, arr(2), ""))
            Next
        End Sub

        Public Sub Add(strId As String, strPwd As String, strNumber As String)
            Accounts(strId) = New CidAccount With {.Id = strId, .Password = strPwd, .Number = strNumber}
        End Sub

        ' 200 ok, 401 unknown id, 405 wrong password (the KT result codes the program handles).
        Friend Function fnCheck(strId As String, strPwd As String) As Integer
            If strId Is Nothing OrElse Not Accounts.ContainsKey(strId) Then Return 401
            If Accounts(strId).Password <> strPwd Then Return 405
            Return 200
        End Function
    End Module

    ' While the control is logged in, a Timer on the UI thread reads each file of the folder CID_LINE names
    ' (in name order), deletes it and raises one event per line "NAME arguments" (the names each control
    ' takes are at the top of its file), e.g. echo 'CID 201 01055550001 0212345678' > $CID_LINE/1
    Public Module CidLine
        Public Sub Watch(ctl As Control, fnLoggedIn As Func(Of Boolean), sbRaise As Action(Of String, String))
            Dim strDir As String = Environment.GetEnvironmentVariable("CID_LINE")
            If String.IsNullOrEmpty(strDir) Then Return
            Dim tmr As New Timer With {.Interval = 500}
            AddHandler tmr.Tick, Sub()
                                     If Not fnLoggedIn() OrElse Not IO.Directory.Exists(strDir) Then Return
                                     tmr.Stop()
                                     Try
                                         For Each strFile In IO.Directory.GetFiles(strDir).OrderBy(Function(f) f)
                                             If New IO.FileInfo(strFile).Length = 0 Then Continue For ' still being written
                                             Dim arrLines() As String = IO.File.ReadAllLines(strFile)
                                             IO.File.Delete(strFile)
                                             For Each strLine In arrLines
                                                 Dim arr() As String = strLine.Trim.Split(New Char() {" "c}, 2)
                                                 If arr(0).Length > 0 Then sbRaise(arr(0).ToUpper, If(arr.Length > 1, arr(1), ""))
                                             Next
                                         Next
                                     Finally
                                         If Not ctl.IsDisposed Then tmr.Start()
                                     End Try
                                 End Sub
            AddHandler ctl.Disposed, Sub() tmr.Dispose()
            tmr.Start()
        End Sub
    End Module

End Namespace
