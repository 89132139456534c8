''' <summary>
''' Shows a card approval's date, number and amount, passed to the constructor and filled in on
''' load. The user picks a payment user and a print option; after OK sets DialogResult, the caller
''' reads both choices through the two getter functions.
''' </summary>
Public Class frmKsNetCancelReq
    Dim strAuthDate As String = ""
    Dim strAuthNum As String = ""
    Dim strAmount As String = ""

    Public Sub New(AuthDate As String, AuthNum As String, Amount As String)
        Call InitializeComponent()

        strAuthDate = AuthDate
        strAuthNum = AuthNum
        strAmount = Amount

    End Sub

    Private Sub frmKsNetCancelReq_Load(sender As Object, e As EventArgs) Handles Me.Load

        Call FUNC_COMBO.fnSetAutoComboLoginUserName(cboPaymentUserName, "미지정")

        txtAuthDate.Text = strAuthDate
        txtAuthNum.Text = strAuthNum
        ' CInt throws on an empty or non-numeric amount and rounds fractions, so "1500.6" becomes
        ' 1501 before being formatted.
        txtAmount.Text = RiverControl.RcUserLib.fnFormatComma(CStr(CInt(strAmount)))

    End Sub

    Public Function fnGetPayUserName() As String
        Return cboPaymentUserName.fnGetSelectedText
    End Function

    Public Function fnGetPrintTF() As Boolean
        Return chkPrintTF.Checked
    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' Setting DialogResult on a dialog shown with ShowDialog closes it and returns OK to the
        ' caller.
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
