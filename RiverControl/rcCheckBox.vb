Imports System.ComponentModel

''' <summary>
''' A drawn check box with its caption in fnGetText. While EventEnabled is False it raises
''' neither CheckedChanged nor CheckClick.
''' </summary>
<DefaultEvent("CheckedChanged")>
Public Class rcCheckBox
    Inherits UserControl

    ''' <summary>
    ''' Raised whenever Checked changes, by a click or from code.
    ''' </summary>
    Public Event CheckedChanged()
    ''' <summary>
    ''' Raised after a click has toggled Checked.
    ''' </summary>
    Public Event CheckClick(ByVal sender As Object)

    Private blnChecked As Boolean = False
    Private strText As String = ""

    ''' <summary>
    ''' This switches off only the two events. Clicking still toggles Checked and repaints.
    ''' </summary>
    Public Property EventEnabled As Boolean = True

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        Cursor = Cursors.Hand
    End Sub

    Public Property Checked As Boolean
        Get
            Return blnChecked
        End Get
        Set(value As Boolean)
            ' Setting the current value does nothing: there is no repaint and no CheckedChanged.
            If blnChecked = value Then Exit Property
            blnChecked = value
            Invalidate()
            If EventEnabled Then RaiseEvent CheckedChanged()
        End Set
    End Property

    ''' <summary>
    ''' The caption, read and written.
    ''' </summary>
    Public Property fnGetText As String
        Get
            Return strText
        End Get
        Set(value As String)
            strText = value
            ' With AutoSize on, every caption change resizes the control to GetPreferredSize.
            If AutoSize Then Size = GetPreferredSize(Size.Empty)
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Text is the caption too.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Overrides Property Text As String
        Get
            Return fnGetText
        End Get
        Set(value As String)
            fnGetText = value
        End Set
    End Property

    Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
        Dim sz As Size = TextRenderer.MeasureText(strText, Font)
        ' The extra 22 pixels cover the box and the gap before the caption, and the height is at
        ' least 16 plus 4. A caption measuring 60 by 15 gives 82 by 20.
        Return New Size(sz.Width + 22, Math.Max(sz.Height, 16) + 4)
    End Function

    Protected Overrides Sub OnClick(e As EventArgs)
        MyBase.OnClick(e)
        ' Going through the property raises CheckedChanged before CheckClick.
        Checked = Not Checked
        If EventEnabled Then RaiseEvent CheckClick(Me)
    End Sub

    Protected Overrides Sub OnKeyUp(e As KeyEventArgs)
        MyBase.OnKeyUp(e)
        ' Space on key up takes the same path as a mouse click, including the base Click event.
        If e.KeyCode = Keys.Space Then OnClick(EventArgs.Empty)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' The 14-pixel box is centred vertically: for a height of 20, its top is at 3.
        Dim rcBox As New Rectangle(1, (Height - 14) \ 2, 14, 14)
        ' The outline and tick are blue while enabled and silver while disabled; the caption turns
        ' gray as well.
        Dim colLine As Color = If(Enabled, Color.FromArgb(70, 146, 216), Color.Silver)
        e.Graphics.FillRectangle(Brushes.White, rcBox)
        Using pn As New Pen(colLine)
            e.Graphics.DrawRectangle(pn, rcBox)
        End Using
        If blnChecked Then
            Using pn As New Pen(colLine, 2)
                e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                e.Graphics.DrawLines(pn, New Point() {New Point(rcBox.X + 3, rcBox.Y + 7), New Point(rcBox.X + 6, rcBox.Y + 10), New Point(rcBox.X + 11, rcBox.Y + 4)})
            End Using
        End If
        TextRenderer.DrawText(e.Graphics, strText, Font, New Rectangle(20, 0, Width - 20, Height), If(Enabled, ForeColor, Color.Gray), TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
        ' The focus rectangle surrounds only the caption, starting at x 18.
        If Focused Then ControlPaint.DrawFocusRectangle(e.Graphics, New Rectangle(18, 1, Width - 19, Height - 2))
    End Sub

    Protected Overrides Sub OnGotFocus(e As EventArgs)
        MyBase.OnGotFocus(e)
        ' Focus changes repaint the control, so the focus rectangle drawn from Focused appears or
        ' disappears.
        Invalidate()
    End Sub

    Protected Overrides Sub OnLostFocus(e As EventArgs)
        MyBase.OnLostFocus(e)
        Invalidate()
    End Sub
End Class
