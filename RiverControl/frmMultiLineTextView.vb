''' <summary>
''' Read-only popup that shows the whole text of a multiline RiverTextBox. It closes with Esc or
''' when it loses focus.
''' </summary>
Public Class frmMultiLineTextView
    Inherits frmRcDialog

    Private txtView As TextBox

    Public Sub New()
        sbSetForm("내용 보기", Nothing, 420, 300)
        FormBorderStyle = FormBorderStyle.SizableToolWindow
        StartPosition = FormStartPosition.Manual
        txtView = fnAddTextView("", 0, 0, 420, 300)
        txtView.Dock = DockStyle.Fill
    End Sub

    Public Property strTextView As String
        Get
            Return txtView.Text
        End Get
        Set(value As String)
            txtView.Text = value
            txtView.Select(0, 0)
        End Set
    End Property

    Private Sub frmMultiLineTextView_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub frmMultiLineTextView_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        Close()
    End Sub
End Class
