''' <summary>
''' A colour swatch with a button (caption fnSetText) that opens the colour dialog. The colour goes
''' to and from the database as an ARGB Integer.
''' </summary>
Public Class rcColorPicker
    Inherits UserControl

    Private pnlColor As New Panel With {.Dock = DockStyle.Left, .Width = 24, .BorderStyle = BorderStyle.FixedSingle, .BackColor = Color.White}
    Private WithEvents btnPick As New Button With {.Dock = DockStyle.Fill, .Text = "변경"}

    Public Sub New()
        Controls.Add(btnPick)
        Controls.Add(pnlColor)
    End Sub

    Public Property fnSetText As String
        Get
            Return btnPick.Text
        End Get
        Set(value As String)
            btnPick.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Takes the stored ARGB value; anything that is not a number leaves the colour as it is.
    ''' </summary>
    Public Sub fnSetColor(ByVal value As Object)
        If IsNumeric(value) Then pnlColor.BackColor = Color.FromArgb(CInt(value))
    End Sub

    Public Function fnGetColor() As Integer
        Return pnlColor.BackColor.ToArgb
    End Function

    Private Sub btnPick_Click(sender As Object, e As EventArgs) Handles btnPick.Click
        Using dlg As New ColorDialog With {.Color = pnlColor.BackColor, .FullOpen = True}
            If dlg.ShowDialog(Me) = DialogResult.OK Then pnlColor.BackColor = dlg.Color
        End Using
    End Sub
End Class
