''' <summary>
''' A top-toolbar button. With fnSoftButton it paints a soft face of its own (BackColor inside a thin
''' outline that takes the hover colour, a shade while pressed, the image before the text);
''' without it RiverButton paints the SetButtonStyle face. fnButtonStyle Left and Right align the
''' content, PictureOnly leaves out the text and NoPicture the image. fnRightPadding keeps room at
''' the right edge, and fnHelpButton draws a "?" mark there.
''' </summary>
Public Class RiverButtonTop
    Inherits RiverButton

    ''' <summary>
    ''' Within this class the style only shapes the soft face: PaintSoft reads Left, Right,
    ''' NoPicture and PictureOnly, and every other value centres the image and text.
    ''' </summary>
    Public Enum ButtonStyle
        Normal = 0
        Basic
        Black
        btnDefault
        btnExcel
        btnGreenDark
        btnModify
        btnOrange
        btnRefresh
        Buttonimage
        Center
        DEL
        Delete
        DropDown
        ExcelButton
        Group
        Index
        KakaoBack
        Left
        LineButton
        MainButtonStyle
        Middle
        Modify
        NoMark
        NoPicture
        PictureOnly
        Popup
        PRIMARY
        Print
        Refresh
        Right
        Sample
        Sky
        Small
        SoftButtonGray
        [Sub]
        Type1
        Type2
        Type3
        Type4
        TypeA
        TypeArrowRefresh
        TypeBlueWrite
        TypeC
        TypeD
        TypeYellowAdd
        White
    End Enum

    Private bsStyle As ButtonStyle = ButtonStyle.Normal
    Private blnHelp As Boolean = False
    Private intRightPadding As Integer = 0
    Private blnSoft As Boolean = False

    ''' <summary>
    ''' Each setter below invalidates, so a changed style, help mark, padding or soft flag shows at
    ''' the next paint.
    ''' </summary>
    Public Property fnButtonStyle As ButtonStyle
        Get
            Return bsStyle
        End Get
        Set(value As ButtonStyle)
            bsStyle = value
            Invalidate()
        End Set
    End Property

    Public Property fnHelpButton As Boolean
        Get
            Return blnHelp
        End Get
        Set(value As Boolean)
            blnHelp = value
            Invalidate()
        End Set
    End Property

    Public Property fnRightPadding As Integer
        Get
            Return intRightPadding
        End Get
        Set(value As Integer)
            intRightPadding = value
            Invalidate()
        End Set
    End Property

    Public Property fnSoftButton As Boolean
        Get
            Return blnSoft
        End Get
        Set(value As Boolean)
            blnSoft = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' The help mark is drawn after either face so it stays on top; its 14-pixel circle sits 17
    ''' pixels in from the padding, e.g. Width 100, padding 0 and Height 30 give the rectangle (83,
    ''' 8, 14, 14), inside the 18 pixels PaintSoft keeps free.
    ''' </summary>
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        If blnSoft Then PaintSoft(e) Else MyBase.OnPaint(e)
        If blnHelp Then
            Dim rcHelp As New Rectangle(Width - intRightPadding - 17, (Height - 14) \ 2, 14, 14)
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Using b As New SolidBrush(FlatColorOver)
                e.Graphics.FillEllipse(b, rcHelp)
            End Using
            TextRenderer.DrawText(e.Graphics, "?", Font, rcHelp, Color.White, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPadding)
        End If
    End Sub

    Private Sub PaintSoft(e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        ' Hover and press are read from the mouse at paint time rather than kept in fields, so the
        ' face changes only when something repaints the button.
        Dim ptMouse As Point = PointToClient(MousePosition)
        Dim blnOver As Boolean = Enabled AndAlso ClientRectangle.Contains(ptMouse)
        Dim blnDown As Boolean = blnOver AndAlso MouseButtons = MouseButtons.Left
        ' Pressing moves the image and text down one pixel.
        Dim intShift As Integer = If(blnDown, 1, 0)

        ' The face is painted in layers: the parent's colour, BackColor, a tint of FlatColorOver
        ' at alpha 24 while hovered (56 while the left button is held), then the outline, which
        ' takes the hover colour while the mouse is over.
        g.Clear(If(Parent Is Nothing, BackColor, Parent.BackColor))
        Using b As New SolidBrush(BackColor)
            g.FillRectangle(b, 0, 0, Width - 1, Height - 1)
        End Using
        If blnOver Then
            Using b As New SolidBrush(Color.FromArgb(If(blnDown, 56, 24), FlatColorOver))
                g.FillRectangle(b, 0, 0, Width - 1, Height - 1)
            End Using
        End If
        Using pn As New Pen(If(blnOver, FlatColorOver, FlatColorOutLine))
            g.DrawRectangle(pn, 0, 0, Width - 1, Height - 1)
        End Using

        ' The content (image, 4 pixels, text) is placed inside the width left of the padding and
        ' the help mark.
        Dim img As Image = If(bsStyle = ButtonStyle.NoPicture, Nothing, Image)
        Dim strText As String = If(bsStyle = ButtonStyle.PictureOnly, "", Text)
        Dim szText As Size = If(strText = "", Size.Empty, TextRenderer.MeasureText(strText, Font, Size.Empty, TextFormatFlags.NoPadding))
        ' The 4-pixel gap between image and text counts only when both are present, and intAreaW
        ' leaves out the right padding and 18 pixels for the help mark.
        Dim intImgW As Integer = If(img Is Nothing, 0, img.Width + If(strText = "", 0, 4))
        Dim intAreaW As Integer = Width - intRightPadding - If(blnHelp, 18, 0)
        Dim x As Integer
        ' With Width 120, no padding or help, a 16-pixel image and 40-pixel text, intImgW is 20;
        ' the centre gives x = (120 - 20 - 40) \ 2 = 30, Right gives 120 - 20 - 40 - 6 = 54, Left
        ' is 6, and the text starts at x + 20. Content wider than the area gives a negative x.
        Select Case bsStyle
            Case ButtonStyle.Left : x = 6
            Case ButtonStyle.Right : x = intAreaW - intImgW - szText.Width - 6
            Case Else : x = (intAreaW - intImgW - szText.Width) \ 2
        End Select
        If img IsNot Nothing Then
            ' A disabled button draws its image greyed through ControlPaint and its text in grey.
            If Enabled Then
                g.DrawImage(img, x, (Height - img.Height) \ 2 + intShift, img.Width, img.Height)
            Else
                ControlPaint.DrawImageDisabled(g, img, x, (Height - img.Height) \ 2 + intShift, BackColor)
            End If
        End If
        TextRenderer.DrawText(g, strText, Font, New Point(x + intImgW, (Height - szText.Height) \ 2 + intShift), If(Enabled, ForeColor, Color.Gray), TextFormatFlags.NoPadding)
    End Sub
End Class
