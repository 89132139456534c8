''' <summary>
''' Shows how safe the password typed in SetTextBox is, and whether SetTextBoxPwd repeats it.
''' </summary>
Public Class rcPwdSafeGrade
    Inherits UserControl

    Private WithEvents txtPwd As TextBox
    Private WithEvents txtPwd2 As TextBox
    Private lblGrade As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft}

    Public Sub New()
        Controls.Add(lblGrade)
    End Sub

    Public Property SetTextBox As TextBox
        Get
            Return txtPwd
        End Get
        Set(value As TextBox)
            txtPwd = value
            sbShowGrade()
        End Set
    End Property

    Public Property SetTextBoxPwd As TextBox
        Get
            Return txtPwd2
        End Get
        Set(value As TextBox)
            txtPwd2 = value
            sbShowGrade()
        End Set
    End Property

    ''' <summary>
    ''' 0 for nothing typed, 1 for shorter than 6 characters (too short for the screens that check),
    ''' otherwise 1 plus the kinds of character used (lower case, upper case, digit, other), at most 4.
    ''' </summary>
    Friend Shared Function fnGetGrade(ByVal strPwd As String) As Integer
        If strPwd.Length = 0 Then Return 0
        If strPwd.Length < 6 Then Return 1
        Dim intKinds As Integer = 0
        If strPwd.Any(Function(c) Char.IsLower(c)) Then intKinds += 1
        If strPwd.Any(Function(c) Char.IsUpper(c)) Then intKinds += 1
        If strPwd.Any(Function(c) Char.IsDigit(c)) Then intKinds += 1
        If strPwd.Any(Function(c) Not Char.IsLetterOrDigit(c)) Then intKinds += 1
        Return Math.Min(1 + intKinds, 4)
    End Function

    Private Sub sbShowGrade() Handles txtPwd.TextChanged, txtPwd2.TextChanged
        Dim strPwd As String = If(txtPwd?.Text, "")
        Select Case fnGetGrade(strPwd)
            Case 0 : lblGrade.Text = "" : lblGrade.ForeColor = Color.Gray
            Case 1 : lblGrade.Text = "안전도: 사용불가" : lblGrade.ForeColor = Color.Red
            Case 2 : lblGrade.Text = "안전도: 낮음" : lblGrade.ForeColor = Color.OrangeRed
            Case 3 : lblGrade.Text = "안전도: 보통" : lblGrade.ForeColor = Color.DarkOrange
            Case Else : lblGrade.Text = "안전도: 높음" : lblGrade.ForeColor = Color.Green
        End Select
        If txtPwd2 IsNot Nothing AndAlso txtPwd2.Text.Length > 0 AndAlso txtPwd2.Text <> strPwd Then
            lblGrade.Text = "비밀번호 불일치" : lblGrade.ForeColor = Color.Red
        End If
    End Sub
End Class
