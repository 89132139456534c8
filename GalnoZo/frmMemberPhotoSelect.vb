''' <summary>
''' Modal chooser where each button stores a photo method code, then sets DialogResult to OK, which
''' closes the dialog when shown with ShowDialog.
''' </summary>
Public Class frmMemberPhotoSelect

    ''' <summary>
    ''' Read by the caller afterwards: 1 for the message button, 0 for the file button, and also 0
    ''' by default.
    ''' </summary>
    Public Property intPhotoMethod As Integer = 0

    Private Sub btnFileSelect_Click(sender As Object, e As EventArgs) Handles btnFileSelect.Click
        Me.intPhotoMethod = 0
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnMsgSend_Click(sender As Object, e As EventArgs) Handles btnMsgSend.Click
        Me.intPhotoMethod = 1
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
