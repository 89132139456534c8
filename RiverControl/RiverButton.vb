' Draws a Windows Forms button entirely by hand, in one of several faces chosen by StyleType.
' OnPaint sends the six base style values straight to their painters and every other value through
' PaintNamedStyle, which maps them onto those same painters with fixed or designer-set colours.
' The painters keep no hover or press state: whichever one runs reads MousePosition and
' MouseButtons at paint time (PaintPopup only while off), so the mouse and focus overrides just
' invalidate. All painters share the protected gap, rounding, on/off, sub-text and flat-colour
' fields, and the two image helpers share effectImage, which holds the latest derived bitmap until
' the next helper call replaces it.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Public Class RiverButton
    Inherits Button

#Region "Properties"
    ''' <summary>
    ''' The value 3 is not defined. The six first names have painters of their own; the names from 7
    ''' on are painted by PaintNamedStyle with those painters, in the colours their names give.
    ''' </summary>
    Public Enum ButtonColorStyle
        Black = 0
        White = 1
        Flat = 2
        Popup = 4
        Tab = 5
        WhiteFlat = 6
        AchromaticRf = 7
        adornblueline = 8
        BasicColor = 9
        Blue = 10
        Blue3D = 11
        Blue_Change = 12
        Blue_FLAT = 13
        Blue_Line = 14
        Blue_White = 15
        BlueFlatStyle = 16
        Bold = 17
        Bright = 18
        BtnColor_Type_LightSearchBlue = 19
        BtnColor_Type_WhiteSideBoarder = 20
        BtnFlat_6 = 21
        BtnGray = 22
        btRiver = 23
        ButtonCircle = 24
        ButtonFlatWhite = 25
        ButtonImage = 26
        ButtonOutLine = 27
        Color2 = 28
        COLOR_ONOFF_HW = 29
        ColorType2 = 30
        Custom1 = 31
        [Default] = 32
        File = 33
        Flat3 = 34
        Flat6 = 35
        FLAT_SKY = 36
        Flat_Style = 37
        FlatColor = 38
        FlatStyle = 39
        GallatecStyle_White = 40
        Gray = 41
        GrayStyle = 42
        Guide = 43
        Htm = 44
        HTML_Gray = 45
        ImageChange = 46
        L7Basic = 47
        LIGHT_BLUE = 48
        LineGreen = 49
        LossBlue = 50
        Mac = 51
        Main = 52
        MetroDark = 53
        MonoSkyLine = 54
        Navi = 55
        NONE = 56
        Normal = 57
        Normal_LogOut = 58
        NormalButtonStyle = 59
        Office2013 = 60
        OfficeBlue = 61
        OUTLOOK_WHITE = 62
        PointColorBlue = 63
        POPO = 64
        rbcFlat = 65
        RiverColor = 66
        Round = 67
        RoundButtonStyle = 68
        ShineSkyBlue = 69
        SilverIcon = 70
        [Single] = 71
        Sky = 72
        SkyBlue = 73
        SlateGray = 74
        SmallArrowsOnOff = 75
        Snow = 76
        Station = 77
        Stretch = 78
        Style4 = 79
        Style6 = 80
        style7 = 81
        [Sub] = 82
        TextBox = 83
        TrueWhite = 84
        TypeA = 85
        TypeB = 86
        TypeCustomizing = 87
        TypeDefault = 88
        TypeZ = 89
        Vience = 90
        VistaColor = 91
        White3D = 92
        winform_blue = 93
    End Enum

    ''' <summary>
    ''' StyleType starts at Black, so a new button paints the dark gradient face until another style
    ''' is set. SetButtonStyle stores a new value without calling Invalidate, so the face changes
    ''' only at the next repaint, such as the next mouse move over the button.
    ''' </summary>
    Protected StyleType As ButtonColorStyle = ButtonColorStyle.Black
    ''' <summary>
    ''' Read by PaintBlack, PaintFlat and, when no image is set, PaintWhiteFlat. With it on and a
    ''' carriage return in Text, the part before the first CR is drawn at full size and the rest at
    ''' 70 percent beneath it; PaintWhite, PaintPopup and PaintTab ignore it.
    ''' </summary>
    Protected SubTextMode As Boolean = False
    ''' <summary>
    ''' Read only by PaintPopup and PaintTab, where True selects the lit or selected look and
    ''' overrides most of the mouse-driven colours; it starts True.
    ''' </summary>
    Protected OnOff As Boolean = True

    ''' <summary>
    ''' Pixel offsets added to the text anchor after centring; when an image is set, PaintWhite and
    ''' PaintWhiteFlat place the text after the image and use only GapY. The setters do not repaint.
    ''' </summary>
    Protected GapX As Integer = 0
    Protected GapY As Integer = 0
    ''' <summary>
    ''' Pixel offsets added to the image position. In PaintWhite and PaintWhiteFlat the text after
    ''' an image adds GapImageX again on top of x1, which already holds it, so GapImageX 3 moves the
    ''' image 3 pixels and the text 6.
    ''' </summary>
    Protected GapImageX As Integer = 0
    Protected GapImageY As Integer = 0

    ''' <summary>
    ''' Used only by PaintWhiteFlat: True cuts the matching corners by two pixels, False draws them
    ''' square.
    ''' </summary>
    Protected LeftRounding As Boolean = True
    Protected RightRounding As Boolean = True

    ''' <summary>
    ''' Defaults for the four SetFlatColor* properties; PaintFlat receives these fields as its
    ''' parameters for Flat, Round and FlatStyle, and PaintTab reads them directly.
    ''' </summary>
    Protected FlatColorNormal As Color = Color.FromArgb(42, 42, 42)
    Protected FlatColorOver As Color = Color.FromArgb(70, 146, 216)
    Protected FlatColorClick As Color = Color.FromArgb(29, 99, 164)
    Protected FlatColorOutLine As Color = Color.FromArgb(204, 204, 204)

    Public Property SetSubTextMode As Boolean
        Get
            Return SubTextMode
        End Get
        Set(value As Boolean)
            SubTextMode = value
            Me.Invalidate()
        End Set
    End Property

    Public Property SetOnOff As Boolean
        Get
            Return OnOff
        End Get
        Set(value As Boolean)
            OnOff = value
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Unlike SetSubTextMode, SetOnOff and the rounding setters, the four gap setters only store
    ''' the value, so a new gap appears at the next repaint.
    ''' </summary>
    Public Property SetXGap As Integer
        Get
            Return GapX
        End Get
        Set(value As Integer)
            GapX = value
        End Set
    End Property

    Public Property SetYGap As Integer
        Get
            Return GapY
        End Get
        Set(value As Integer)
            GapY = value
        End Set
    End Property

    Public Property SetImageXGap As Integer
        Get
            Return GapImageX
        End Get
        Set(value As Integer)
            GapImageX = value
        End Set
    End Property

    Public Property SetImageYGap As Integer
        Get
            Return GapImageY
        End Get
        Set(value As Integer)
            GapImageY = value
        End Set
    End Property

    Public Property SetButtonStyle As ButtonColorStyle
        Get
            Return StyleType
        End Get
        Set(value As ButtonColorStyle)
            StyleType = value
        End Set
    End Property

    ''' <summary>
    ''' Only PaintWhiteFlat checks this before drawing its dotted focus rectangle; PaintWhite draws
    ''' its own whenever the button has focus, whatever this holds.
    ''' </summary>
    Public Property SetFocusMark As Boolean = True

    ''' <summary>
    ''' These colours are used by Flat, Tab, Round and FlatStyle: normal when idle, over on hover, click while
    ''' pressed, and outline for the border. The setters do not repaint.
    ''' </summary>
    Public Property SetFlatColorNormal As Color
        Get
            Return FlatColorNormal
        End Get
        Set(value As Color)
            FlatColorNormal = value
        End Set
    End Property

    Public Property SetFlatColorOver As Color
        Get
            Return FlatColorOver
        End Get
        Set(value As Color)
            FlatColorOver = value
        End Set
    End Property

    Public Property SetFlatColorClick As Color
        Get
            Return FlatColorClick
        End Get
        Set(value As Color)
            FlatColorClick = value
        End Set
    End Property

    Public Property SetFlatColorOutline As Color
        Get
            Return FlatColorOutLine
        End Get
        Set(value As Color)
            FlatColorOutLine = value
        End Set
    End Property

    Public Property SetLeftRounding As Boolean
        Get
            Return LeftRounding
        End Get
        Set(value As Boolean)
            LeftRounding = value
            Me.Invalidate()
        End Set
    End Property

    Public Property SetRightRounding As Boolean
        Get
            Return RightRounding
        End Get
        Set(value As Boolean)
            RightRounding = value
            Me.Invalidate()
        End Set
    End Property

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The painters sample the pointer at paint time, so entering, leaving and each move invalidate
    ''' to redraw the hover and pressed looks; OnMouseMove repaints on every move, even one that
    ''' stays inside the button.
    ''' </summary>
    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        MyBase.OnMouseEnter(e)
        Me.Invalidate()
    End Sub
    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        MyBase.OnMouseLeave(e)
        Me.Invalidate()
    End Sub
    Protected Overrides Sub OnMouseMove(mevent As System.Windows.Forms.MouseEventArgs)
        MyBase.OnMouseMove(mevent)
        Me.Invalidate()
    End Sub
    ''' <summary>
    ''' Repainting on focus loss removes the dotted focus rectangle that PaintWhite and
    ''' PaintWhiteFlat draw only while Focused is True.
    ''' </summary>
    Protected Overrides Sub OnLostFocus(e As EventArgs)
        MyBase.OnLostFocus(e)
        Me.Invalidate()
    End Sub
    ''' <summary>
    ''' MyBase.OnPaint is never called, so the stock button face is not drawn and the chosen painter
    ''' covers the whole control. A stored value outside this list, such as the undefined 3, falls
    ''' to the Else branch and ends in PaintNamedStyle's Case Else, which paints the White face.
    ''' </summary>
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        If StyleType = ButtonColorStyle.Black Then
            PaintBlack(e)
        ElseIf StyleType = ButtonColorStyle.White Then
            PaintWhite(e)
        ElseIf StyleType = ButtonColorStyle.Flat Then
            PaintFlat(e, FlatColorNormal, FlatColorOver, FlatColorClick, FlatColorOutLine)
        ElseIf StyleType = ButtonColorStyle.Popup Then
            PaintPopup(e)
        ElseIf StyleType = ButtonColorStyle.Tab Then
            PaintTab(e)
        ElseIf StyleType = ButtonColorStyle.WhiteFlat Then
            PaintWhiteFlat(e)
        Else
            PaintNamedStyle(e)
        End If
    End Sub

    ''' <summary>
    ''' Dark names take the Black face, on/off names the Popup face, white, flat and round names the
    ''' WhiteFlat face, colour names the Flat face in that colour (light fills, so the designers'
    ''' dark text stays readable; white text on the blue ones), and Round the designer's own
    ''' SetFlatColor* values. The remaining names (Normal, Default, Basic, 3D, Office and the like)
    ''' say no colour and take the White face.
    ''' </summary>
    Private Sub PaintNamedStyle(e As PaintEventArgs)
        Select Case StyleType
            Case ButtonColorStyle.MetroDark
                PaintBlack(e)
            Case ButtonColorStyle.SmallArrowsOnOff, ButtonColorStyle.COLOR_ONOFF_HW
                PaintPopup(e)
            Case ButtonColorStyle.TrueWhite, ButtonColorStyle.ButtonFlatWhite, ButtonColorStyle.GallatecStyle_White,
                 ButtonColorStyle.OUTLOOK_WHITE, ButtonColorStyle.BtnColor_Type_WhiteSideBoarder, ButtonColorStyle.Snow,
                 ButtonColorStyle.TextBox, ButtonColorStyle.Flat3, ButtonColorStyle.Flat6, ButtonColorStyle.BtnFlat_6,
                 ButtonColorStyle.FlatColor, ButtonColorStyle.Flat_Style, ButtonColorStyle.rbcFlat,
                 ButtonColorStyle.ButtonCircle, ButtonColorStyle.RoundButtonStyle
                PaintWhiteFlat(e)
            ' Round and FlatStyle pass the SetFlatColor* fields, so they look exactly like Flat
            ' and follow the designer's colours.
            Case ButtonColorStyle.Round, ButtonColorStyle.FlatStyle
                PaintFlat(e, FlatColorNormal, FlatColorOver, FlatColorClick, FlatColorOutLine)
            Case ButtonColorStyle.Blue3D, ButtonColorStyle.Blue_Change, ButtonColorStyle.Guide, ButtonColorStyle.Bright,
                 ButtonColorStyle.Style4, ButtonColorStyle.TypeB
                ' Arguments run normal, over, click, outline: the idle fill here equals the
                ' default FlatColorOver and the press fill equals the default FlatColorClick.
                PaintFlat(e, Color.FromArgb(70, 146, 216), Color.FromArgb(52, 125, 195), Color.FromArgb(29, 99, 164), Color.FromArgb(39, 98, 153))
            Case ButtonColorStyle.Blue, ButtonColorStyle.Blue_FLAT, ButtonColorStyle.BlueFlatStyle, ButtonColorStyle.Blue_White,
                 ButtonColorStyle.winform_blue, ButtonColorStyle.OfficeBlue, ButtonColorStyle.PointColorBlue,
                 ButtonColorStyle.LossBlue, ButtonColorStyle.RiverColor, ButtonColorStyle.btRiver
                PaintFlat(e, Color.FromArgb(214, 232, 248), Color.FromArgb(194, 220, 244), Color.FromArgb(168, 204, 238), Color.FromArgb(120, 170, 220))
            Case ButtonColorStyle.Sky, ButtonColorStyle.SkyBlue, ButtonColorStyle.ShineSkyBlue, ButtonColorStyle.FLAT_SKY,
                 ButtonColorStyle.LIGHT_BLUE, ButtonColorStyle.BtnColor_Type_LightSearchBlue
                PaintFlat(e, Color.FromArgb(235, 246, 253), Color.FromArgb(214, 236, 251), Color.FromArgb(190, 224, 248), Color.FromArgb(135, 196, 235))
            Case ButtonColorStyle.Blue_Line, ButtonColorStyle.adornblueline, ButtonColorStyle.MonoSkyLine
                ' Line styles keep a white idle face, so only the coloured outline stands out
                ' until hover and press tint the fill.
                PaintFlat(e, Color.White, Color.FromArgb(240, 247, 253), Color.FromArgb(224, 238, 251), Color.FromArgb(70, 146, 216))
            Case ButtonColorStyle.LineGreen
                PaintFlat(e, Color.White, Color.FromArgb(240, 250, 240), Color.FromArgb(222, 242, 222), Color.FromArgb(76, 175, 80))
            Case ButtonColorStyle.ButtonOutLine
                PaintFlat(e, Color.White, Color.FromArgb(245, 245, 245), Color.FromArgb(230, 230, 230), Color.FromArgb(150, 150, 150))
            Case ButtonColorStyle.Gray, ButtonColorStyle.BtnGray, ButtonColorStyle.GrayStyle, ButtonColorStyle.HTML_Gray,
                 ButtonColorStyle.SilverIcon, ButtonColorStyle.AchromaticRf
                PaintFlat(e, Color.FromArgb(232, 232, 232), Color.FromArgb(218, 218, 218), Color.FromArgb(200, 200, 200), Color.FromArgb(170, 170, 170))
            Case ButtonColorStyle.SlateGray
                PaintFlat(e, Color.FromArgb(112, 128, 144), Color.FromArgb(128, 144, 160), Color.FromArgb(90, 104, 118), Color.FromArgb(70, 82, 94))
            ' Every name not listed above, and any undefined number stored in StyleType, reaches
            ' this branch.
            Case Else
                PaintWhite(e)
        End Select
    End Sub

#Region "Private Paint"
    ''' <summary>
    ''' Paints a two-band gradient face with a one-pixel chamfered outline: rt holds the upper band
    ''' and rb the lower, both filled over a white base. Hover and press are found by testing the
    ''' live pointer against ro, and pressing also shifts the image and text one pixel down.
    ''' </summary>
    Private Sub PaintBlack(e As PaintEventArgs)
        Dim r As New Rectangle(
            New Point(0, 0), Me.Size
        )
        Dim ro As Rectangle = r '사각형 테두리선
        Dim p(7) As Point '라운드 테두리 Drawlines
        Dim rt As Rectangle = r '상단 사각형
        Dim rb As Rectangle = r '하단 사각형
        Dim PCircle As New GraphicsPath '경로
        Dim b As New SolidBrush(Color.White) '버튼 뒤칠 브러쉬
        Dim pnO As New Pen(Color.Black)
        ' Every branch of the state test below assigns both brushes, so the Dispose calls at the
        ' end always find an object.
        Dim g1, gs As Drawing2D.LinearGradientBrush
        Dim sc() As Color = {Color.FromArgb(0, 255, 255, 255)}
        Dim norm As Boolean = False
        Dim over As Boolean = False
        Dim SF As New StringFormat '문자열의 위치
        Dim sb As New SolidBrush(Me.ForeColor) '글꼴의 브러쉬

        SF.Alignment = StringAlignment.Center
        SF.LineAlignment = StringAlignment.Center

        ' ro, rt and rb were copied from r at their declarations, before this clamp; ro gets its
        ' own clamp next, while rt and rb keep the real width and take the clamped height only
        ' through the formulas below.
        If r.Width < 8 Then r.Width = 8
        If r.Height < 8 Then r.Height = 8
        If ro.Width < 8 Then ro.Width = 8
        If ro.Height < 8 Then ro.Height = 8

        ro.Width -= 1
        ro.Height -= 1
        rt.X += 1
        rt.Y += 1
        rt.Width -= 2
        ' Worked for height 30: rt starts at row 1 with height Round(28/2)+1 = 15, and rb starts
        ' at row CInt(14) = 14 with height 30-14 = 16, so the bands share rows 14 and 15. For
        ' height 31, Round(14.5) and CInt(14.5) both give 14 because both round halves to even, so
        ' rt is 15 rows and rb 17.
        rt.Height = Math.Round((r.Height - 2) / 2) + 1
        rb.X += 1
        rb.Y += CInt((r.Height - 2) / 2)
        rb.Width -= 2
        rb.Height = r.Height - Math.Round((r.Height - 2) / 2)
        If Me.Enabled Then
            ' Strict comparisons against ro mean the outermost columns and rows do not count as
            ' inside: for a width of 100, ro.Width is 99 and only client X from 1 to 98 selects
            ' hover or press.
            If Me.PointToClient(MousePosition).X < ro.Width And Me.PointToClient(MousePosition).Y < ro.Height And Me.PointToClient(MousePosition).X > ro.X And Me.PointToClient(MousePosition).Y > ro.Y Then
                ' over is set only while the left button is held over the face, and norm only
                ' while hovering without it; with the pointer elsewhere, neither is set.
                If MouseButtons = Windows.Forms.MouseButtons.Left Then
                    over = True
                    g1 = New Drawing2D.LinearGradientBrush(rt, Color.FromArgb(123, 188, 255), Color.FromArgb(74, 152, 255), LinearGradientMode.Vertical)
                    gs = New Drawing2D.LinearGradientBrush(rb, Color.FromArgb(15, 113, 255), Color.FromArgb(65, 127, 255), LinearGradientMode.Vertical)
                Else
                    norm = True
                    g1 = New Drawing2D.LinearGradientBrush(rt, Color.FromArgb(46, 46, 46), Color.FromArgb(32, 32, 32), LinearGradientMode.Vertical)
                    gs = New Drawing2D.LinearGradientBrush(rb, Color.FromArgb(23, 23, 23), Color.FromArgb(1, 1, 1), LinearGradientMode.Vertical)
                End If
            Else
                g1 = New Drawing2D.LinearGradientBrush(rt, Color.FromArgb(56, 56, 56), Color.FromArgb(52, 52, 52), LinearGradientMode.Vertical)
                gs = New Drawing2D.LinearGradientBrush(rb, Color.FromArgb(33, 33, 33), Color.FromArgb(9, 9, 9), LinearGradientMode.Vertical)
            End If
            ' sb was built from ForeColor at the top, so this assignment changes the text colour
            ' only from the next paint on; a disabled button greys the brush directly instead.
            Me.ForeColor = Color.White
        Else
            g1 = New Drawing2D.LinearGradientBrush(rt, Color.FromArgb(250, 250, 250), Color.FromArgb(200, 200, 200), LinearGradientMode.Vertical)
            gs = New Drawing2D.LinearGradientBrush(rb, Color.FromArgb(156, 156, 156), Color.FromArgb(222, 222, 222), LinearGradientMode.Vertical)
            pnO.Color = Color.FromArgb(220, 220, 220)
            sb.Color = Color.FromArgb(160, 160, 160)
        End If

        ' Clearing with Parent.BackColor needs the button to have a parent when it paints, as
        ' PaintFlat, PaintPopup and PaintTab also do; PaintWhite and PaintWhiteFlat clear with the
        ' button's own BackColor.
        e.Graphics.Clear(Me.Parent.BackColor)
        e.Graphics.FillRectangle(b, r.X + 1, r.Y + 1, r.Width - 2, r.Height - 2)
        ' gs is filled before g1, so the upper band wins on the rows the two bands share.
        e.Graphics.FillRectangle(gs, rb)
        e.Graphics.FillRectangle(g1, rt)
        ' The eight points trace the border with each corner cut by a one-pixel diagonal;
        ' DrawLines does not close the figure, so the top-left diagonal from p(7) back to p(0) is
        ' left undrawn.
        p(0) = (New Point(ro.X + 1, ro.Y))
        p(1) = (New Point(ro.X + ro.Width - 1, ro.Y))
        p(2) = (New Point(ro.X + ro.Width, ro.Y + 1))
        p(3) = (New Point(ro.X + ro.Width, ro.Y + ro.Height - 1))
        p(4) = (New Point(ro.X + ro.Width - 1, ro.Y + ro.Height))
        p(5) = (New Point(ro.X + 1, ro.Y + ro.Height))
        p(6) = (New Point(ro.X, ro.Y + ro.Height - 1))
        p(7) = (New Point(ro.X, ro.Y + 1))
        e.Graphics.DrawLines(pnO, p)

        If Me.Image IsNot Nothing Then
            Dim x1, y1 As Integer
            ' The image is centred and then shifted by the image gaps, and y1 drops one pixel
            ' while pressed. Hover and press draw the 90 percent colour copy from fnSetImageHard,
            ' a disabled button draws a 30 percent alpha copy, and the idle state draws the image
            ' unchanged.
            x1 = CInt((Me.Size.Width / 2 - Me.Image.Size.Width / 2) + GapImageX)
            y1 = (Me.Size.Height / 2 - Me.Image.Size.Height / 2) + GapImageY + IIf(over, 1, 0)
            If Me.Enabled Then
                If norm Or over Then
                    e.Graphics.DrawImage(fnSetImageHard(Me.Image), x1, y1, Me.Image.Width, Me.Image.Height)
                Else
                    e.Graphics.DrawImage(Me.Image, x1, y1, Me.Image.Width, Me.Image.Height)
                End If
            Else
                e.Graphics.DrawImage(fnSetImageOpacity(Me.Image, 0.3), x1, y1, Me.Image.Width, Me.Image.Height)
            End If
        End If

        Dim Tx As String = Me.Text

        If SubTextMode Then
            ' Worked: Text "Main" & Cr & "sub" splits into {"Main", "sub"}. All later parts are
            ' joined without a separator, so "A", "B" and "C" split by CRs give "BC" as the sub
            ' line, and a CrLf in Text leaves the Lf at the start of each later part.
            If Tx.Split(ControlChars.Cr).Length > 1 Then
                Dim ar() As String = Tx.Split(ControlChars.Cr)
                ' dif is a quarter of the font size: for a 12-point font it is 3, so the main text
                ' moves up 1.5 and the sub line down 3 from the shared anchor.
                Dim dif As Single = Me.Font.Size * 0.5 / 2
                ' Appending CrLf and a space makes the first part two lines tall, so centred line
                ' alignment lifts its visible line above the anchor and leaves room for the sub
                ' line below.
                ar(0) = ar(0) & ControlChars.CrLf & " "
                Tx = ""
                For i As Integer = 1 To ar.Length - 1
                    Tx = Tx & ar(i)
                Next

                e.Graphics.DrawString(ar(0), Me.Font, sb, r.Width / 2 + GapX, Math.Round(r.Height / 2) + GapY + 1 + IIf(over, 1, 0) - dif * 0.5, SF)
                ' The sub font is 70 percent of the button font's size, 8.4 for a 12-point font,
                ' built on each paint and released by Using.
                Using subFont As New Font(Me.Font.Name, Me.Font.Size * 0.7)
                    e.Graphics.DrawString(Tx, subFont, sb, r.Width / 2 + GapX, Math.Round(r.Height / 2) + GapY + 1 + IIf(over, 1, 0) + dif, SF)
                End Using
            Else
                e.Graphics.DrawString(Tx, Me.Font, sb, r.Width / 2 + GapX, Math.Round(r.Height / 2) + GapY + 1 + IIf(over, 1, 0), SF)
            End If
        Else
            e.Graphics.DrawString(Tx, Me.Font, sb, r.Width / 2 + GapX, Math.Round(r.Height / 2) + GapY + 1 + IIf(over, 1, 0), SF)
        End If
        PCircle.Dispose()
        b.Dispose()
        pnO.Dispose()
        g1.Dispose()
        gs.Dispose()
        SF.Dispose()
        sb.Dispose()
    End Sub

    ''' <summary>
    ''' Paints a light face: a white base, a gradient band across the middle (or over most of the
    ''' face while pressed), a lighter top-left edge and a darker bottom-right edge, and a dotted
    ''' focus rectangle whenever the button is focused. With an image, the image sits at the left
    ''' and the text follows it instead of being centred.
    ''' </summary>
    Private Sub PaintWhite(e As PaintEventArgs)

        Dim r As New Rectangle(
            New Point(0, 0), New Point(Me.Size.Width, Me.Size.Height))
        Dim ro As Rectangle = r '사각형 테두리선
        Dim p(3) As Point '라운드 테두리 Drawlines
        Dim active(5) As Point '바닥 Drawlines
        Dim tri(2) As PointF '삼각형
        Dim focusRect As Rectangle = r '포커스 사각형
        Dim rt As Rectangle = r '상단 사각형
        Dim b As New SolidBrush(Color.White) '버튼 뒤칠 브러쉬
        Dim pnW As New Pen(Color.FromArgb(214, 219, 229))
        Dim pnG As New Pen(Color.FromArgb(197, 202, 212))
        Dim pnBl As New Pen(Color.FromArgb(136, 145, 169))
        ' Every branch of the state test below assigns gg, so the final Dispose always finds a
        ' brush.
        Dim gg As Drawing2D.LinearGradientBrush
        Dim norm As Boolean = False
        Dim over As Boolean = False
        Dim SF As New StringFormat '문자열의 위치
        Dim SF_Ear As New StringFormat
        Dim sb As New SolidBrush(Me.ForeColor) '글꼴의 브러쉬
        Dim sbw As New SolidBrush(Color.White)
        Dim pre As Integer = 0
        SF.Alignment = StringAlignment.Center
        SF.LineAlignment = StringAlignment.Center
        SF_Ear.Alignment = StringAlignment.Near
        SF_Ear.LineAlignment = StringAlignment.Center

        If r.Width < 8 Then r.Width = 8
        If r.Height < 8 Then r.Height = 8
        If ro.Width < 8 Then ro.Width = 8
        If ro.Height < 8 Then ro.Height = 8

        ro.Width -= 1
        ro.Height -= 1
        rt.X += 1
        ' Worked for height 30: ro.Height is 29, so rt.Y becomes Round(14.5)-1 = 13 and rt.Height
        ' takes 29/2 = 14.5, stored as 14 by rounding to even and then raised to 15; the band
        ' covers rows 13 to 27.
        rt.Y += (Math.Round(ro.Height / 2) - 1)
        rt.Width -= 2
        rt.Height = ro.Height / 2
        If rt.Height Mod 2 = 0 Then rt.Height += 1 '무조건 홀수
        If Me.Enabled Then
            ' Unlike PaintBlack, the hit test uses r, so for a width of 100 client X from 1 to 99
            ' counts as inside.
            If Me.PointToClient(MousePosition).X < r.Width And Me.PointToClient(MousePosition).Y < r.Height And Me.PointToClient(MousePosition).X > r.X And Me.PointToClient(MousePosition).Y > r.Y Then
                If MouseButtons = Windows.Forms.MouseButtons.Left Then
                    over = True
                    ' While pressed, the band grows to start at row 1 and cover all but eight rows
                    ' of ro, 21 rows for height 30, and its gradient runs from (211,213,220) at
                    ' the top to white at the bottom, the reverse direction of the other states.
                    rt.X = ro.X + 1
                    rt.Y = ro.Y + 1
                    rt.Width = ro.Width - 1
                    rt.Height = ro.Height - 8
                    gg = New Drawing2D.LinearGradientBrush(rt, Color.FromArgb(211, 213, 220), Color.FromArgb(255, 255, 255), LinearGradientMode.Vertical)
                    ' The pen colours follow the state; with the pointer outside, the declaration
                    ' colours stay, and when disabled both pens take the same pale grey.
                    pnW.Color = Color.FromArgb(182, 182, 192)
                    pnG.Color = Color.FromArgb(219, 219, 229)
                Else
                    norm = True
                    gg = New Drawing2D.LinearGradientBrush(rt, Color.FromArgb(252, 252, 252), Color.FromArgb(235, 238, 243), LinearGradientMode.Vertical)
                    pnW.Color = Color.FromArgb(169, 169, 179)
                    pnG.Color = Color.FromArgb(142, 142, 152)
                End If
            Else
                gg = New Drawing2D.LinearGradientBrush(rt, Color.FromArgb(252, 252, 252), Color.FromArgb(232, 235, 243), LinearGradientMode.Vertical)
            End If
        Else
            gg = New Drawing2D.LinearGradientBrush(rt, Color.FromArgb(255, 255, 255), Color.FromArgb(250, 250, 250), LinearGradientMode.Vertical)
            pnW.Color = Color.FromArgb(230, 230, 230)
            pnG.Color = Color.FromArgb(230, 230, 230)
            sb.Color = Color.FromArgb(180, 180, 180)
            sbw.Color = Color.FromArgb(180, 180, 180)
        End If

        ' Pixels that the fill and outline leave untouched, such as the cut corners, show the
        ' button's own BackColor rather than the parent's.
        e.Graphics.Clear(Me.BackColor)
        e.Graphics.FillRectangle(b, r.X + 1, r.Y + 1, r.Width - 2, r.Height - 2)
        e.Graphics.FillRectangle(gg, rt)
        pre = IIf(over, 1, 0)
        ' p traces the left and top edges with 2-pixel cut corners in pnW, and active traces the
        ' right and bottom edges in pnG, so the two pens give the face its two-tone rim.
        p(0) = (New Point(ro.X, ro.Y + ro.Height - 2))
        p(1) = (New Point(ro.X, ro.Y + 2))
        p(2) = (New Point(ro.X + 2, ro.Y))
        p(3) = (New Point(ro.X + ro.Width - 2, ro.Y)) '상단 모서리 부분 정의
        e.Graphics.DrawLines(pnW, p) '테두리선1

        active(0) = (New Point(ro.X + ro.Width - 1, ro.Y + 1))
        active(1) = (New Point(ro.X + ro.Width, ro.Y + 2))
        active(2) = (New Point(ro.X + ro.Width, ro.Y + ro.Height - 2))
        active(3) = (New Point(ro.X + ro.Width - 2, r.Y + ro.Height))
        active(4) = (New Point(ro.X + 2, ro.Y + ro.Height))
        active(5) = (New Point(ro.X + 1, ro.Y + ro.Height - 1))
        e.Graphics.DrawLines(pnG, active) '테두리선2

        If Me.Image IsNot Nothing Then
            Dim x1, y1 As Integer
            ' With an image, the image is pinned 8 pixels from the left plus GapImageX, and the
            ' text starts 4 pixels past its right side with near alignment; the text y still uses
            ' the centre, GapY and the one-pixel press shift held in pre.
            x1 = 8 + GapImageX
            y1 = (Me.Size.Height / 2 - Me.Image.Size.Height / 2) + GapImageY + IIf(over, 1, 0)

            If Me.Enabled Then
                If norm Or over Then
                    e.Graphics.DrawImage(fnSetImageHard(Me.Image), x1, y1, Me.Image.Width, Me.Image.Height)
                Else
                    e.Graphics.DrawImage(Me.Image, x1, y1, Me.Image.Width, Me.Image.Height)
                End If
            Else
                e.Graphics.DrawImage(fnSetImageOpacity(Me.Image, 0.3), x1, y1, Me.Image.Width, Me.Image.Height)
            End If
            e.Graphics.DrawString(Me.Text, Me.Font, sb, x1 + Me.Image.Size.Width + 4 + GapImageX, Math.Round(r.Height / 2) + GapY + 1 + pre, SF_Ear)
        Else
            e.Graphics.DrawString(Me.Text, Me.Font, sb, r.Width / 2 + GapX, Math.Round(r.Height / 2) + GapY + 1 + pre, SF)
        End If

        ' Inset by two pixels and shrunk by five: for a 100 by 30 button the dotted rectangle
        ' spans columns 2 to 97 and rows 2 to 27.
        If Me.Focused = True Then
            focusRect.X += 2
            focusRect.Y += 2
            focusRect.Width -= 5
            focusRect.Height -= 5
            pnBl.DashStyle = DashStyle.Dot
            e.Graphics.DrawRectangle(pnBl, focusRect)
        End If

        b.Dispose()
        pnW.Dispose()
        pnG.Dispose()
        pnBl.Dispose()
        sbw.Dispose()
        SF_Ear.Dispose()
        gg.Dispose()
        SF.Dispose()
        sb.Dispose()
    End Sub

    ''' <summary>
    ''' Paints a solid light face whose fill follows the state (white when idle, 250 grey on hover,
    ''' 240 grey when pressed or disabled), then the background image, then a two-tone rim whose
    ''' corners follow LeftRounding and RightRounding. Image and text placement match PaintWhite,
    ''' except that sub text is split only when no image is set.
    ''' </summary>
    Private Sub PaintWhiteFlat(e As PaintEventArgs)

        Dim r As New Rectangle(
            New Point(0, 0), New Point(Me.Size.Width, Me.Size.Height))
        Dim ro As Rectangle = r '사각형 테두리선
        Dim line(3) As Point '라운드 테두리 Drawlines
        Dim active(5) As Point '바닥 Drawlines
        Dim tri(2) As PointF '삼각형
        Dim focusRect As Rectangle = r '포커스 사각형
        Dim b As New SolidBrush(Color.White) '버튼 뒤칠 브러쉬
        Dim pnW As New Pen(Color.FromArgb(214, 219, 229))
        Dim pnG As New Pen(Color.FromArgb(197, 202, 212))
        Dim pnBl As New Pen(Color.FromArgb(136, 145, 169))
        Dim norm As Boolean = False
        Dim over As Boolean = False
        Dim SF As New StringFormat '문자열의 위치
        Dim SF2 As New StringFormat '문자열의 위치
        Dim SF_Ear As New StringFormat
        Dim sb As New SolidBrush(Me.ForeColor) '글꼴의 브러쉬
        Dim sbw As New SolidBrush(Color.White)
        Dim fix As Integer = 0
        SF.Alignment = StringAlignment.Center
        SF.LineAlignment = StringAlignment.Center

        SF2.Alignment = StringAlignment.Near
        SF2.LineAlignment = StringAlignment.Center

        SF_Ear.Alignment = StringAlignment.Far
        SF_Ear.LineAlignment = StringAlignment.Center

        If r.Width < 8 Then r.Width = 8
        If r.Height < 8 Then r.Height = 8
        If ro.Width < 8 Then ro.Width = 8
        If ro.Height < 8 Then ro.Height = 8

        ro.Width -= 1
        ro.Height -= 1

        If Me.Enabled Then
            If Me.PointToClient(MousePosition).X < r.Width And Me.PointToClient(MousePosition).Y < r.Height And Me.PointToClient(MousePosition).X > r.X And Me.PointToClient(MousePosition).Y > r.Y Then
                If MouseButtons = Windows.Forms.MouseButtons.Left Then
                    over = True
                    b.Color = Color.FromArgb(240, 240, 240)
                Else
                    norm = True
                    b.Color = Color.FromArgb(250, 250, 250)
                End If
            Else
                b.Color = Color.FromArgb(255, 255, 255)
            End If
        Else
            b.Color = Color.FromArgb(240, 240, 240)
            pnW.Color = Color.FromArgb(230, 230, 230)
            pnG.Color = Color.FromArgb(230, 230, 230)
            sb.Color = Color.FromArgb(180, 180, 180)
            sbw.Color = Color.FromArgb(180, 180, 180)
        End If

        e.Graphics.Clear(Me.BackColor)
        e.Graphics.FillRectangle(b, r.X + 1, r.Y + 1, r.Width - 2, r.Height - 2)
        fix = IIf(over, 1, 0)

        ' Drawn after the fill and before the rim, so the background image covers the fill while
        ' the rim lines stay on top.
        DrawBackImage(e.Graphics, r)

        ' Worked for a 100 by 30 button (ro 99 by 29): with LeftRounding and RightRounding on,
        ' line runs (0,27), (0,2), (2,0), (97,0); with both off it becomes (0,29), (0,0), (0,0),
        ' (99,0), a square corner with a zero-length segment.
        line(0) = New Point(ro.X, ro.Y + ro.Height - IIf(LeftRounding, 2, 0))
        line(1) = New Point(ro.X, ro.Y + IIf(LeftRounding, 2, 0))
        line(2) = New Point(ro.X + IIf(LeftRounding, 2, 0), ro.Y)
        line(3) = New Point(ro.X + ro.Width - IIf(RightRounding, 2, 0), ro.Y) '상단 모서리 부분 정의
        e.Graphics.DrawLines(pnW, line) '테두리선1

        ' The right and bottom edges use the same switches; with RightRounding on, the top-right
        ' diagonal starts at (98,1) on a 100-pixel-wide button, next to where line ends at (97,0).
        active(0) = New Point(ro.X + ro.Width - IIf(RightRounding, 1, 0), ro.Y + IIf(RightRounding, 1, 0))
        active(1) = New Point(ro.X + ro.Width, ro.Y + IIf(RightRounding, 2, 0))
        active(2) = New Point(ro.X + ro.Width, ro.Y + ro.Height - IIf(RightRounding, 2, 0))
        active(3) = New Point(ro.X + ro.Width - IIf(RightRounding, 2, 0), r.Y + ro.Height)
        active(4) = New Point(ro.X + IIf(LeftRounding, 2, 0), ro.Y + ro.Height)
        active(5) = New Point(ro.X + IIf(LeftRounding, 1, 0), ro.Y + ro.Height - IIf(LeftRounding, 1, 0))
        e.Graphics.DrawLines(pnG, active) '테두리선2

        If Me.Image IsNot Nothing Then
            Dim x1, y1 As Integer
            x1 = 8 + GapImageX
            y1 = (Me.Size.Height / 2 - Me.Image.Size.Height / 2) + GapImageY + IIf(over, 1, 0)

            If Me.Enabled Then
                If norm Or over Then
                    e.Graphics.DrawImage(fnSetImageHard(Me.Image), x1, y1, Me.Image.Width, Me.Image.Height)
                Else
                    e.Graphics.DrawImage(Me.Image, x1, y1, Me.Image.Width, Me.Image.Height)
                End If
            Else
                e.Graphics.DrawImage(fnSetImageOpacity(Me.Image, 0.3), x1, y1, Me.Image.Width, Me.Image.Height)
            End If
            e.Graphics.DrawString(Me.Text, Me.Font, sb, x1 + Me.Image.Size.Width + 4 + GapImageX, Math.Round(r.Height / 2) + GapY + 1 + fix, SF2)
        Else
            ' Sub-text splitting is reached only when no image is set; with an image, the whole
            ' Text, CRs included, goes through a single DrawString.
            Dim tx As String = Me.Text
            If SubTextMode Then
                If tx.Split(ControlChars.Cr).Length > 1 Then
                    Dim ar() As String = tx.Split(ControlChars.Cr)
                    Dim dif As Single = Me.Font.Size * 0.5 / 2
                    ar(0) = ar(0) & ControlChars.CrLf & " "
                    tx = ""
                    For i As Integer = 1 To ar.Length - 1
                        tx = tx & ar(i)
                    Next
                    e.Graphics.DrawString(ar(0), Me.Font, sb, r.Width / 2 + GapX, Math.Round(r.Height / 2) + GapY + 1 + fix - dif * 0.5, SF)
                    Using subFont As New Font(Me.Font.Name, Me.Font.Size * 0.7)
                        e.Graphics.DrawString(tx, subFont, sb, r.Width / 2 + GapX, Math.Round(r.Height / 2) + GapY + 1 + fix + dif, SF)
                    End Using
                Else
                    e.Graphics.DrawString(tx, Me.Font, sb, r.Width / 2 + GapX, Math.Round(r.Height / 2) + GapY + 1 + fix, SF)
                End If
            Else
                e.Graphics.DrawString(tx, Me.Font, sb, r.Width / 2 + GapX, Math.Round(r.Height / 2) + GapY + 1 + fix, SF)
            End If
        End If

        ' Unlike PaintWhite, this painter lets SetFocusMark turn the dotted focus rectangle off.
        If SetFocusMark And Me.Focused = True Then
            focusRect.X += 2
            focusRect.Y += 2
            focusRect.Width -= 5
            focusRect.Height -= 5
            pnBl.DashStyle = DashStyle.Dot
            e.Graphics.DrawRectangle(pnBl, focusRect)
        End If

        b.Dispose()
        pnW.Dispose()
        pnG.Dispose()
        pnBl.Dispose()
        SF2.Dispose()
        SF_Ear.Dispose()
        sbw.Dispose()
        SF.Dispose()
        sb.Dispose()
    End Sub

    ''' <summary>
    ''' Paints a single-colour face with a one-pixel outline from the four colours passed in:
    ''' colNormal when idle, colOver on hover, colClick while the left button is held, and
    ''' colOutLine for the border. A disabled button uses a fixed grey fill and grey text but keeps
    ''' the passed outline colour.
    ''' </summary>
    Private Sub PaintFlat(e As PaintEventArgs, colNormal As Color, colOver As Color, colClick As Color, colOutLine As Color)
        Dim r As New Rectangle(
            New Point(0, 0), Me.Size)
        Dim b As New SolidBrush(colNormal)
        Dim pn As New Pen(colOutLine) '사각형 테두리선
        Dim pnW As New Pen(Color.White) '사각형 테두리선
        Dim norm As Boolean = False
        Dim over As Boolean = False
        Dim SF As New StringFormat '문자열의 위치
        Dim sb As New SolidBrush(Me.ForeColor) '글꼴의 브러쉬

        SF.Alignment = StringAlignment.Center
        SF.LineAlignment = StringAlignment.Center

        If r.Width < 8 Then r.Width = 8
        If r.Height < 8 Then r.Height = 8

        If Me.Enabled Then
            ' Strict bounds against the clamped r, as in PaintWhite, so the edge pixels count as
            ' outside.
            If Me.PointToClient(MousePosition).X < r.Width And Me.PointToClient(MousePosition).Y < r.Height And Me.PointToClient(MousePosition).X > r.X And Me.PointToClient(MousePosition).Y > r.Y Then
                If MouseButtons = Windows.Forms.MouseButtons.Left Then
                    over = True
                    ' With the pointer outside, the brush keeps colNormal from its
                    ' constructor.
                    b.Color = colClick
                Else
                    norm = True
                    b.Color = colOver
                End If
            Else
            End If
        Else
            b.Color = Color.FromArgb(220, 220, 220)
            sb.Color = Color.FromArgb(160, 160, 160)
        End If

        e.Graphics.Clear(Me.Parent.BackColor)
        e.Graphics.FillRectangle(b, r.X + 1, r.Y + 1, r.Width - 2, r.Height - 2)
        ' The background image goes over the fill, and the outline is drawn after it, so the
        ' border is never covered by the image.
        DrawBackImage(e.Graphics, r)
        ' Width-1 and Height-1 keep the pen inside the client area: a 100 by 30 button gets its
        ' border on columns 0 and 99 and rows 0 and 29.
        e.Graphics.DrawRectangle(pn, r.X, r.Y, r.Width - 1, r.Height - 1)

        If Me.Image IsNot Nothing Then
            Dim x1, y1 As Integer
            ' Image placement and the choice of hover, press and disabled copies follow
            ' PaintBlack.
            x1 = CInt((Me.Size.Width / 2 - Me.Image.Size.Width / 2) + GapImageX)
            y1 = (Me.Size.Height / 2 - Me.Image.Size.Height / 2) + GapImageY + IIf(over, 1, 0)
            If Me.Enabled Then
                If norm Or over Then
                    e.Graphics.DrawImage(fnSetImageHard(Me.Image), x1, y1, Me.Image.Width, Me.Image.Height)
                Else
                    e.Graphics.DrawImage(Me.Image, x1, y1, Me.Image.Width, Me.Image.Height)
                End If
            Else
                e.Graphics.DrawImage(fnSetImageOpacity(Me.Image, 0.3), x1, y1, Me.Image.Width, Me.Image.Height)
            End If
        End If

        Dim Tx As String = Me.Text

        ' The sub-text layout follows PaintBlack, including the one-pixel press shift.
        If SubTextMode Then
            If Tx.Split(ControlChars.Cr).Length > 1 Then
                Dim ar() As String = Tx.Split(ControlChars.Cr)
                Dim dif As Single = Me.Font.Size * 0.5 / 2
                ar(0) = ar(0) & ControlChars.CrLf & " "
                Tx = ""
                For i As Integer = 1 To ar.Length - 1
                    Tx = Tx & ar(i)
                Next
                e.Graphics.DrawString(ar(0), Me.Font, sb, r.Width / 2 + GapX, Math.Round(r.Height / 2) + GapY + 1 + IIf(over, 1, 0) - dif * 0.5, SF)
                Using subFont As New Font(Me.Font.Name, Me.Font.Size * 0.7)
                    e.Graphics.DrawString(Tx, subFont, sb, r.Width / 2 + GapX, Math.Round(r.Height / 2) + GapY + 1 + IIf(over, 1, 0) + dif, SF)
                End Using
            Else
                e.Graphics.DrawString(Tx, Me.Font, sb, r.Width / 2 + GapX, Math.Round(r.Height / 2) + GapY + 1 + IIf(over, 1, 0), SF)
            End If
        Else
            e.Graphics.DrawString(Tx, Me.Font, sb, r.Width / 2 + GapX, Math.Round(r.Height / 2) + GapY + 1 + IIf(over, 1, 0), SF)
        End If

        b.Dispose()
        pn.Dispose()
        SF.Dispose()
        sb.Dispose()
        pnW.Dispose()
    End Sub

    ''' <summary>
    ''' Paints a toggle face governed first by OnOff: when on, the fill, border and white text are
    ''' fixed whatever the pointer or Enabled state; when off, the fill follows hover, press and
    ''' Enabled. The image and text never shift on press, and the image is never darkened.
    ''' </summary>
    Private Sub PaintPopup(e As PaintEventArgs)
        Dim r As New Rectangle(
            New Point(0, 0), Me.Size)
        Dim b As New SolidBrush(Color.FromArgb(42, 42, 42))
        Dim pn As New Pen(Color.FromArgb(20, 20, 20)) '사각형 테두리선
        Dim sb As New SolidBrush(Me.ForeColor) '글꼴의 브러쉬
        Dim SF As New StringFormat '문자열의 위치
        SF.Alignment = StringAlignment.Center
        SF.LineAlignment = StringAlignment.Center

        If r.Width < 8 Then r.Width = 8
        If r.Height < 8 Then r.Height = 8

        ' Border and text colours are chosen from OnOff before the fill; only the off-and-disabled
        ' branch below overrides them.
        If OnOff Then
            pn.Color = Color.FromArgb(39, 98, 153)
            sb.Color = Color.FromArgb(255, 255, 255)
        Else
            pn.Color = Color.FromArgb(10, 28, 55)
            sb.Color = Color.FromArgb(53, 99, 167)
        End If

        e.Graphics.Clear(Me.Parent.BackColor)

        If OnOff Then
            b.Color = Color.FromArgb(70, 146, 216)
        Else
            If Me.Enabled Then
                If Me.PointToClient(MousePosition).X < r.Width And Me.PointToClient(MousePosition).Y < r.Height And Me.PointToClient(MousePosition).X > r.X And Me.PointToClient(MousePosition).Y > r.Y Then
                    ' Pressing while off leaves the fill at its declaration colour (42,42,42);
                    ' hovering and being outside pick the two colours below.
                    If MouseButtons = Windows.Forms.MouseButtons.Left Then
                    Else
                        b.Color = Color.FromArgb(27, 64, 119)
                    End If
                Else
                    b.Color = Color.FromArgb(18, 43, 81)
                End If
            Else
                pn.Color = Color.FromArgb(196, 212, 226)
                sb.Color = Color.FromArgb(245, 245, 245)
                b.Color = Color.FromArgb(218, 233, 246)
            End If
        End If

        e.Graphics.FillRectangle(b, r.X + 1, r.Y + 1, r.Width - 2, r.Height - 2)
        e.Graphics.DrawRectangle(pn, r.X, r.Y, r.Width - 1, r.Height - 1)

        If Me.Image IsNot Nothing Then
            Dim x1, y1 As Integer
            x1 = CInt((Me.Size.Width / 2 - Me.Image.Size.Width / 2) + GapImageX)
            y1 = CInt((Me.Size.Height / 2 - Me.Image.Size.Height / 2) + GapImageY)
            ' Enabled is checked again here, so an on, disabled button keeps its on face but draws
            ' the image at 30 percent alpha.
            If Me.Enabled Then
                e.Graphics.DrawImage(Me.Image, x1, y1, Me.Image.Width, Me.Image.Height)
            Else
                e.Graphics.DrawImage(fnSetImageOpacity(Me.Image, 0.3), x1, y1, Me.Image.Width, Me.Image.Height)
            End If
        End If
        e.Graphics.DrawString(Me.Text, Me.Font, sb, r.Width / 2 + GapX, Math.Round(r.Height / 2) + GapY + 1, SF)

        b.Dispose()
        pn.Dispose()
        SF.Dispose()
        sb.Dispose()
    End Sub

    ''' <summary>
    ''' Paints a tab face: hover and press pick FlatColorOver and FlatColorClick as in PaintFlat,
    ''' but OnOff then decides the font weight, text colour and outline shape, and an on tab always
    ''' fills with FlatColorOver.
    ''' </summary>
    Private Sub PaintTab(e As PaintEventArgs)
        Dim r As New Rectangle(
            New Point(0, 0), Me.Size)
        Dim b As New SolidBrush(FlatColorNormal)
        Dim pn As New Pen(FlatColorOutLine) '사각형 테두리선
        Dim pnW As New Pen(Color.White) '사각형 테두리선
        Dim norm As Boolean = False
        Dim over As Boolean = False
        Dim SF As New StringFormat '문자열의 위치
        Dim sb As New SolidBrush(Me.ForeColor) '글꼴의 브러쉬
        Dim f As Font = Me.Font

        SF.Alignment = StringAlignment.Center
        SF.LineAlignment = StringAlignment.Center

        If r.Width < 8 Then r.Width = 8
        If r.Height < 8 Then r.Height = 8

        If Me.Enabled Then
            If Me.PointToClient(MousePosition).X < r.Width And Me.PointToClient(MousePosition).Y < r.Height And Me.PointToClient(MousePosition).X > r.X And Me.PointToClient(MousePosition).Y > r.Y Then
                If MouseButtons = Windows.Forms.MouseButtons.Left Then
                    over = True
                    b.Color = FlatColorClick
                Else
                    norm = True
                    b.Color = FlatColorOver
                End If
            Else
            End If
        Else
            b.Color = Color.FromArgb(220, 220, 220)
            sb.Color = Color.FromArgb(160, 160, 160)
        End If

        e.Graphics.Clear(Me.Parent.BackColor)


        ' When on, the fill chosen above is overwritten with FlatColorOver and the text brush with
        ' black, so an on tab looks the same idle, hovered, pressed or disabled, apart from the
        ' image. The fill reaches the last row, and the border's bottom line falls at y =
        ' r.Height, one row below the last visible row, so no bottom edge shows.
        If OnOff Then
            ' Both branches replace f with a new Font, so the Dispose at the end releases this
            ' copy and never Me.Font.
            f = New Font(Me.Font, FontStyle.Bold)
            sb.Color = Color.Black
            b.Color = FlatColorOver
            e.Graphics.FillRectangle(b, r.X + 1, r.Y + 1, r.Width - 2, r.Height - 1)
            e.Graphics.DrawRectangle(pn, r.X, r.Y, r.Width - 1, r.Height)
        Else
            ' Off tabs keep the state fill but always use dim grey text, replacing the grey chosen
            ' above for a disabled button.
            f = New Font(Me.Font, FontStyle.Regular)
            sb.Color = Color.DimGray
            e.Graphics.FillRectangle(b, r.X + 1, r.Y + 1, r.Width - 2, r.Height - 2)
            e.Graphics.DrawRectangle(pn, r.X, r.Y, r.Width - 1, r.Height - 1)
        End If

        If Me.Image IsNot Nothing Then
            Dim x1, y1 As Integer
            x1 = CInt((Me.Size.Width / 2 - Me.Image.Size.Width / 2) + GapImageX)
            y1 = (Me.Size.Height / 2 - Me.Image.Size.Height / 2) + GapImageY + IIf(over, 1, 0)
            If Me.Enabled Then
                If norm Or over Then
                    e.Graphics.DrawImage(fnSetImageHard(Me.Image), x1, y1, Me.Image.Width, Me.Image.Height)
                Else
                    e.Graphics.DrawImage(Me.Image, x1, y1, Me.Image.Width, Me.Image.Height)
                End If
            Else
                e.Graphics.DrawImage(fnSetImageOpacity(Me.Image, 0.3), x1, y1, Me.Image.Width, Me.Image.Height)
            End If
        End If

        ' Drawn with f, so the weight follows OnOff; the text shifts one pixel down while pressed.
        e.Graphics.DrawString(Me.Text, f, sb, r.Width / 2 + GapX, Math.Round(r.Height / 2) + GapY + 1 + IIf(over, 1, 0), SF)

        b.Dispose()
        pn.Dispose()
        SF.Dispose()
        sb.Dispose()
        pnW.Dispose()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Called only by PaintWhiteFlat and PaintFlat; draws BackgroundImage at the top-left corner
    ''' regardless of BackgroundImageLayout. An image wider than the face is first passed to
    ''' RcUserLib.fnResizeImage with the face width. The draw size is one pixel smaller than the
    ''' image in each direction, so a 64 by 32 image is scaled into 63 by 31.
    ''' </summary>
    Private Sub DrawBackImage(ByVal g As Graphics, ByVal r As Rectangle)
        If Me.BackgroundImage IsNot Nothing Then
            Dim img As Image = Me.BackgroundImage
            Dim w, h As Integer

            If img.Width > r.Width Then
                img = RcUserLib.fnResizeImage(img, r.Width)
            End If

            w = img.Width - 1
            h = img.Height - 1

            g.DrawImage(img, 0, 0, w, h)
        End If
    End Sub

    ''' <summary>
    ''' Holds the bitmap most recently returned by fnSetImageOpacity or fnSetImageHard. Each call
    ''' disposes the previous one before handing out the new one, so a returned image stays usable
    ''' only until the next helper call; every painter draws it at once.
    ''' </summary>
    Private effectImage As Image

    ''' <summary>
    ''' Copies img into a new bitmap of the same size through a ColorMatrix that is the identity
    ''' except for Matrix33, which scales alpha: with 0.3, a pixel of alpha 255 comes out at about
    ''' 76 and its colour is unchanged. Any exception while drawing is caught and dropped, and the
    ''' bitmap is returned as it stands, possibly still empty.
    ''' </summary>
    Private Function fnSetImageOpacity(img As Image, opacity As Single) As Image
        Dim bmp As New Bitmap(img.Width, img.Height)
        ' The new bitmap exists before the old one is disposed, and effectImage then points at the
        ' one about to be returned.
        If effectImage IsNot Nothing Then effectImage.Dispose()
        effectImage = bmp

        Try
            Dim graphics As Graphics = Graphics.FromImage(bmp)
            Dim colormatrix As New ColorMatrix()

            colormatrix.Matrix33 = opacity
            Dim imgAttribute As New ImageAttributes()

            imgAttribute.SetColorMatrix(colormatrix, ColorMatrixFlag.[Default], ColorAdjustType.Bitmap)
            graphics.DrawImage(img, New Rectangle(0, 0, bmp.Width, bmp.Height), 0, 0, img.Width, img.Height, GraphicsUnit.Pixel, imgAttribute)
            imgAttribute.Dispose()
            graphics.Dispose()
        Catch ex As Exception
        End Try

        Return bmp
    End Function

    ''' <summary>
    ''' Makes the same copy as fnSetImageOpacity, but the matrix scales red, green and blue by 0.9
    ''' and leaves alpha alone, so a pixel (200,100,50) becomes (180,90,45). The painters use it for
    ''' the hover and pressed states.
    ''' </summary>
    Private Function fnSetImageHard(img As Image) As Image
        Dim bmp As New Bitmap(img.Width, img.Height)
        If effectImage IsNot Nothing Then effectImage.Dispose()
        effectImage = bmp
        Try
            Dim graphics As Graphics = Graphics.FromImage(bmp)
            Dim colormatrix As New ColorMatrix()

            colormatrix.Matrix00 = 0.9
            colormatrix.Matrix11 = 0.9
            colormatrix.Matrix22 = 0.9

            Dim imgAttribute As New ImageAttributes()

            imgAttribute.SetColorMatrix(colormatrix, ColorMatrixFlag.[Default], ColorAdjustType.Bitmap)
            graphics.DrawImage(img, New Rectangle(0, 0, bmp.Width, bmp.Height), 0, 0, img.Width, img.Height, GraphicsUnit.Pixel, imgAttribute)
            imgAttribute.Dispose()
            graphics.Dispose()
        Catch ex As Exception
        End Try

        Return bmp
    End Function
#End Region
End Class
