' Paints the panel background as a filled box with a one-pixel outline and a 30-pixel vertical
' gradient band near its top. The corners are square when the diameter is 0 and rounded otherwise.
' OnPaintBackground derives the outline and band rectangles from the client area. It then uses
' either the plain Graphics rectangle calls or the two rounded-shape helpers. The color and
' diameter properties share their fields with the painting code and call Invalidate, so each
' change repaints.
Imports System.Drawing.Drawing2D

<ToolboxBitmap(GetType(Panel))>
Public Class RiverPanel
    Inherits Panel
    Private colGradient As Color = Color.FromArgb(246, 245, 242)
    Private colGradientEnd As Color = Color.White
    Private colOutLine As Color = Color.FromArgb(180, 180, 180)
    ''' <summary>
    ''' Corner diameter in pixels. 0 selects square corners; any other value is clamped to the box
    ''' size when painting.
    ''' </summary>
    Private intDiameter As Integer = 0
    Public Sub New()
        MyBase.New()
        ' Every rectangle is derived from the current client size, so a resize must repaint.
        Me.ResizeRedraw = True
        Me.SetStyle((ControlStyles.OptimizedDoubleBuffer Or ControlStyles.EnableNotifyMessage), True)
        Me.DoubleBuffered = True 'Magically performing
    End Sub
    Public Property fnSetGradientColor() As Color
        Get
            Return Me.colGradient
        End Get
        Set(ByVal Value As Color)
            Me.colGradient = Value
            Invalidate()
        End Set
    End Property
    Public Property fnSetGradientColorEnd() As Color
        Get
            Return Me.colGradientEnd
        End Get
        Set(ByVal Value As Color)
            Me.colGradientEnd = Value
            Invalidate()
        End Set
    End Property
    Public Property fnSetOutLineColor() As Color
        Get
            Return Me.colOutLine
        End Get
        Set(ByVal Value As Color)
            Me.colOutLine = Value
            Invalidate()
        End Set
    End Property
    Public Property fnSetDiameter() As Integer
        Get
            Return Me.intDiameter
        End Get
        Set(ByVal Value As Integer)
            Me.intDiameter = Value
            Invalidate()
        End Set
    End Property
    Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaintBackground(e)
        Dim rctDraw As Rectangle = Nothing
        Dim rctGradient As Rectangle = Nothing
        Dim brushTransparent As New SolidBrush(Color.Transparent)
        Dim brushBG As New SolidBrush(colGradientEnd)
        Dim penOutLine As New Pen(colOutLine)
        Dim brushGradient As LinearGradientBrush = Nothing
        Try
            ' Docked panels use the client area as it is. Undocked ones get a width and height of
            ' at least 1.
            If Not Me.Dock = DockStyle.None Then
                rctDraw = Me.ClientRectangle
                rctGradient = Me.ClientRectangle
            Else
                rctDraw.X = Me.ClientRectangle.X
                rctDraw.Y = Me.ClientRectangle.Y
                If Me.ClientRectangle.Width > 0 Then rctDraw.Width = Me.ClientRectangle.Width Else rctDraw.Width = 1
                If Me.ClientRectangle.Height > 0 Then rctDraw.Height = Me.ClientRectangle.Height Else rctDraw.Height = 1
                rctGradient = rctDraw
            End If
            'Adapt the size of the client area
            If rctDraw.Width > 1 Then rctDraw.Width -= 1
            ' With the width step above, this shrinks the outline box by one pixel, because
            ' DrawRectangle covers Width+1 by Height+1 pixels. A 200x100 client gives a 199x99
            ' box.
            If rctDraw.Height > 1 Then rctDraw.Height -= 1
            ' A zero-sized side was set to 1 and not shrunk. This makes it 2, and the minimums
            ' below raise it to 4.
            If Me.ClientRectangle.Width = 0 Then rctDraw.Width += 1
            If Me.ClientRectangle.Height = 0 Then rctDraw.Height += 1
            If rctDraw.Width < 4 Then rctDraw.Width = 4
            If rctDraw.Height < 4 Then rctDraw.Height = 4
            If rctGradient.Width < 4 Then rctGradient.Width = 4
            If rctGradient.Height < 4 Then rctGradient.Height = 4
            ' The band is inset 2 pixels from the left and top, is 4 pixels narrower than the
            ' client, and is always 30 high. A 200x100 client gives a 196x30 band at (2,2); widths
            ' of 4 or less become 1.
            rctGradient.X += 2
            rctGradient.Y += 2
            If rctGradient.Width > 4 Then rctGradient.Width -= 4 Else rctGradient.Width = 1
            rctGradient.Height = 30
            brushGradient = New LinearGradientBrush(rctGradient, colGradient, colGradientEnd, LinearGradientMode.Vertical)
            e.Graphics.FillRectangle(brushTransparent, rctDraw)
            If intDiameter = 0 Then
                e.Graphics.FillRectangle(brushBG, rctDraw)
                e.Graphics.FillRectangle(brushGradient, rctGradient)
                e.Graphics.DrawRectangle(penOutLine, rctDraw)
            Else
                Dim intDiam As Integer = intDiameter
                ' For example, diameter 50 on a 199x20 box becomes 20. The band then uses the
                ' smallest of that value and its own two sides.
                If intDiam > rctDraw.Width Or intDiam > rctDraw.Height Then
                    intDiam = Math.Min(rctDraw.Width, rctDraw.Height)
                End If
                ' Only the outline is anti-aliased, and e.Graphics keeps that mode afterwards.
                e.Graphics.SmoothingMode = SmoothingMode.HighSpeed
                FillRoundedRectangle(e.Graphics, rctDraw, intDiam, brushBG)
                FillRoundedRectangle(e.Graphics, rctGradient, Math.Min(intDiam, Math.Min(rctGradient.Width, rctGradient.Height)), brushGradient)
                e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
                DrawRoundedRectangle(e.Graphics, rctDraw, intDiam, penOutLine)
            End If
        Catch ex As Exception
            RcReport.fnErrorReportMyself("RiverPanel", ex, "")
        Finally
            brushTransparent.Dispose()
            brushBG.Dispose()
            penOutLine.Dispose()
            brushGradient.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Fills four corner quarter-pies plus top, middle and bottom strips. For r=(0,0,100,40) and
    ''' d=20, the strips are (10,0,80,10), (0,10,100,20) and (10,30,80,10). CInt rounds d/2 to even,
    ''' so d=5 gives 2.
    ''' </summary>
    Public Sub FillRoundedRectangle(ByVal g As Graphics, ByVal r As Rectangle, ByVal d As Integer, ByVal b As Brush)
        g.FillPie(b, r.X, r.Y, d, d, 180, 90)
        g.FillPie(b, r.X + r.Width - d, r.Y, d, d, 270, 90)
        g.FillPie(b, r.X, r.Y + r.Height - d, d, d, 90, 90)
        g.FillPie(b, r.X + r.Width - d, r.Y + r.Height - d, d, d, 0, 90)
        g.FillRectangle(b, CInt(r.X + d / 2), r.Y, r.Width - d, CInt(d / 2))
        g.FillRectangle(b, r.X, CInt(r.Y + d / 2), r.Width, r.Height - d)
        g.FillRectangle(b, CInt(r.X + d / 2), CInt(r.Y + r.Height - d / 2), r.Width - d, CInt(d / 2))
    End Sub

    ''' <summary>
    ''' Joins four corner arcs with straight lines. The right and bottom lines sit at X+Width and
    ''' Y+Height, the same extent DrawRectangle covers in the square case.
    ''' </summary>
    Public Sub DrawRoundedRectangle(ByVal g As Graphics, ByVal r As Rectangle, ByVal d As Integer, _
                                    ByVal p As Pen)
        g.DrawArc(p, r.X, r.Y, d, d, 180, 90)
        g.DrawLine(p, CInt(r.X + d / 2), r.Y, CInt(r.X + r.Width - d / 2), r.Y)
        g.DrawArc(p, r.X + r.Width - d, r.Y, d, d, 270, 90)

        g.DrawLine(p, r.X, CInt(r.Y + d / 2), r.X, CInt(r.Y + r.Height - d / 2))
        g.DrawLine(p, r.X + r.Width, CInt(r.Y + d / 2), _
                    r.X + r.Width, CInt(r.Y + r.Height - d / 2))
        g.DrawLine(p, CInt(r.X + d / 2), r.Y + r.Height, _
                    CInt(r.X + r.Width - d / 2), r.Y + r.Height)

        g.DrawArc(p, r.X, r.Y + r.Height - d, d, d, 90, 90)
        g.DrawArc(p, r.X + r.Width - d, r.Y + r.Height - d, d, d, 0, 90)
    End Sub
    Protected Overrides Sub OnNotifyMessage(ByVal m As System.Windows.Forms.Message)
        ' Messages with code &H14 skip the base notification handler; all others pass through.
        If m.Msg <> &H14 Then
            MyBase.OnNotifyMessage(m)
        End If
    End Sub
End Class
