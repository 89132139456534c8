''' <summary>
''' Modal message form: fnSetMessage fills the text box, and setting DialogResult OK closes the
''' dialog.
''' </summary>
Public Class frmTutorialMessage
    Public Sub fnSetMessage(ByVal strMessage As String)
        txtMessage.Text = strMessage
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
