''' <summary>
''' A hint line: an info mark followed by the text set in fnSetText.
''' </summary>
Public Class rcCommentLabel
    Inherits UserControl

    Private strText As String = ""

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        ' This is the caption's default colour; the info mark keeps its own fixed colours.
        ForeColor = Color.DimGray
    End Sub

    Public Property fnSetText As String
        Get
            Return strText
        End Get
        Set(value As String)
            strText = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' The 13-pixel mark is centred vertically at x 1. For a height of 20, its top is at 3.
        Dim y As Integer = (Height - 14) \ 2
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        e.Graphics.FillEllipse(Brushes.SteelBlue, 1, y, 13, 13)
        TextRenderer.DrawText(e.Graphics, "i", Font, New Rectangle(1, y, 13, 13), Color.White, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPadding)
        ' The caption starts at x 18, after the mark. It wraps at word breaks and ends with an
        ' ellipsis when it overflows the height.
        TextRenderer.DrawText(e.Graphics, strText, Font, New Rectangle(18, 0, Width - 18, Height), ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak Or TextFormatFlags.EndEllipsis)
    End Sub
End Class
