''' <summary>
''' Choice dialog whose two buttons each store a code (0 or 1) and end a ShowDialog call with OK;
''' the caller then reads the stored code through fnGetComDiv.
''' </summary>
Public Class frmKsNetRegister
    Dim intComDiv As Integer = 0

    Public Sub New()
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The field starts at 0, so a dialog closed without a button also yields 0; only an OK result
    ''' tells the two cases apart.
    ''' </summary>
    Public Function fnGetComDiv() As Integer
        Return intComDiv
    End Function

    Private Sub btnCompanyDiv1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompanyDiv1.Click
        intComDiv = 0
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Private Sub btnCompanyDiv2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompanyDiv2.Click
        intComDiv = 1
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
