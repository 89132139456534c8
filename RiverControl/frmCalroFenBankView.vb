''' <summary>
''' Bank-transfer (무통장 입금) instructions for a vendor payment: the account, the depositor name
''' and the amount. It takes no money; the deposit is confirmed later by the vendor.
''' </summary>
Public Class frmCalroFenBankView
    Inherits frmRcDialog

    Private Const BANK_ACCOUNT As String = "YOUR_BANK_NAME YOUR_ACCOUNT_NO (예금주: YOUR_ACCOUNT_OWNER)"

    Public Sub New(strUserName As String, intPrice As Integer, iconProgram As Icon)
        Me.New(0, strUserName, intPrice, iconProgram)
    End Sub

    Public Sub New(intProjectKey As Integer, strUserName As String, intPrice As Integer, iconProgram As Icon)
        Me.New(intProjectKey, strUserName, intPrice, iconProgram, BANK_ACCOUNT)
    End Sub

    Protected Sub New(intProjectKey As Integer, strUserName As String, intPrice As Integer, iconProgram As Icon, strBankAccount As String)
        fnSetNotice("무통장 입금 안내", iconProgram,
                    "입금 계좌: " & strBankAccount & vbCrLf &
                    "입금자명: " & If(strUserName.Length > 0, strUserName, "가입자 이름") & vbCrLf &
                    "입금 금액: " & If(intPrice > 0, RcUserLib.fnFormatComma(intPrice) & "원", "결제할 금액") & vbCrLf & vbCrLf &
                    "입금하신 뒤 [입금 확인 요청]으로 알려 주시면 확인 후 처리해 드립니다." & vbCrLf &
                    "입금자명이 다르면 확인이 늦어질 수 있습니다.")
    End Sub
End Class
