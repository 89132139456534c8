Imports System.ComponentModel

''' <summary>
''' The position an rcSwitch stands in: the On side, the middle (only with fn3rdStatus) or the
''' Off side.
''' </summary>
Public Enum SS_SELECTED As Short
    ST_SELECTED = 0
    ST_3RD = 1
    ST_UNSELECTED = 2
End Enum

''' <summary>
''' A two- or three-position toggle drawn as side-by-side segments: the On text on the left, the
''' 3rd text in the middle when fn3rdStatus is on, and the Off text on the right. Checked is True
''' only while the On side is selected.
''' </summary>
<DefaultEvent("CheckedChanged")>
Public Class rcSwitch
    Inherits UserControl

    ''' <summary>
    ''' Raised whenever the selected position changes, by a click or from code.
    ''' </summary>
    Public Event CheckedChanged()

    Private ssSelected As SS_SELECTED = SS_SELECTED.ST_SELECTED
    Private bln3rdStatus As Boolean = False

    Public Property fnSetOnText As String = "On"
    Public Property fnSetOffText As String = "Off"
    Public Property fnSet3rdText As String = ""
    Public Property fnSetOnValue As String = ""
    Public Property fnSetOffValue As String = ""
    Public Property fnSet3rdValue As String = ""

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        Cursor = Cursors.Hand
    End Sub

    Public Property Selected As SS_SELECTED
        Get
            Return ssSelected
        End Get
        Set(value As SS_SELECTED)
            ' Without the third position the middle falls back to the Off side.
            If value = SS_SELECTED.ST_3RD And Not bln3rdStatus Then value = SS_SELECTED.ST_UNSELECTED
            If ssSelected = value Then Exit Property
            ssSelected = value
            Invalidate()
            RaiseEvent CheckedChanged()
        End Set
    End Property

    Public Property fnSelected As SS_SELECTED
        Get
            Return Selected
        End Get
        Set(value As SS_SELECTED)
            Selected = value
        End Set
    End Property

    Public Property Checked As Boolean
        Get
            Return ssSelected = SS_SELECTED.ST_SELECTED
        End Get
        Set(value As Boolean)
            Selected = If(value, SS_SELECTED.ST_SELECTED, SS_SELECTED.ST_UNSELECTED)
        End Set
    End Property

    Public Property fnChecked As Boolean
        Get
            Return Checked
        End Get
        Set(value As Boolean)
            Checked = value
        End Set
    End Property

    ''' <summary>
    ''' Shows the middle position. Turning it off moves a middle selection to the Off side.
    ''' </summary>
    Public Property fn3rdStatus As Boolean
        Get
            Return bln3rdStatus
        End Get
        Set(value As Boolean)
            bln3rdStatus = value
            If Not value And ssSelected = SS_SELECTED.ST_3RD Then Selected = SS_SELECTED.ST_UNSELECTED
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Segment rectangles in position order: On, (3rd,) Off.
    ''' </summary>
    Private Function fnGetSegments() As List(Of KeyValuePair(Of SS_SELECTED, Rectangle))
        Dim lst As New List(Of KeyValuePair(Of SS_SELECTED, Rectangle))
        Dim arPos() As SS_SELECTED = If(bln3rdStatus, New SS_SELECTED() {SS_SELECTED.ST_SELECTED, SS_SELECTED.ST_3RD, SS_SELECTED.ST_UNSELECTED}, New SS_SELECTED() {SS_SELECTED.ST_SELECTED, SS_SELECTED.ST_UNSELECTED})
        Dim w As Integer = (Width - 1) \ arPos.Length
        For i As Integer = 0 To arPos.Length - 1
            lst.Add(New KeyValuePair(Of SS_SELECTED, Rectangle)(arPos(i), New Rectangle(i * w, 0, If(i = arPos.Length - 1, Width - 1 - i * w, w), Height - 1)))
        Next
        Return lst
    End Function

    Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
        MyBase.OnMouseClick(e)
        For Each seg In fnGetSegments()
            If seg.Value.Contains(e.Location) Then Selected = seg.Key
        Next
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim colOn As Color = If(Enabled, Color.FromArgb(70, 146, 216), Color.Silver)
        For Each seg In fnGetSegments()
            Dim strText As String = If(seg.Key = SS_SELECTED.ST_SELECTED, fnSetOnText, If(seg.Key = SS_SELECTED.ST_3RD, fnSet3rdText, fnSetOffText))
            Dim blnSel As Boolean = seg.Key = ssSelected
            Using b As New SolidBrush(If(blnSel, colOn, Color.White))
                e.Graphics.FillRectangle(b, seg.Value)
            End Using
            e.Graphics.DrawRectangle(Pens.Silver, seg.Value)
            TextRenderer.DrawText(e.Graphics, strText, Font, seg.Value, If(blnSel, Color.White, Color.DimGray), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
        Next
    End Sub
End Class
