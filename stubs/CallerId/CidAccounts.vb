' Part of the caller-ID stand-ins (KT and LG U+ controls): the line accounts their logins answer against.
' Filled from the environment variable CID_ACCOUNTS ("id/password/own number;..."), or by a test through Add.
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

End Namespace
