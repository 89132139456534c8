' Draws a Korean transaction statement on A4 in millimetres, with the buyer and seller grid, an
' item table, totals and the amount in Korean numerals, and sends it to a print preview, a printer
' or a JPEG file. Callers set the party fields through the properties, append TranItem rows with
' add, and then call sbPrintDocument, sbPriceDocumnetDirect or sbPrintPageFax. Each of these calls
' initPrint first, which builds the fonts, pens, text formats and page geometry that PrintPage
' reads from class fields. Without initPrint those fields are still Nothing, and PrintPage stops
' at its first text draw and reports the error. In split mode one page carries two coloured
' copies, each with a shorter table and no memo box, and initPrint, PrintPage and the two print
' entry points pass caught errors to fnErrorReportMyself.
Imports System.Windows.Forms
Imports RiverControl.RcReport

Public Class TranPrint
    ''' <summary>
    ''' Printable A4 sides in millimetres, the page unit PrintPage sets: 297 and 210 less a 10 mm
    ''' margin on each side, which matches the 10 mm origin initPrint uses.
    ''' </summary>
    Private Const A4_SIDE_LONG = 277
    Private Const A4_SIDE_SHORT = 190

    ''' <summary>
    ''' Icon shown on the preview window; if assigning it throws, the preview hides its icon
    ''' instead.
    ''' </summary>
    Private iconProgram As System.Drawing.Icon

    ''' <summary>
    ''' Drawn as the page heading and used as the print job name; the exact value 견적서 also switches
    ''' one summary label in PrintPage.
    ''' </summary>
    Private strPrintTitle As String = ""
    ''' <summary>
    ''' Label printed before the buyer's date row; the constructor replaces an empty value with
    ''' 납품일자.
    ''' </summary>
    Private strPayDateName As String = ""

    ''' <summary>
    ''' Free text for the memo box, which PrintPage draws only when split printing is off.
    ''' </summary>
    Private strEtcMemo As String = ""
    ''' <summary>
    ''' True puts two copies, one orange-red and one blue, on a single page, each with four item
    ''' rows instead of fifteen and no memo box.
    ''' </summary>
    Private blnSplitPrintTF As Boolean = False
    ''' <summary>
    ''' Rows for the item table in the order they were added; PrintPage casts each one to TranItem
    ''' and reads only as many as its table has rows.
    ''' </summary>
    Private arItem As New ArrayList 'TranItem

    ''' <summary>
    ''' When True, the unit price column shows each item's PriceOne plus its PriceVat spread over
    ''' Count, so the printed price includes tax.
    ''' </summary>
    Public Property blnContainVatTF As Boolean = False
    ''' <summary>
    ''' Source passed to RcUserLib.fnGetUrlImage by initPrint; an empty string means no watermark,
    ''' and a change made after initPrint only takes effect on the next print call.
    ''' </summary>
    Public Property strTranWatermarkImage As String = ""
    ''' <summary>
    ''' Watermark loaded from strTranWatermarkImage; PrintPage draws it only while this is set and
    ''' the source string is non-empty.
    ''' </summary>
    Private imgWatermarkImage As System.Drawing.Image = Nothing

    Private strBuyerNum As String = ""
    Private strBuyerCompany As String = ""
    Private strBuyerName As String = ""
    Private strBuyerTel As String = ""
    Private strBuyerAddr As String = ""
    Private strBuyerPayDate As String = ""
    Private strBuyerValidDate As String = ""
    Private strBuyerPayMessage As String = ""

    Private strSellerNum As String = ""
    Private strSellerCompany As String = ""
    Private strSellerOwner As String = ""
    ''' <summary>
    ''' Seal image drawn 15 mm square over the right end of the seller's name cell; Nothing skips
    ''' it.
    ''' </summary>
    Private imgSellerDojang As System.Drawing.Image = Nothing
    Private strSellerAddress As String = ""
    Private strSellerType As String = ""
    Private strSellerItem As String = ""
    Private strSellerEmail As String = ""
    Private strSellerTel As String = ""
    Private strSellerBank As String = ""

    ''' <summary>
    ''' Orientation switch: True makes the document landscape and swaps the long and short sides in
    ''' initPrint's layout.
    ''' </summary>
    Private blnWayWidthTF As Boolean = False
    ''' <summary>
    ''' Base point size for table text; header text uses one point more and the product option line
    ''' one point less.
    ''' </summary>
    Private sngFontSize As Single = 8.0


    ''' <summary>
    ''' Stores the title, date label, memo and split choice; PayDateName must not be Nothing,
    ''' because its Length is read here.
    ''' </summary>
    Public Sub New(Program As System.Drawing.Icon, PrintTitle As String, PayDateName As String,
                   EtcMemo As String, Optional SplitPrintTF As Boolean = False)

        iconProgram = Program
        strPrintTitle = PrintTitle
        strPayDateName = PayDateName

        strEtcMemo = EtcMemo
        blnSplitPrintTF = SplitPrintTF

        If strPayDateName.Length = 0 Then
            strPayDateName = "납품일자"
        End If
    End Sub
    ''' <summary>
    ''' Buyer fields feed the left block of the header; the number, phone, address, date and
    ''' validity rows are each drawn only when their text is non-empty.
    ''' </summary>
    Public Property BuyerNum As String
        Get
            Return strBuyerNum
        End Get
        Set(value As String)
            strBuyerNum = value
        End Set
    End Property
    Public Property BuyerCompany As String
        Get
            Return strBuyerCompany
        End Get
        Set(value As String)
            strBuyerCompany = value
        End Set
    End Property
    Public Property BuyerName As String
        Get
            Return strBuyerName
        End Get
        Set(value As String)
            strBuyerName = value
        End Set
    End Property
    Public Property BuyerTel As String
        Get
            Return strBuyerTel
        End Get
        Set(value As String)
            strBuyerTel = value
        End Set
    End Property
    Public Property BuyerAddr As String
        Get
            Return strBuyerAddr
        End Get
        Set(value As String)
            strBuyerAddr = value
        End Set
    End Property
    Public Property BuyerPayDate As String
        Get
            Return strBuyerPayDate
        End Get
        Set(value As String)
            strBuyerPayDate = value
        End Set
    End Property
    Public Property BuyerValidDate As String
        Get
            Return strBuyerValidDate
        End Get
        Set(value As String)
            strBuyerValidDate = value
        End Set
    End Property
    Public Property BuyerPayMessage As String
        Get
            Return strBuyerPayMessage
        End Get
        Set(value As String)
            strBuyerPayMessage = value
        End Set
    End Property


    ''' <summary>
    ''' Seller fields fill fixed cells of the right grid and are drawn even when empty, except
    ''' SellerBank, whose emptiness also hides the 계좌 label.
    ''' </summary>
    Public Property SellerNum As String
        Get
            Return strSellerNum
        End Get
        Set(value As String)
            strSellerNum = value
        End Set
    End Property
    Public Property SellerCompany As String
        Get
            Return strSellerCompany
        End Get
        Set(value As String)
            strSellerCompany = value
        End Set
    End Property
    Public Property SellerOwner As String
        Get
            Return strSellerOwner
        End Get
        Set(value As String)
            strSellerOwner = value
        End Set
    End Property
    Public Property SellerDojang As Image
        Get
            Return imgSellerDojang
        End Get
        Set(value As Image)
            imgSellerDojang = value
        End Set
    End Property
    Public Property SellerAddress As String
        Get
            Return strSellerAddress
        End Get
        Set(value As String)
            strSellerAddress = value
        End Set
    End Property
    Public Property SellerType As String
        Get
            Return strSellerType
        End Get
        Set(value As String)
            strSellerType = value
        End Set
    End Property
    Public Property SellerItem As String
        Get
            Return strSellerItem
        End Get
        Set(value As String)
            strSellerItem = value
        End Set
    End Property
    Public Property SellerEmail As String
        Get
            Return strSellerEmail
        End Get
        Set(value As String)
            strSellerEmail = value
        End Set
    End Property
    Public Property SellerTel As String
        Get
            Return strSellerTel
        End Get
        Set(value As String)
            strSellerTel = value
        End Set
    End Property
    Public Property SellerBank As String
        Get
            Return strSellerBank
        End Get
        Set(value As String)
            strSellerBank = value
        End Set
    End Property

    ''' <summary>
    ''' Appends one row; rows past the table's capacity are neither printed nor counted in the
    ''' totals, and no extra page is produced for them.
    ''' </summary>
    Public Sub add(item As TranItem)
        arItem.Add(item)
    End Sub

    ''' <summary>
    ''' Fonts stay Nothing until initPrint creates them, so every drawing path depends on initPrint
    ''' having run.
    ''' </summary>
    Private fnt_Title As System.Drawing.Font
    Private fnt_Price As System.Drawing.Font
    Private fnt_Header As System.Drawing.Font
    Private fnt_Contents As System.Drawing.Font
    Private fnt_Option As System.Drawing.Font

    ''' <summary>
    ''' Pens for the outer frame, the grid lines and the dotted row separators; PrintPage recolours
    ''' the first two for each copy in split mode, and initPrint replaces them on each print call.
    ''' </summary>
    Private pen_Header As System.Drawing.Pen
    Private pen_Line As System.Drawing.Pen
    Private pen_Dot As System.Drawing.Pen
    Private col_OutLine As System.Drawing.Color = System.Drawing.Color.Black
    Private col_InLine As System.Drawing.Color = System.Drawing.Color.Black
    Private col_DotLine As System.Drawing.Color = System.Drawing.Color.Silver
    Private col_Header As System.Drawing.Color = System.Drawing.Color.WhiteSmoke

    ''' <summary>
    ''' Text formats whose alignments initPrint sets: Center and FormatAgin centre both ways, Far
    ''' right-aligns numbers, Near left-aligns text, and all are vertically centred except NearTop,
    ''' which is used for the memo.
    ''' </summary>
    Private strFormatAgin As New StringFormat
    Private strCenter As New StringFormat
    Private strFar As New StringFormat
    Private strNear As New StringFormat
    Private strNearTop As New StringFormat
    Private strAlign As New StringFormat

    ''' <summary>
    ''' Page geometry in millimetres: the left and top origin, the horizontal centre used for
    ''' headings, and the printable width and height, all set by initPrint.
    ''' </summary>
    Private XYPOS_CENTER As Single = 0.0
    Private XYPOS_X As Single = 0.0
    Private XYPOS_Y As Single = 0.0
    Private sngHeight As Single = 0.0
    Private sngWidth As Single = 0.0
    Private strText As String = ""

    ''' <summary>
    ''' Builds the fonts, pens, text formats, page geometry and watermark image; each entry point
    ''' calls it before drawing, because PrintPage reads all of these from fields.
    ''' </summary>
    Private Sub initPrint()
        Try
            ' Tries the first font family in bold; if construction throws, it falls back to a
            ' second family in regular style. If both throw, the error is reported and any font
            ' not yet assigned keeps its earlier value, which is Nothing on a first call.
            Try
                fnt_Title = New Font("맑은 고딕", 16, FontStyle.Bold, GraphicsUnit.Point)
                fnt_Price = New Font("맑은 고딕", 14, FontStyle.Bold, GraphicsUnit.Point)
                fnt_Header = New Font("맑은 고딕", sngFontSize + 1, FontStyle.Bold, GraphicsUnit.Point)
                fnt_Contents = New Font("맑은 고딕", sngFontSize, FontStyle.Regular, GraphicsUnit.Point)
                fnt_Option = New Font("맑은 고딕", sngFontSize - 1, FontStyle.Regular, GraphicsUnit.Point)
            Catch ex As Exception
                Try
                    fnt_Title = New Font("돋움체", 16, FontStyle.Regular, GraphicsUnit.Point)
                    fnt_Price = New Font("돋움체", 14, FontStyle.Regular, GraphicsUnit.Point)
                    fnt_Header = New Font("돋움체", sngFontSize + 1, FontStyle.Regular, GraphicsUnit.Point)
                    fnt_Contents = New Font("돋움체", sngFontSize, FontStyle.Regular, GraphicsUnit.Point)
                    fnt_Option = New Font("돋움체", sngFontSize - 1, FontStyle.Regular, GraphicsUnit.Point)
                Catch e As Exception
                    fnErrorReportMyself("InintPrint0", ex, "")
                End Try
            End Try
            ' Pen widths are in world units, so under PrintPage's millimetre page unit the frame
            ' line is 0.3 mm and grid lines are 0.1 mm.
            pen_Header = New Pen(col_OutLine, 0.3) : pen_Header.DashStyle = Drawing.Drawing2D.DashStyle.Solid
            pen_Line = New Pen(col_InLine, 0.1) : pen_Line.DashStyle = Drawing.Drawing2D.DashStyle.Solid
            pen_Dot = New Pen(col_DotLine, 0.1) : pen_Dot.DashStyle = Drawing.Drawing2D.DashStyle.Dot

            strCenter.Alignment = StringAlignment.Center : strCenter.LineAlignment = StringAlignment.Center
            strFar.Alignment = StringAlignment.Far : strFar.LineAlignment = StringAlignment.Center
            strNear.Alignment = StringAlignment.Near : strNear.LineAlignment = StringAlignment.Center
            strNearTop.Alignment = StringAlignment.Near : strNearTop.LineAlignment = StringAlignment.Near
            strFormatAgin.Alignment = StringAlignment.Center : strFormatAgin.LineAlignment = StringAlignment.Center

            ' The centre is half the printable width plus the origin: portrait gives 95 + 10 = 105
            ' mm, the middle of a 210 mm sheet, and landscape gives 138.5 + 10 = 148.5 mm, the
            ' middle of 297 mm.
            If blnWayWidthTF = True Then
                XYPOS_X = 10 : XYPOS_Y = 10
                XYPOS_CENTER = 138.5 + XYPOS_X
                sngHeight = A4_SIDE_SHORT
                sngWidth = A4_SIDE_LONG
            Else
                XYPOS_X = 10 : XYPOS_Y = 10
                XYPOS_CENTER = 95 + XYPOS_X
                sngHeight = A4_SIDE_LONG
                sngWidth = A4_SIDE_SHORT
            End If

            ' The image is fetched again on every print call; an empty source leaves any earlier
            ' image in place, but PrintPage also checks the string, so that image is not drawn.
            If strTranWatermarkImage.Length > 0 Then
                imgWatermarkImage = RcUserLib.fnGetUrlImage(strTranWatermarkImage)
            End If

        Catch ex As Exception
            ' A failure here is reported, not thrown, so the caller goes on to print with whatever
            ' was built before the error.
            fnErrorReportMyself("PrintList::InintPrint", ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Asks for a printer first and returns without printing if that dialog is not confirmed.
    ''' Otherwise it configures the document, runs initPrint and opens the preview, whose document
    ''' draws through pd_PrintPage.
    ''' </summary>
    Public Sub sbPrintDocument()

        Dim strPrinterName As String = ""
        Dim printDoc As New Printing.PrintDocument
        AddHandler printDoc.PrintPage, AddressOf pd_PrintPage

        Try
            Dim RcTranReceiptConfig As New frmTranReceiptConfig
            If RcTranReceiptConfig.ShowDialog = DialogResult.OK Then
                strPrinterName = RcTranReceiptConfig.fnGetPrinter
            Else
                Return
            End If

            Dim printPreview As New RcPrintPreviewDialog
            Dim retDialogResult As DialogResult

            '/*  문서 설정   */
            printDoc.DocumentName = strPrintTitle
            ' Orientation must be set before the preview lays out the page.
            printDoc.DefaultPageSettings.Landscape = blnWayWidthTF
            ' An empty name from the dialog keeps the system's default printer.
            If strPrinterName.Length > 0 Then
                printDoc.DefaultPageSettings.PrinterSettings.PrinterName = strPrinterName
            End If
            ' Must follow the document setup and come before the preview, which raises PrintPage
            ' and needs the fonts and pens.
            Call initPrint()

            '/* 미리보기 설정 */
            printPreview.Document = printDoc
            printPreview.UseAntiAlias = False
            printPreview.WindowState = FormWindowState.Maximized
            ' A failure to set the icon is tolerated by hiding the icon rather than aborting the
            ' preview.
            Try
                printPreview.Icon = iconProgram
            Catch ex As Exception
                printPreview.ShowIcon = False
            End Try

            '/* 미리보기 실행 */
            retDialogResult = printPreview.ShowDialog()

            If retDialogResult = DialogResult.OK Then
                '/* 출력 확인을 누를 경우 */
            Else
                '/* 출력을 취소 하였을 경우 */
            End If
        Catch ex As Exception
            fnErrorReportMyself("PrintList:sbPrintDocument()", ex, "2")
        End Try
    End Sub

    ''' <summary>
    ''' Prints straight to the default printer with no dialog.
    ''' </summary>
    Public Sub sbPriceDocumnetDirect()
        sbPriceDocumnetDirect(False)
    End Sub
    ''' <summary>
    ''' With isPrintSettingTF True, a print dialog bound to the document lets the user choose a
    ''' printer, and cancelling prints nothing; with False it prints at once. initPrint runs before
    ''' that choice in both cases.
    ''' </summary>
    Public Sub sbPriceDocumnetDirect(isPrintSettingTF As Boolean)

        Dim printDoc As New Printing.PrintDocument
        printDoc.DocumentName = strPrintTitle.Trim
        printDoc.DefaultPageSettings.Landscape = blnWayWidthTF

        Dim printdialog As New PrintDialog
        Dim settings As New Printing.PrinterSettings()
        AddHandler printDoc.PrintPage, AddressOf pd_PrintPage
        Call initPrint()

        Try
            If isPrintSettingTF Then
                printdialog.Document = printDoc
                If printdialog.ShowDialog() = DialogResult.OK Then
                    printDoc.Print()
                End If
            Else
                printDoc.Print()
            End If
        Catch ex As Exception
            fnErrorReportMyself("sbPrintDocumentDirect()", ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Draws the whole statement on one page and always ends the job there, so every copy and row
    ''' must fit on that page.
    ''' </summary>
    Private Sub pd_PrintPage(sender As Object, ev As System.Drawing.Printing.PrintPageEventArgs)
        PrintPage(ev.Graphics)
        ev.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Renders the same statement into a JPEG file instead of a printer. 1240 × 1754 pixels at 150
    ''' dpi is an A4 portrait sheet (210 mm and 297 mm × 150 / 25.4), so PrintPage's millimetre
    ''' coordinates land on it as on paper. lngQuality is the JPEG quality handed to the encoder.
    ''' </summary>
    Public Sub sbPrintPageFax(strFileName As String, Optional lngQuality As Long = 80)
        Call initPrint()

        Dim img As New Bitmap(1240, 1754)
        img.SetResolution(150, 150)
        Dim g As Graphics = Graphics.FromImage(DirectCast(img, Image))
        ' Smoothing affects lines and images; PrintPage itself clears the bitmap to white before
        ' drawing.
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

        PrintPage(g)

        Dim jgpEncoder As System.Drawing.Imaging.ImageCodecInfo = GetEncoder(System.Drawing.Imaging.ImageFormat.Jpeg)
        Dim Encoder_Quality As System.Drawing.Imaging.Encoder = System.Drawing.Imaging.Encoder.Quality
        Dim myEncoderParameters As New System.Drawing.Imaging.EncoderParameters(1)

        Dim myEncoderParameter As New System.Drawing.Imaging.EncoderParameter(Encoder_Quality, lngQuality)

        myEncoderParameters.Param(0) = myEncoderParameter

        ' Writes the file with the JPEG codec found by GetEncoder and the single quality
        ' parameter; the graphics and the bitmap are released after the save.
        img.Save(strFileName, jgpEncoder, myEncoderParameters)
        g.Dispose()
        img.Dispose()
    End Sub
    ''' <summary>
    ''' Scans the installed GDI+ encoders for one whose FormatID equals the format's Guid and
    ''' returns the first match, or Nothing when there is none.
    ''' </summary>
    Private Function GetEncoder(ByVal format As System.Drawing.Imaging.ImageFormat) As System.Drawing.Imaging.ImageCodecInfo
        Dim codecs() As System.Drawing.Imaging.ImageCodecInfo = System.Drawing.Imaging.ImageCodecInfo.GetImageEncoders()
        Dim codec As System.Drawing.Imaging.ImageCodecInfo
        For Each codec In codecs
            If codec.FormatID = format.Guid Then
                Return codec
            End If
        Next codec
        Return Nothing
    End Function

    ''' <summary>
    ''' Draws the statement from top to bottom with one running vertical cursor. The order is title,
    ''' a six-row buyer and seller grid, the amount band, the item table, a totals row, a summary
    ''' row and, when not split, the memo box, all inside an outer frame. In split mode the same
    ''' sequence runs twice, with the second copy starting below the first. Totals are summed while
    ''' the item rows are drawn, and the amount band, whose space is reserved earlier, is filled in
    ''' once they are known.
    ''' </summary>
    Public Sub PrintPage(g As Graphics)
        Try
            ' Cursors: sngYPos keeps the title's top, sngYPosCurrent moves down the page,
            ' sngYPosHeader stacks the buyer detail rows, and sngYPosBackColor remembers the
            ' bottom of the grid, where the amount band and the frame are anchored.
            Dim sngYPos As Single = 0
            Dim sngYPosCurrent As Single = 0
            Dim sngYPosHeader As Single = 0
            Dim sngYPosBackColor As Single = 0

            Dim rect As New RectangleF

            Dim brush_Black As New SolidBrush(Color.Black)
            ' Alpha 32 of 255 gives a light translucent shade for header and label cells.
            Dim brush_Back As New SolidBrush(Color.FromArgb(32, Color.Black))

            ' The first copy starts 16 mm down when split and 18 mm otherwise. In split mode the
            ' first copy then ends at 142 mm, and the second starts at 160 mm and ends at 286 mm,
            ' inside the 287 mm printable bottom.
            sngYPosCurrent = 10
            If blnSplitPrintTF Then
                sngYPosCurrent += 6
            Else
                sngYPosCurrent += 8
            End If

            ' All coordinates and sizes from here on are millimetres.
            g.PageUnit = GraphicsUnit.Millimeter
            g.Clear(Color.White)

            ' IIf yields two copies in split mode and one otherwise; the cursor is not reset
            ' between copies, so the second copy continues from where the first one left off.
            For intCopyCount As Integer = 1 To IIf(blnSplitPrintTF = True, 2, 1)
                sngYPos = sngYPosCurrent
                If blnSplitPrintTF Then
                    ' The supplier's copy is orange-red and the recipient's copy is blue; the text
                    ' brush, the shade and both pens take that colour.
                    If intCopyCount = 1 Then
                        '/* 공급자 보관용 */
                        brush_Black.Color = Color.OrangeRed
                        brush_Back.Color = Color.FromArgb(32, Color.OrangeRed)
                        pen_Line.Color = Color.OrangeRed
                        pen_Header.Color = Color.OrangeRed
                        g.DrawString("(공급자 보관용)", fnt_Contents, brush_Black, XYPOS_CENTER, sngYPosCurrent + (3.8), strCenter)
                    Else
                        '/* 공급받는자 보관용 */
                        brush_Black.Color = Color.DodgerBlue
                        brush_Back.Color = Color.FromArgb(32, Color.DodgerBlue)
                        pen_Line.Color = Color.DodgerBlue
                        pen_Header.Color = Color.DodgerBlue
                        g.DrawString("(공급받는자 보관용)", fnt_Contents, brush_Black, XYPOS_CENTER, sngYPosCurrent + (3.8), strCenter)
                    End If
                    ' The watermark is 100 mm square and centred across the page, 20 mm below the
                    ' copy's top here and 70 mm below it in the single layout.
                    If strTranWatermarkImage.Length > 0 And imgWatermarkImage IsNot Nothing Then
                        g.DrawImage(imgWatermarkImage, XYPOS_CENTER - 50, sngYPosCurrent + 20, 100, 100)
                    End If
                    g.DrawString(strPrintTitle, fnt_Title, brush_Black, XYPOS_CENTER, sngYPos, strCenter)

                Else
                    ' Only the brushes are reset here; the pens keep the colours initPrint gave
                    ' them.
                    brush_Black.Color = Color.Black
                    brush_Back.Color = Color.WhiteSmoke
                    If strTranWatermarkImage.Length > 0 And imgWatermarkImage IsNot Nothing Then
                        g.DrawImage(imgWatermarkImage, XYPOS_CENTER - 50, sngYPosCurrent + 70, 100, 100)
                    End If
                    g.DrawString(strPrintTitle, fnt_Title, brush_Black, XYPOS_CENTER, sngYPosCurrent + (+1), strCenter)

                End If

                ' Placed at 185 to 200 mm across and 15 mm below the copy's top, so the seal
                ' overlaps the seller name cell and the row beneath it in the grid drawn next.
                If imgSellerDojang IsNot Nothing Then
                    g.DrawImage(imgSellerDojang, XYPOS_X + 175, sngYPosCurrent + 15, 15, 15)
                End If

                ' The grid starts 8 mm below the title and has six 8 mm rows: company, number and
                ' name, address, type and item, e-mail and phone, and bank.
                sngYPosCurrent += 1 * 8
                g.FillRectangle(brush_Back, XYPOS_X + 60, sngYPosCurrent, 10, 6 * 8) '/* 공급자 배경 */


                ' Column edges: the buyer's 귀하 cell ends at 50 mm and spans two rows, the vertical
                ' 공급자 label sits between 60 and 70 mm, labels run from 70 to 85 mm, and values run
                ' from 85 mm to the right edge.
                g.DrawLine(pen_Line, XYPOS_X + 50, sngYPosCurrent, XYPOS_X + 50, sngYPosCurrent + (2 * 8))
                g.DrawLine(pen_Line, XYPOS_X + 60, sngYPosCurrent, XYPOS_X + 60, sngYPosCurrent + (6 * 8))
                g.DrawLine(pen_Line, XYPOS_X + 70, sngYPosCurrent, XYPOS_X + 70, sngYPosCurrent + (6 * 8))
                g.DrawLine(pen_Line, XYPOS_X + 85, sngYPosCurrent, XYPOS_X + 85, sngYPosCurrent + (6 * 8))

                ' Rows 1, 3 and 4 are split again at 135 and 150 mm into a second label and value
                ' pair; rows 0, 2 and 5 keep full-width values.
                g.DrawLine(pen_Line, XYPOS_X + 135, sngYPosCurrent + (1 * 8), XYPOS_X + 135, sngYPosCurrent + (2 * 8))
                g.DrawLine(pen_Line, XYPOS_X + 150, sngYPosCurrent + (1 * 8), XYPOS_X + 150, sngYPosCurrent + (2 * 8))
                g.DrawLine(pen_Line, XYPOS_X + 135, sngYPosCurrent + (3 * 8), XYPOS_X + 135, sngYPosCurrent + (5 * 8))
                g.DrawLine(pen_Line, XYPOS_X + 150, sngYPosCurrent + (3 * 8), XYPOS_X + 150, sngYPosCurrent + (5 * 8))

                rect = New RectangleF(XYPOS_X + 50, sngYPosCurrent, 10, 2 * 8)
                g.DrawString("귀하", fnt_Contents, brush_Black, rect, strCenter)
                rect = New RectangleF(XYPOS_X + 60, sngYPosCurrent, 10, 6 * 8)
                ' Line breaks stack the three syllables vertically inside the tall label cell.
                g.DrawString("공" + vbNewLine + vbNewLine + "급" + vbNewLine + vbNewLine + "자", fnt_Contents, brush_Black, rect, strCenter)

                rect = New RectangleF(XYPOS_X + 70, sngYPosCurrent, 15, 1 * 8)
                g.DrawString("상호", fnt_Contents, brush_Black, rect, strCenter)
                rect = New RectangleF(XYPOS_X + 70, sngYPosCurrent + (1 * 8), 15, 1 * 8)
                g.DrawString("등록번호", fnt_Contents, brush_Black, rect, strCenter)
                rect = New RectangleF(XYPOS_X + 70, sngYPosCurrent + (2 * 8), 15, 1 * 8)
                g.DrawString("사업장", fnt_Contents, brush_Black, rect, strCenter)
                rect = New RectangleF(XYPOS_X + 70, sngYPosCurrent + (3 * 8), 15, 1 * 8)
                g.DrawString("업태", fnt_Contents, brush_Black, rect, strCenter)
                rect = New RectangleF(XYPOS_X + 70, sngYPosCurrent + (4 * 8), 15, 1 * 8)
                g.DrawString("이메일", fnt_Contents, brush_Black, rect, strCenter)
                If strSellerBank.Length > 0 Then
                    rect = New RectangleF(XYPOS_X + 70, sngYPosCurrent + (5 * 8), 15, 1 * 8)
                    g.DrawString("계좌", fnt_Contents, brush_Black, rect, strCenter)
                End If

                rect = New RectangleF(XYPOS_X + 135, sngYPosCurrent + (1 * 8), 15, 1 * 8)
                g.DrawString("성명", fnt_Contents, brush_Black, rect, strCenter)
                rect = New RectangleF(XYPOS_X + 135, sngYPosCurrent + (3 * 8), 15, 1 * 8)
                g.DrawString("종목", fnt_Contents, brush_Black, rect, strCenter)
                rect = New RectangleF(XYPOS_X + 135, sngYPosCurrent + (4 * 8), 15, 1 * 8)
                g.DrawString("연락처", fnt_Contents, brush_Black, rect, strCenter)


                ' With a company name, the manager goes on the second row; without one, the
                ' manager line takes the first row and is drawn even if the name is empty.
                If strBuyerCompany.Length > 0 Then
                    rect = New RectangleF(XYPOS_X, sngYPosCurrent, 50, 1 * 8)
                    g.DrawString(strBuyerCompany, fnt_Header, Brushes.Black, rect, strNear)
                    If strBuyerName.Length > 0 Then
                        rect = New RectangleF(XYPOS_X, sngYPosCurrent + (1 * 8), 50, 1 * 8)
                        g.DrawString("담당자: " + strBuyerName, fnt_Header, Brushes.Black, rect, strNear)
                    End If
                Else
                    rect = New RectangleF(XYPOS_X, sngYPosCurrent, 50, 1 * 8)
                    g.DrawString("담당자: " + strBuyerName, fnt_Header, Brushes.Black, rect, strNear)
                End If

                ' Buyer detail rows start 3 mm below the second grid row, and each field that is
                ' present first moves down 5 mm, so the rows pack with no gaps: number and phone
                ' alone land 16 and 21 mm below the grid top.
                sngYPosHeader = sngYPosCurrent + (1 * 8) + 3

                If strBuyerNum.Length > 0 Then
                    sngYPosHeader += 1 * 4 + 1
                    rect = New RectangleF(XYPOS_X, sngYPosHeader, 14, 1 * 4 + 1)
                    g.DrawString("등록번호:", fnt_Contents, Brushes.Black, rect, strNear)
                    rect = New RectangleF(XYPOS_X + 15, sngYPosHeader, 45, 1 * 4 + 1)
                    g.DrawString(strBuyerNum, fnt_Header, Brushes.Black, rect, strNear)
                End If
                If strBuyerTel.Length > 0 Then
                    sngYPosHeader += 1 * 4 + 1
                    rect = New RectangleF(XYPOS_X, sngYPosHeader, 15, 1 * 4 + 1)
                    g.DrawString("연락처:", fnt_Contents, Brushes.Black, rect, strNear)
                    rect = New RectangleF(XYPOS_X + 15, sngYPosHeader, 45, 1 * 4 + 1)
                    g.DrawString(strBuyerTel, fnt_Header, Brushes.Black, rect, strNear)
                End If
                If strBuyerAddr.Length > 0 Then
                    ' An address longer than 12 characters gets an 8 mm box so it can wrap, then 3
                    ' more mm, so the next row starts 8 mm below the address instead of 5.
                    If strBuyerAddr.Length > 12 Then
                        sngYPosHeader += 1 * 4 + 1
                        rect = New RectangleF(XYPOS_X, sngYPosHeader, 15, 1 * 8)
                        g.DrawString("납품처:", fnt_Contents, Brushes.Black, rect, strNear)
                        rect = New RectangleF(XYPOS_X + 15, sngYPosHeader, 50, 1 * 8)
                        g.DrawString(strBuyerAddr, fnt_Header, Brushes.Black, rect, strNear)
                        sngYPosHeader += 3
                    Else
                        sngYPosHeader += 1 * 4 + 1
                        rect = New RectangleF(XYPOS_X, sngYPosHeader, 15, 1 * 4 + 1)
                        g.DrawString("납품처:", fnt_Contents, Brushes.Black, rect, strNear)
                        rect = New RectangleF(XYPOS_X + 15, sngYPosHeader, 50, 1 * 4 + 1)
                        g.DrawString(strBuyerAddr, fnt_Header, Brushes.Black, rect, strNear)
                    End If
                End If
                If strBuyerPayDate.Length > 0 Then
                    sngYPosHeader += 1 * 4 + 1
                    rect = New RectangleF(XYPOS_X, sngYPosHeader, 15, 1 * 4 + 1)
                    g.DrawString(strPayDateName + ":", fnt_Contents, Brushes.Black, rect, strNear)
                    rect = New RectangleF(XYPOS_X + 15, sngYPosHeader, 45, 1 * 4 + 1)
                    g.DrawString(strBuyerPayDate, fnt_Header, Brushes.Black, rect, strNear)
                End If
                If strBuyerValidDate.Length > 0 Then
                    sngYPosHeader += 1 * 4 + 1
                    rect = New RectangleF(XYPOS_X, sngYPosHeader, 15, 1 * 4 + 1)
                    g.DrawString("유효기간:", fnt_Contents, Brushes.Black, rect, strNear)
                    rect = New RectangleF(XYPOS_X + 15, sngYPosHeader, 45, 1 * 4 + 1)
                    g.DrawString(strBuyerValidDate, fnt_Header, Brushes.Black, rect, strNear)
                End If

                ' The payment message has a fixed place 42 mm below the grid top, whatever the
                ' number of buyer rows stacked above it.
                If strBuyerPayMessage.Length > 0 Then
                    rect = New RectangleF(XYPOS_X, sngYPosCurrent + (5 * 8) + 2, 60, 1 * 8)
                    g.DrawString(strBuyerPayMessage, fnt_Header, Brushes.Black, rect, strNear)
                End If

                ' The company, address and bank boxes are 105 mm wide and reach the right edge;
                ' the others stop at 135 mm, where the second pair begins.
                rect = New RectangleF(XYPOS_X + 85, sngYPosCurrent, 15 * 7, 1 * 8)
                g.DrawString(strSellerCompany, fnt_Header, Brushes.Black, rect, strNear)
                rect = New RectangleF(XYPOS_X + 85, sngYPosCurrent + (1 * 8), 50, 1 * 8)
                g.DrawString(strSellerNum, fnt_Header, Brushes.Black, rect, strNear)
                rect = New RectangleF(XYPOS_X + 85, sngYPosCurrent + (2 * 8), 15 * 7, 1 * 8)
                g.DrawString(strSellerAddress, fnt_Header, Brushes.Black, rect, strNear)
                rect = New RectangleF(XYPOS_X + 85, sngYPosCurrent + (3 * 8), 50, 1 * 8)
                g.DrawString(strSellerType, fnt_Header, Brushes.Black, rect, strNear)
                rect = New RectangleF(XYPOS_X + 85, sngYPosCurrent + (4 * 8), 50, 1 * 8)
                g.DrawString(strSellerEmail, fnt_Header, Brushes.Black, rect, strNear)
                If strSellerBank.Length > 0 Then
                    rect = New RectangleF(XYPOS_X + 85, sngYPosCurrent + (5 * 8), 15 * 7, 1 * 8)
                    g.DrawString(strSellerBank, fnt_Header, Brushes.Black, rect, strNear)
                End If

                ' The second value column starts at 150 mm and is 40 mm wide, reaching the right
                ' edge.
                rect = New RectangleF(XYPOS_X + 150, sngYPosCurrent + (1 * 8), 40, 1 * 8)
                g.DrawString(strSellerOwner, fnt_Header, Brushes.Black, rect, strNear)
                rect = New RectangleF(XYPOS_X + 150, sngYPosCurrent + (3 * 8), 40, 1 * 8)
                g.DrawString(strSellerItem, fnt_Header, Brushes.Black, rect, strNear)
                rect = New RectangleF(XYPOS_X + 150, sngYPosCurrent + (4 * 8), 40, 1 * 8)
                g.DrawString(strSellerTel, fnt_Header, Brushes.Black, rect, strNear)

                '/* 공급자/받는자 */
                g.DrawLine(pen_Line, XYPOS_X, sngYPosCurrent, XYPOS_X + sngWidth, sngYPosCurrent)

                sngYPosCurrent += (1 * 8)
                g.DrawLine(pen_Line, XYPOS_X, sngYPosCurrent, XYPOS_X + (50), sngYPosCurrent)
                g.DrawLine(pen_Line, XYPOS_X + (70), sngYPosCurrent, XYPOS_X + sngWidth, sngYPosCurrent)

                sngYPosCurrent += (1 * 8)
                g.DrawLine(pen_Line, XYPOS_X, sngYPosCurrent, XYPOS_X + (50 + 10), sngYPosCurrent)
                g.DrawLine(pen_Line, XYPOS_X + (70), sngYPosCurrent, XYPOS_X + sngWidth, sngYPosCurrent)

                sngYPosCurrent += (1 * 8)
                g.DrawLine(pen_Line, XYPOS_X + (70), sngYPosCurrent, XYPOS_X + sngWidth, sngYPosCurrent)
                sngYPosCurrent += (1 * 8)
                g.DrawLine(pen_Line, XYPOS_X + (70), sngYPosCurrent, XYPOS_X + sngWidth, sngYPosCurrent)
                sngYPosCurrent += (1 * 8)
                g.DrawLine(pen_Line, XYPOS_X + (70), sngYPosCurrent, XYPOS_X + sngWidth, sngYPosCurrent)
                sngYPosCurrent += (1 * 8)

                ' Bottom of the grid; the amount band text is drawn from here once the totals
                ' exist, and the outer frame is measured from 6 mm above it.
                sngYPosBackColor = sngYPosCurrent
                g.DrawLine(pen_Line, XYPOS_X, sngYPosCurrent, XYPOS_X + sngWidth, sngYPosCurrent)

                '/* 거래 제목 */
                sngYPosCurrent += (1 * 8) + 6 '/* 두줄 건너띔 */
                ' The 14 mm skipped just above (8 + 6) is the height reserved for the amount band
                ' drawn near the end.
                g.FillRectangle(brush_Back, XYPOS_X, sngYPosCurrent, sngWidth, 1 * 8)  '/* 거래제목 배경 */
                g.DrawLine(pen_Line, XYPOS_X, sngYPosCurrent, XYPOS_X + sngWidth, sngYPosCurrent)
                g.DrawLine(pen_Line, XYPOS_X, sngYPosCurrent + (1 * 8), XYPOS_X + sngWidth, sngYPosCurrent + (1 * 8))

                ' Index of the last item row: 3 gives four rows per split copy and 14 gives
                ' fifteen rows otherwise. The first three column lines cover the header and item
                ' rows; the rest run one row further, through the 합계 row, whose label spans the
                ' first 100 mm.
                Dim intTemp As Integer = IIf(blnSplitPrintTF, 3, 14)
                g.DrawLine(pen_Line, XYPOS_X + (15), sngYPosCurrent, XYPOS_X + (15), sngYPosCurrent + ((intTemp + 2) * 8))
                g.DrawLine(pen_Line, XYPOS_X + (35), sngYPosCurrent, XYPOS_X + (35), sngYPosCurrent + ((intTemp + 2) * 8))
                g.DrawLine(pen_Line, XYPOS_X + (80), sngYPosCurrent, XYPOS_X + (80), sngYPosCurrent + ((intTemp + 2) * 8))
                g.DrawLine(pen_Line, XYPOS_X + (100), sngYPosCurrent, XYPOS_X + (100), sngYPosCurrent + ((intTemp + 3) * 8))
                g.DrawLine(pen_Line, XYPOS_X + (110), sngYPosCurrent, XYPOS_X + (110), sngYPosCurrent + ((intTemp + 3) * 8))
                g.DrawLine(pen_Line, XYPOS_X + (130), sngYPosCurrent, XYPOS_X + (130), sngYPosCurrent + ((intTemp + 3) * 8))
                g.DrawLine(pen_Line, XYPOS_X + (150), sngYPosCurrent, XYPOS_X + (150), sngYPosCurrent + ((intTemp + 3) * 8))
                g.DrawLine(pen_Line, XYPOS_X + (170), sngYPosCurrent, XYPOS_X + (170), sngYPosCurrent + ((intTemp + 3) * 8))

                ' Column widths of 15, 20, 45, 20, 10, 20, 20, 20 and 20 mm add up to 190 mm, the
                ' portrait printable width.
                rect = New RectangleF(XYPOS_X, sngYPosCurrent, 15, 8)
                g.DrawString("No", fnt_Header, brush_Black, rect, strCenter)
                rect = New RectangleF(XYPOS_X + (15), sngYPosCurrent, 20, 8)
                g.DrawString("구분", fnt_Header, brush_Black, rect, strCenter)
                rect = New RectangleF(XYPOS_X + (35), sngYPosCurrent, 45, 8)
                g.DrawString("품명", fnt_Header, brush_Black, rect, strCenter)
                rect = New RectangleF(XYPOS_X + (80), sngYPosCurrent, 20, 8)
                g.DrawString("규격", fnt_Header, brush_Black, rect, strCenter)
                rect = New RectangleF(XYPOS_X + (100), sngYPosCurrent, 10, 8)
                g.DrawString("수량", fnt_Header, brush_Black, rect, strCenter)
                rect = New RectangleF(XYPOS_X + (110), sngYPosCurrent, 20, 8)
                g.DrawString("단가", fnt_Header, brush_Black, rect, strCenter)
                rect = New RectangleF(XYPOS_X + (130), sngYPosCurrent, 20, 8)
                g.DrawString("공급가액", fnt_Header, brush_Black, rect, strCenter)
                rect = New RectangleF(XYPOS_X + (150), sngYPosCurrent, 20, 8)
                g.DrawString("세액", fnt_Header, brush_Black, rect, strCenter)
                rect = New RectangleF(XYPOS_X + (170), sngYPosCurrent, 20, 8)
                g.DrawString("비고", fnt_Header, brush_Black, rect, strCenter)

                ' Totals are Long and are gathered only from rows that are actually printed.
                Dim objItem As TranItem
                Dim intTotalCount As Long = 0
                Dim intPriceOne As Long = 0
                Dim intTotalSum As Long = 0
                Dim intTotalVat As Long = 0
                Dim intTotalSale As Long = 0
                Dim intTotalUncollect As Long = 0

                ' Every table row is drawn whether or not an item fills it, so the table keeps its
                ' height; an index past the item count leaves the row blank.
                For i As Integer = 0 To (intTemp)
                    sngYPosCurrent += 8
                    If arItem.Count > i Then
                        objItem = CType(arItem.Item(i), TranItem)
                        rect = New RectangleF(XYPOS_X, sngYPosCurrent, 15, 8)
                        g.DrawString((i + 1).ToString, fnt_Contents, Brushes.Black, rect, strCenter)

                        rect = New RectangleF(XYPOS_X + (15), sngYPosCurrent, 20, 8)
                        g.DrawString(objItem.ProductDiv, fnt_Contents, Brushes.Black, rect, strNear)
                        ' With an option, the name cell splits into two 4 mm lines, with the
                        ' option in parentheses in the smaller font.
                        If objItem.ProductOption.Length = 0 Then
                            rect = New RectangleF(XYPOS_X + (35), sngYPosCurrent, 45, 8)
                            g.DrawString(objItem.ProductName, fnt_Contents, Brushes.Black, rect, strNear)
                        ElseIf objItem.ProductOption.Length > 0 Then
                            rect = New RectangleF(XYPOS_X + (35), sngYPosCurrent, 45, 4)
                            g.DrawString(objItem.ProductName, fnt_Contents, Brushes.Black, rect, strNear)
                            rect = New RectangleF(XYPOS_X + (35), sngYPosCurrent + 4, 45, 4)
                            g.DrawString("(" + objItem.ProductOption + ")", fnt_Option, Brushes.Black, rect, strNear)
                        End If
                        rect = New RectangleF(XYPOS_X + (80), sngYPosCurrent, 20, 8)
                        g.DrawString(objItem.ProductStd, fnt_Contents, Brushes.Black, rect, strNear)
                        rect = New RectangleF(XYPOS_X + (100), sngYPosCurrent, 10, 8)
                        g.DrawString(objItem.Count, fnt_Contents, Brushes.Black, rect, strFar)
                        rect = New RectangleF(XYPOS_X + (110), sngYPosCurrent, 20, 8)
                        If blnContainVatTF Then
                            ' Tax-inclusive unit price: a PriceOne of 10000 with a PriceVat of
                            ' 3000 over a Count of 3 gives 11000.
                            g.DrawString((objItem.PriceOne + (objItem.PriceVat / objItem.Count)), fnt_Contents, Brushes.Black, rect, strFar)
                        Else
                            g.DrawString(objItem.PriceOne, fnt_Contents, Brushes.Black, rect, strFar)
                        End If
                        rect = New RectangleF(XYPOS_X + (130), sngYPosCurrent, 20, 8)
                        g.DrawString(objItem.PriceSum, fnt_Contents, Brushes.Black, rect, strFar)
                        rect = New RectangleF(XYPOS_X + (150), sngYPosCurrent, 20, 8)
                        g.DrawString(objItem.PriceVat, fnt_Contents, Brushes.Black, rect, strFar)
                        rect = New RectangleF(XYPOS_X + (170), sngYPosCurrent, 20, 8)
                        g.DrawString(objItem.EtcMemo, fnt_Contents, Brushes.Black, rect, strNear)

                        ' Sums use the items' Int-suffixed properties, not the displayed text, and
                        ' include only the rows that fit in the table.
                        intTotalCount += objItem.CountInt
                        intPriceOne += objItem.PriceOneInt
                        intTotalSum += objItem.PriceSumInt
                        intTotalVat += objItem.PriceVatInt
                        intTotalSale += objItem.PriceSaleInt
                        intTotalUncollect += objItem.UnCollectInt
                    End If
                    g.DrawLine(pen_Dot, XYPOS_X, sngYPosCurrent, XYPOS_X + sngWidth, sngYPosCurrent)
                Next

                ' Totals row: quantity, supply value and tax are comma-formatted under their own
                ' columns.
                sngYPosCurrent += 8
                g.DrawLine(pen_Line, XYPOS_X, sngYPosCurrent, XYPOS_X + sngWidth, sngYPosCurrent)
                rect = New RectangleF(XYPOS_X, sngYPosCurrent, 100, 8)
                g.DrawString("합계", fnt_Header, brush_Black, rect, strCenter)
                rect = New RectangleF(XYPOS_X + (100), sngYPosCurrent, 10, 8)
                g.DrawString(RcUserLib.fnFormatComma(intTotalCount), fnt_Contents, Brushes.Black, rect, strFar)
                rect = New RectangleF(XYPOS_X + (130), sngYPosCurrent, 20, 8)
                g.DrawString(RcUserLib.fnFormatComma(intTotalSum), fnt_Contents, Brushes.Black, rect, strFar)
                rect = New RectangleF(XYPOS_X + (150), sngYPosCurrent, 20, 8)
                g.DrawString(RcUserLib.fnFormatComma(intTotalVat), fnt_Contents, Brushes.Black, rect, strFar)

                ' Summary row of four label and value pairs across 190 mm: 총합계 from 0 to 45, 할인합계
                ' from 45 to 92, the payment pair from 92 to 139 and 미수잔액 from 139 to 190, each
                ' label cell shaded.
                sngYPosCurrent += 8
                g.DrawLine(pen_Line, XYPOS_X, sngYPosCurrent, XYPOS_X + sngWidth, sngYPosCurrent)
                rect = New RectangleF(XYPOS_X, sngYPosCurrent, 20, 8)
                g.FillRectangle(brush_Back, rect)
                g.DrawString("총합계", fnt_Header, brush_Black, rect, strCenter)
                g.DrawLine(pen_Line, XYPOS_X + (20), sngYPosCurrent, XYPOS_X + (20), sngYPosCurrent + (1 * 8))
                rect = New RectangleF(XYPOS_X + (20), sngYPosCurrent, 25, 8)
                ' The grand total takes the discount sum off supply plus tax. Example: supply
                ' 100,000, tax 10,000 and discount 5,000 print 105,000.
                g.DrawString(RcUserLib.fnFormatComma(intTotalSum + intTotalVat - intTotalSale), fnt_Contents, Brushes.Black, rect, strFar)

                rect = New RectangleF(XYPOS_X + (45), sngYPosCurrent, 21, 8)
                g.FillRectangle(brush_Back, rect)
                g.DrawLine(pen_Line, XYPOS_X + (45), sngYPosCurrent, XYPOS_X + (45), sngYPosCurrent + (1 * 8))
                g.DrawString("할인합계", fnt_Header, brush_Black, rect, strCenter)
                g.DrawLine(pen_Line, XYPOS_X + (66), sngYPosCurrent, XYPOS_X + (66), sngYPosCurrent + (1 * 8))
                rect = New RectangleF(XYPOS_X + (66), sngYPosCurrent, 26, 8)
                g.DrawString(RcUserLib.fnFormatComma(intTotalSale), fnt_Contents, Brushes.Black, rect, strFar)

                rect = New RectangleF(XYPOS_X + (92), sngYPosCurrent, 21, 8)
                g.FillRectangle(brush_Back, rect)
                g.DrawLine(pen_Line, XYPOS_X + (92), sngYPosCurrent, XYPOS_X + (92), sngYPosCurrent + (1 * 8))
                ' Exact match on the title: 견적서 labels the amount 견적금액, and any other title labels
                ' it 입금액.
                If strPrintTitle = "견적서" Then
                    g.DrawString("견적금액", fnt_Header, brush_Black, rect, strCenter)
                Else
                    g.DrawString("입금액", fnt_Header, brush_Black, rect, strCenter)
                End If
                g.DrawLine(pen_Line, XYPOS_X + (113), sngYPosCurrent, XYPOS_X + (113), sngYPosCurrent + (1 * 8))
                rect = New RectangleF(XYPOS_X + (113), sngYPosCurrent, 26, 8)
                ' The paid amount is supply plus tax minus the uncollected sum, with no discount
                ' taken off: 100,000 + 10,000 − 30,000 prints 80,000.
                g.DrawString(RcUserLib.fnFormatComma(intTotalSum + intTotalVat - intTotalUncollect), fnt_Contents, Brushes.Black, rect, strFar)

                rect = New RectangleF(XYPOS_X + (139), sngYPosCurrent, 21, 8)
                g.FillRectangle(brush_Back, rect)
                g.DrawLine(pen_Line, XYPOS_X + (139), sngYPosCurrent, XYPOS_X + (139), sngYPosCurrent + (1 * 8))
                g.DrawString("미수잔액", fnt_Header, brush_Black, rect, strCenter)
                g.DrawLine(pen_Line, XYPOS_X + (160), sngYPosCurrent, XYPOS_X + (160), sngYPosCurrent + (1 * 8))
                rect = New RectangleF(XYPOS_X + (160), sngYPosCurrent, 30, 8)
                g.DrawString(RcUserLib.fnFormatComma(intTotalUncollect), fnt_Contents, Brushes.Black, rect, strFar)

                ' The cursor is now at the bottom of the summary row.
                sngYPosCurrent += 8
                g.DrawLine(pen_Line, XYPOS_X, sngYPosCurrent, XYPOS_X + sngWidth, sngYPosCurrent)

                ' Fills the 14 mm band reserved under the grid with supply plus tax, in Korean
                ' numerals and in figures; 110,000 gives 합계: 일십일만원 (￦110,000). The discount is not
                ' deducted here.
                rect = New RectangleF(XYPOS_X, sngYPosBackColor, sngWidth, 14)
                g.DrawString("합계: " + fnFormatNumtoKor(intTotalSum + intTotalVat) + "원 (￦" + RcUserLib.fnFormatComma(intTotalSum + intTotalVat) + ")", fnt_Price, Brushes.Black, rect, strCenter)

                ' The memo box appears only in the single layout. Its text box runs from 10 mm
                ' under the table down to sngHeight + 10, and the cursor jumps there so the frame
                ' closes at the printable bottom, 287 mm in portrait.
                If blnSplitPrintTF = False Then
                    '/* 비고 */
                    g.DrawString("비고", fnt_Header, Brushes.Black, XYPOS_X + 4, sngYPosCurrent + 6, strNear)
                    rect = New RectangleF(XYPOS_X + 4, sngYPosCurrent + 10, sngWidth - 8, sngHeight - sngYPosCurrent)
                    g.DrawString(strEtcMemo, fnt_Contents, Brushes.Black, rect, strNearTop)

                    sngYPosCurrent = sngHeight + 10
                End If

                ' Outer frame from 6 mm above the grid bottom down to the cursor, drawn with the
                ' heavier header pen.
                g.DrawRectangle(pen_Header, XYPOS_X, sngYPosBackColor - 6, sngWidth, sngYPosCurrent - (sngYPosBackColor - 6))
                sngYPosCurrent += 10

                ' After the first split copy, a dotted cut line goes 6 mm below its frame, and the
                ' second copy starts 18 mm below that frame.
                If blnSplitPrintTF Then
                    If intCopyCount = 1 Then
                        sngYPosCurrent += 4
                        g.DrawLine(pen_Dot, XYPOS_X, sngYPosCurrent - 8, XYPOS_X + sngWidth, sngYPosCurrent - 8)
                        sngYPosCurrent += 4
                    End If
                End If
            Next
        Catch ex As Exception
            ' An exception partway through is reported, leaving whatever was already drawn on the
            ' page or bitmap.
            fnErrorReportMyself("PridtList:RealPrint", ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Spells a number in Korean numerals digit by digit from CStr's text, adding 십, 백 and 천 inside
    ''' each four-digit group and 만, 억 or 조 after a group. Each nonzero digit is written by name, so
    ''' a 1 before a unit still becomes 일: 110,000 gives 일십일만.
    ''' </summary>
    Public Shared Function fnFormatNumtoKor(ByVal dblNumber As Double) As String
        Dim strNumber As String, strTemp As String
        Dim strOutput As String = ""
        Dim intLenNum As Integer, i As Integer, intDotNum As Integer
        Dim blTemp As Boolean = False, blNegative As Boolean = False
        Dim blFloat As Boolean = False
        Dim blGroup As Boolean = False

        strNumber = CStr(dblNumber)
        intLenNum = Len(strNumber)
        ' Finds the decimal point, counting positions from the right: intDotNum becomes the
        ' point's position from the end, 2 for the text 12.5; with no point it stays 0, and
        ' positions count from the units digit.
        For i = intLenNum To 1 Step -1
            If Mid(strNumber, intLenNum - i + 1, 1) = "." Then
                intDotNum = i
                Exit For
            End If
        Next

        For i = intLenNum To 1 Step -1
            blTemp = False
            ' i counts down from the leftmost character to 1, so i − intDotNum is the digit's
            ' place: 1 for units, 2 tens, 3 hundreds, 4 thousands, 5 the 만 place, and so on.
            strTemp = Mid(strNumber, intLenNum - i + 1, 1) '/* i 자리 숫자 읽어...*/

            If strTemp = "." Then '/* 소숫점 */
                strOutput = strOutput + "."
                blFloat = True
            ElseIf strTemp = "-" Then
                ' A minus sign is copied as it is, so -5 gives -오.
                strOutput = strOutput + "-" '/* 음수부호( - ) 처리*/
            Else
                If Val(strTemp) <> 0 Then '/* 0 이 아닐때...*/
                    ' Digit d picks the d-th of the nine numeral names.
                    strOutput = strOutput + Mid("일이삼사오육칠팔구", CInt(Val(strTemp)), 1) '/* 숫자 */
                    '/* 단위 */
                    Select Case (i - intDotNum) Mod 4
                        Case 0
                            strOutput = strOutput + "천"
                        Case 3
                            strOutput = strOutput + "백"
                        Case 2
                            strOutput = strOutput + "십"
                    End Select
                    blTemp = True
                    blGroup = True

                ElseIf blFloat = True Then
                    ' Zeros after the decimal point are spelled 영, so the fraction keeps all its
                    ' digits.
                    strOutput = strOutput + "영"
                Else
                    ' A zero in the integer part writes nothing and reaches the group-unit check
                    ' below only when its group already has a nonzero digit.
                    blTemp = blGroup

                End If

                ' Group markers go after the 5th, 9th and 13th places. 10,000,000 gives 일천만,
                ' because the zero in the 만 place still sees its group's 1; 100,000,000 gives just
                ' 일억, because 억 clears blGroup and the zero group below adds no 만.
                If blTemp Then
                    Select Case (i - intDotNum)
                        Case 13
                            strOutput = strOutput + "조"
                            ' Clearing blGroup here stops an all-zero group further down from
                            ' printing its own marker.
                            blTemp = False
                            blGroup = False
                        Case 9
                            strOutput = strOutput + "억"
                            blTemp = False
                            blGroup = False
                        Case 5
                            strOutput = strOutput + "만"
                            blTemp = False
                            blGroup = False
                    End Select
                End If

            End If
        Next
        Return strOutput
    End Function

End Class
