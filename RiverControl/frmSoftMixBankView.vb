''' <summary>The same bank-transfer instructions for the card-terminal purchase, to its seller's account.</summary>
Public Class frmSoftMixBankView
    Inherits frmCalroFenBankView

    Private Const BANK_ACCOUNT As String = "YOUR_TERMINAL_BANK_NAME YOUR_TERMINAL_ACCOUNT_NO (예금주: YOUR_TERMINAL_ACCOUNT_OWNER)"

    Public Sub New(intProjectKey As Integer, strUserName As String, intPrice As Integer, iconProgram As Icon)
        MyBase.New(intProjectKey, strUserName, intPrice, iconProgram, BANK_ACCOUNT)
    End Sub
End Class
