''' <summary>
''' Three-way choice dialog: each button stores its code (0, 1 or 2), then sets an OK result that
''' ends a ShowDialog call, and the caller reads the code with fnGetVanDiv.
''' </summary>
Public Class frmKsNetVanCheck
    Dim intKsVanDiv As Integer = 0

    Public Sub New()
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Gives 0 when the form closes without a button press, the same as the first button, so check
    ''' DialogResult first.
    ''' </summary>
    Public Function fnGetVanDiv() As Integer
        Return intKsVanDiv
    End Function

    Private Sub btnKsVanDiv1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKsVanDiv1.Click
        '처음신청
        intKsVanDiv = 0
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnKsVanDiv2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKsVanDiv2.Click
        '타사가입
        intKsVanDiv = 1
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnKsVanDiv3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKsVanDiv3.Click
        '기존사용
        intKsVanDiv = 2
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
