''' <summary>
''' A horizontal dotted separator drawn across the middle of the control.
''' </summary>
Public Class rcDottedLine
    Inherits UserControl

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        TabStop = False
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Using pn As New Pen(Color.DarkGray)
            pn.DashStyle = Drawing2D.DashStyle.Dot
            e.Graphics.DrawLine(pn, 0, Height \ 2, Width, Height \ 2)
        End Using
    End Sub
End Class
