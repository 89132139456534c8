' Prints a ListView as a ruled table on A4 paper, scaling the kept columns so they fill the table
' width, either through a preview window (sbPrintDocument) or straight to a printer
' (sbPriceDocumnetDirect). sbPrintDocument reads settings from a configuration dialog. InintPrint
' then turns those settings into fonts, pens, a pixel-to-millimetre rate and page offsets, and
' pd_PrintPage reads them on every page. pd_PrintPage keeps its place between pages in
' intPageLine, currNo and pageCount. It draws the title block and the optional approval boxes only
' on the first page, and the header band, grid and footer once per page. When the list is empty,
' the user can print one blank form instead.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Text
Imports System.Windows.Forms


Public Class RcPrintV2
    ''' <summary>
    ''' Table widths in millimetres for landscape and portrait A4; the kept column widths are scaled
    ''' so they add up to one of these.
    ''' </summary>
    Private Const A4_SIDE_LONG As Integer = 277
    Private Const A4_SIDE_SHORT As Integer = 190

    ''' <summary>
    ''' Millimetres of paper per pixel of list column width, set in InintPrint.
    ''' </summary>
    Private IntListToA4Rate As Single = 1
    Private BlnModeFormTF As Boolean = False        '양식지 출력
    Private lvList As ListView
    Private strTitle As String = ""
    Private strSubTitle As String = ""
    Private strTextLeftTop As String = ""
    Private strTextRightTop As String = ""
    Private strTextRightBottom As String = ""
    Private strTextLeftBottom As String = ""
    ''' <summary>
    ''' Semicolon-separated indices of columns to leave out; arrListException holds the same indices
    ''' as Integers for lookup.
    ''' </summary>
    Private strListException As String = ""
    Private arrListException As ArrayList = New ArrayList
    Private blnWayWidthTF As Boolean = True
    Private sngFontSize As Single = 8
    Private sngItemHeight As Single = 8
    Private blnAgreeTableTF As Boolean = False
    Private strAtreeTableHeader As String()
    ''' <summary>
    ''' Rows per page, recomputed from the item height chosen in the configuration dialog.
    ''' </summary>
    Private intPagePerLine As Integer = 20
    Private intPageLine As Integer = 0 'The Count for Print() method
    Private allCount As Integer  'The total amount of pages
    Private pageCount As Integer = 1  'The serial number of pages
    ''' <summary>
    ''' Holds the index of the last item (count minus one), or 1 in blank-form mode; printing stops
    ''' once currNo passes it.
    ''' </summary>
    Private recNo As Integer = 0  'The total amount of records
    Private currNo As Integer = 0  'The currently record

    Private fnt_Title As Font
    Private fnt_Header As Font
    Private fnt_Contents As Font
    Private pen_Header As Pen
    Private pen_Line As Pen
    Private pen_Dot As Pen
    Private col_OutLine As Color = Color.Black
    Private col_InLine As Color = Color.Black
    Private col_Header As Color = Color.WhiteSmoke

    ''' <summary>
    ''' Its horizontal alignment is reset for each column from that column's TextAlign before a cell
    ''' is drawn.
    ''' </summary>
    Private strFormatAgin As New StringFormat
    Private strCenter As New StringFormat
    Private strFar As New StringFormat
    Private strNear As New StringFormat
    Private strAlign As New StringFormat

    ''' <summary>
    ''' Positions are millimetres measured from the printable area's corner, matching the page unit
    ''' pd_PrintPage sets.
    ''' </summary>
    Private XYPOS_CENTER As Single = 0
    Private XYPOS_X As Single = 0
    Private XYPOS_Y As Single = 0
    Private IntTotalWidth As Integer = 0
    Private sngHeight As Single = 0
    Private sngWidth As Single = 0
    Private strText As String = ""

    Public Sub New(ByVal List As ListView _
                      , ByVal Title As String _
                      , ByVal SubTitle As String _
                      , ByVal TextLeftTop As String _
                      , ByVal TextRightTop As String _
                      , ByVal TextLeftBottom As String _
                      , ByVal TextRightBottom As String _
                      , ByVal WayWidth As Boolean)
        lvList = List
        strTitle = Title
        strSubTitle = SubTitle
        strTextLeftTop = TextLeftTop
        strTextRightTop = TextRightTop
        strTextLeftBottom = TextLeftBottom
        strTextRightBottom = TextRightBottom
        blnWayWidthTF = WayWidth
        blnAgreeTableTF = False
    End Sub

    ''' <summary>
    ''' Must run before the first PrintPage event. It sets the page count, fonts, pens, rate and
    ''' offsets from the kept column widths and the orientation. Example: 45 items at 21 rows per
    ''' page give recNo 44 and allCount Floor(44 / 21) + 1 = 3.
    ''' </summary>
    Private Sub InintPrint(ByVal pd As Drawing.Printing.PrintDocument)
        Try
            recNo = lvList.Items.Count - 1
            allCount = Math.Floor(recNo / intPagePerLine) + 1
            ' A blank form is one page; recNo 1 lets the row loop run with no item text drawn.
            If BlnModeFormTF Then
                recNo = 1
                allCount = 1
            End If
            ' If the first font family cannot be created, the second is tried; if both fail, the
            ' error is reported and the font fields keep their previous values.
            Try
                fnt_Title = New Font("맑은 고딕", 18, FontStyle.Bold, GraphicsUnit.Point)
                fnt_Header = New Font("맑은 고딕", sngFontSize + 1, FontStyle.Bold, GraphicsUnit.Point)
                fnt_Contents = New Font("맑은 고딕", sngFontSize, FontStyle.Regular, GraphicsUnit.Point)
            Catch ex As Exception
                Try
                    fnt_Title = New Font("돋움체", 18, FontStyle.Regular, GraphicsUnit.Point)
                    fnt_Header = New Font("돋움체", sngFontSize + 1, FontStyle.Regular, GraphicsUnit.Point)
                    fnt_Contents = New Font("돋움체", sngFontSize, FontStyle.Regular, GraphicsUnit.Point)
                Catch ex2 As Exception
                    RcReport.fnErrorReportMyself("InintPrint0", ex, "")
                End Try
            End Try

            ' Pen widths are in millimetres because drawing happens after the page unit is set to
            ' millimetres.
            pen_Header = New Pen(col_OutLine, 0.3)
            pen_Header.DashStyle = Drawing2D.DashStyle.Solid

            pen_Line = New Pen(col_InLine, 0.1)
            pen_Line.DashStyle = Drawing2D.DashStyle.Solid

            pen_Dot = New Pen(col_InLine, 0.1)
            pen_Dot.DashStyle = Drawing2D.DashStyle.Dot

            strCenter.Alignment = StringAlignment.Center
            strCenter.LineAlignment = StringAlignment.Center
            strFar.Alignment = StringAlignment.Far
            strFar.LineAlignment = StringAlignment.Center
            strNear.Alignment = StringAlignment.Near
            strNear.LineAlignment = StringAlignment.Center

            strFormatAgin.Alignment = StringAlignment.Center
            strFormatAgin.LineAlignment = StringAlignment.Center

            ' Only kept columns count toward the total, so the excluded ones take no share of the
            ' page width.
            IntTotalWidth = 0
            For i As Integer = 0 To lvList.Columns.Count - 1
                If strListException.Length > 0 Then
                    If arrListException.IndexOf(i) < 0 Then
                        IntTotalWidth += lvList.Columns(i).Width
                    End If
                Else
                    IntTotalWidth += lvList.Columns(i).Width
                End If
            Next

            If blnWayWidthTF Then
                ' Example: kept columns of 100, 150 and 300 pixels total 550, so the rate is 277 /
                ' 550 ≈ 0.504 and the 100-pixel column prints about 50.4 mm wide.
                IntListToA4Rate = A4_SIDE_LONG / IntTotalWidth
                ' HardMarginX is in hundredths of an inch, and drawing starts at the printable
                ' area. Multiplying by 0.254 converts the margin to millimetres, and subtracting
                ' it puts the table 10 mm from the paper edge; the top sits 25 mm down to leave
                ' room for the title.
                XYPOS_X = 10 - (pd.DefaultPageSettings.HardMarginX * 0.254)
                XYPOS_Y = 25 - (pd.DefaultPageSettings.HardMarginY * 0.254)

                ' 138.5 is half the 277 mm width, the centre used for the title, subtitle and page
                ' number.
                XYPOS_CENTER = 138.5 + XYPOS_X
                ' Table height is the header band plus one item height per row: 21 rows of 8 mm
                ' give 176 mm.
                sngHeight = sngItemHeight * intPagePerLine + sngItemHeight
                sngWidth = A4_SIDE_LONG
            Else
                IntListToA4Rate = A4_SIDE_SHORT / IntTotalWidth
                XYPOS_X = 10 - (pd.DefaultPageSettings.HardMarginX * 0.254)
                XYPOS_Y = 25 - (pd.DefaultPageSettings.HardMarginY * 0.254)

                ' 95 is half the 190 mm portrait width.
                XYPOS_CENTER = 95 + XYPOS_X
                sngHeight = sngItemHeight * intPagePerLine + sngItemHeight
                sngWidth = A4_SIDE_SHORT
            End If
        Catch ex As Exception
            RcReport.fnErrorReportMyself("PrintList::InintPrint", ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' The preview path: empty-list check, configuration dialog, layout setup, then a preview
    ''' window that raises the PrintPage events.
    ''' </summary>
    Public Sub sbPrintDocument()

        ' With no items the user may choose a blank form, and the notice says the bottom-left text
        ' and page number are left off; declining ends without printing.
        If lvList.Items.Count = 0 Then
            If MsgBox("출력할 내용이 없습니다. 양식지 형태로 빈칸만 출력을 하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                MsgBox("양식지 출력시 좌측 하단과 페이지 번호는 출력되지 않습니다.", MsgBoxStyle.Information)
                BlnModeFormTF = True
            Else
                Exit Sub
            End If
        End If
        Dim PrinterName As String = ""
        Dim pd As New Drawing.Printing.PrintDocument
        AddHandler pd.PrintPage, AddressOf pd_PrintPage
        Try
            Dim confMessage As New frmPrintConfig(strTitle, strSubTitle, blnWayWidthTF, lvList)
            If confMessage.ShowDialog() = Windows.Forms.DialogResult.OK Then
                PrinterName = confMessage.fnGetPrinter
                strTitle = RcUserLib.fnFormatSpaceAdd(confMessage.fnGetPrintTitle, " ")
                strSubTitle = confMessage.fnGetPrintSubTitle
                blnWayWidthTF = confMessage.fnGetWayWidth
                sngFontSize = confMessage.fnGetFontSize
                sngItemHeight = confMessage.fnGetItemHeight
                blnAgreeTableTF = confMessage.fnGetAgreeTableTF
                col_OutLine = confMessage.fnGetColorOutine
                col_InLine = confMessage.fnGetColorInine
                col_Header = confMessage.fnGetColorHeader
                strAtreeTableHeader = confMessage.fnGetAgreeTableHeader
                strListException = confMessage.fnGetListException
                ' Each entry must convert with CInt; a non-numeric entry throws into the Catch
                ' below, so later settings such as rows per page are not updated.
                If strListException.Length > 0 Then
                    Dim arr As String() = strListException.Split(";"c)
                    For Each strItem As String In arr
                        arrListException.Add(CInt(strItem))
                    Next
                End If

                ' Rows per page come from the usable table height, 170 mm landscape and 247 mm
                ' portrait. Assigning to an Integer rounds, so 170 / 8 = 21.25 gives 21 and 247 /
                ' 8 = 30.875 gives 31.
                If blnWayWidthTF = True Then
                    intPagePerLine = 170 / sngItemHeight
                Else
                    intPagePerLine = 247 / sngItemHeight
                End If
            Else
                ' Cancelling the configuration dialog ends without a preview.
                Exit Sub
            End If
        Catch ex As Exception
            RcReport.fnErrorReportMyself("PrintList:sbPrintDocument()", ex, "1")
        End Try
        Try
            Dim PPD As New RcPrintPreviewDialog
            pd.DocumentName = strTitle.Trim
            pd.DefaultPageSettings.Landscape = blnWayWidthTF
            If PrinterName.Length > 0 Then
                pd.DefaultPageSettings.PrinterSettings.PrinterName = PrinterName
            End If

            ' Runs after orientation and printer are set, because it reads the hard margins from
            ' these page settings.
            InintPrint(pd)
            PPD.ShowIcon = False
            PPD.Document = pd
            PPD.UseAntiAlias = True
            PPD.WindowState = FormWindowState.Maximized
            Dim PPDResult As DialogResult
            PPDResult = PPD.ShowDialog()
            If PPDResult = DialogResult.OK Then
                Exit Sub
            End If
        Catch ex As Exception
            RcReport.fnErrorReportMyself("PrintList:sbPrintDocument()", ex, "2")
        End Try
    End Sub


    Public Sub sbPriceDocumnetDirect()
        sbPriceDocumnetDirect(False)
    End Sub

    ''' <summary>
    ''' Prints with the title and orientation already held. The layout fields are not recomputed
    ''' here, so pd_PrintPage draws with the values InintPrint last set. With isPrintSettingTF True
    ''' the printer dialog is shown, and nothing prints unless it returns OK.
    ''' </summary>
    Public Sub sbPriceDocumnetDirect(ByVal isPrintSettingTF As Boolean)
        Dim pd As New Drawing.Printing.PrintDocument

        pd.DocumentName = strTitle.Trim
        pd.DefaultPageSettings.Landscape = blnWayWidthTF

        Dim pDlg As New Windows.Forms.PrintDialog
        Dim pSetting As New Drawing.Printing.PrinterSettings

        AddHandler pd.PrintPage, AddressOf pd_PrintPage

        Try
            If isPrintSettingTF Then
                pDlg.Document = pd
                If pDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    pd.Print()
                End If
            Else
                pd.Print()
            End If
        Catch ex As Exception
            RcReport.fnErrorReportMyself("sbPrintDocumentDirect()", ex, "")
        End Try

    End Sub

    ''' <summary>
    ''' Runs once per page and draws rows until the page holds intPagePerLine rows or the item at
    ''' recNo has been drawn. It then sets HasMorePages for the print system, and the counters carry
    ''' the position into the next call.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Try
            Dim sngGetHeaderX As Single = 0

            ev.Graphics.PageUnit = GraphicsUnit.Millimeter

            While (intPageLine < intPagePerLine) And (currNo <= recNo)
                ' The title block appears only on the very first page, before any item has been
                ' drawn.
                If (currNo = 0) And (intPageLine = 0) Then
                    ev.Graphics.DrawString(strTitle, fnt_Title, Brushes.Black, XYPOS_CENTER, XYPOS_Y - 8, strCenter)
                    ev.Graphics.DrawString(strSubTitle, fnt_Header, Brushes.Black, XYPOS_CENTER, XYPOS_Y - 3, strCenter)
                    ev.Graphics.DrawString(strTextLeftTop, fnt_Header, Brushes.Black, XYPOS_X, XYPOS_Y - 3, strNear)
                    ev.Graphics.DrawString(strTextRightTop, fnt_Header, Brushes.Black, XYPOS_X + sngWidth, XYPOS_Y - 3, strFar)
                    If blnAgreeTableTF Then
                        ' Approval boxes end at the table's right edge and sit 14 mm above its
                        ' top, above the title line.
                        fnPrintAgreeTable(ev, XYPOS_X + sngWidth, XYPOS_Y - 14, strAtreeTableHeader)
                    End If
                End If

                Dim rect As RectangleF
                Dim lineW As Single = 0
                Dim lineAllW As Single = 0
                sngGetHeaderX = 0
                Dim sbr_BG As New SolidBrush(Color.White)
                Dim sbr_DOT As New SolidBrush(Color.Black)
                ' In blank-form mode no cell text is drawn, so only the grid prints.
                If BlnModeFormTF = False Then
                    For i As Integer = 0 To lvList.Columns.Count - 1
                        If strListException.Length > 0 Then
                            If arrListException.IndexOf(i) > -1 Then
                                Continue For
                            End If
                        End If
                        lineW = lvList.Columns(i).Width * IntListToA4Rate

                        ' Cells come from the subitem with the same index as the column, so each
                        ' item needs a subitem for every column index.
                        strText = RcUserLib.fnFormatEnterRestore(lvList.Items(currNo).SubItems(i).Text)
                        sbr_DOT.Color = lvList.Items(currNo).SubItems(i).ForeColor

                        ' When the item's style covers its subitems, the first subitem's
                        ' background applies to the whole row.
                        If lvList.Items(currNo).UseItemStyleForSubItems Then
                            sbr_BG.Color = lvList.Items(currNo).SubItems(0).BackColor
                        Else
                            sbr_BG.Color = lvList.Items(currNo).SubItems(i).BackColor
                        End If

                        Select Case lvList.Columns(i).TextAlign
                            Case HorizontalAlignment.Center
                                strFormatAgin.Alignment = StringAlignment.Center
                            Case HorizontalAlignment.Left
                                strFormatAgin.Alignment = StringAlignment.Near
                            Case HorizontalAlignment.Right
                                strFormatAgin.Alignment = StringAlignment.Far
                            Case Else
                                strFormatAgin.Alignment = StringAlignment.Center
                        End Select

                        ' Zero-width columns are skipped and take no horizontal space.
                        If lineW > 0 Then
                            rect = New RectangleF(XYPOS_X + lineAllW, XYPOS_Y + (intPageLine * sngItemHeight + sngItemHeight), lineW, sngItemHeight)
                            ' White cells are not filled; the fill is inset 0.1 mm on each side so
                            ' the grid lines stay visible.
                            If sbr_BG.Color.ToArgb <> Color.White.ToArgb() Then
                                ev.Graphics.FillRectangle(sbr_BG, CSng(rect.X + 0.1), CSng(rect.Y + 0.1), CSng(rect.Width - 0.2), CSng(rect.Height - 0.2))
                            End If

                            ' Multi-line text keeps the full font size and wraps inside the cell
                            ' rectangle.
                            If InStr(strText, vbNewLine) > 0 Then
                                ev.Graphics.DrawString(strText, New Font("맑은 고딕", sngFontSize, FontStyle.Regular, GraphicsUnit.Point), sbr_DOT, rect, strFormatAgin)
                            Else
                                ' Single-line text shrinks when the cell is narrow for its byte
                                ' count in the system default encoding. In a 30 mm cell, 10 bytes
                                ' (17) keeps the size, 20 bytes (34 > 30, 24 < 30) uses one point
                                ' less, and 30 bytes (36) uses two points less.
                                If lineW > (System.Text.Encoding.Default.GetByteCount(strText) * 1.7) Then
                                    ev.Graphics.DrawString(strText, New Font("맑은 고딕", sngFontSize, FontStyle.Regular, GraphicsUnit.Point), sbr_DOT, rect, strFormatAgin)
                                ElseIf lineW > (System.Text.Encoding.Default.GetByteCount(strText) * 1.2) Then
                                    ev.Graphics.DrawString(strText, New Font("맑은 고딕", sngFontSize - 1, FontStyle.Regular, GraphicsUnit.Point), sbr_DOT, rect, strFormatAgin)
                                Else
                                    ev.Graphics.DrawString(strText, New Font("맑은 고딕", sngFontSize - 2, FontStyle.Regular, GraphicsUnit.Point), sbr_DOT, rect, strFormatAgin)
                                End If
                            End If
                            lineAllW += lineW
                        End If
                    Next
                End If

                ' The header band, column lines, row lines, outline and footer are drawn once per
                ' page, on its first row.
                If intPageLine = 0 Then
                    lineW = 0
                    lineAllW = 0
                    rect = New RectangleF(XYPOS_X, XYPOS_Y, sngWidth, sngItemHeight)

                    ev.Graphics.FillRectangle(New SolidBrush(col_Header), rect)

                    For i As Integer = 0 To lvList.Columns.Count - 1
                        If strListException.Length > 0 Then
                            If arrListException.IndexOf(i) > -1 Then
                                Continue For
                            End If
                        End If
                        lineW = lvList.Columns(i).Width * IntListToA4Rate
                        rect = New RectangleF(XYPOS_X + lineAllW, XYPOS_Y + 0.5, lineW, sngItemHeight)

                        If lineW > 0 Then
                            sngGetHeaderX = 0

                            ev.Graphics.DrawString(lvList.Columns(i).Text, fnt_Header, Brushes.Black, rect, strCenter)
                            ' Each column's left edge runs the full table height; the right edge
                            ' of the last column comes from the outline rectangle.
                            ev.Graphics.DrawLine(pen_Line, XYPOS_X + lineAllW, XYPOS_Y, XYPOS_X + lineAllW, XYPOS_Y + sngHeight)

                            lineAllW += lineW
                        End If
                    Next
                    sngGetHeaderX = 0

                    ' There is one line under the header and intPagePerLine - 1 lines between
                    ' rows, and the outline's bottom closes the last row. With 21 rows of 8 mm,
                    ' lines fall at 8, 16, ..., 168 mm, and the outline ends at 176.
                    sngGetHeaderX += sngItemHeight
                    ev.Graphics.DrawLine(pen_Line, XYPOS_X, XYPOS_Y + sngGetHeaderX, XYPOS_X + sngWidth, XYPOS_Y + sngGetHeaderX)

                    For i As Integer = 1 To intPagePerLine - 1
                        sngGetHeaderX += sngItemHeight
                        ev.Graphics.DrawLine(pen_Line, XYPOS_X, XYPOS_Y + sngGetHeaderX, XYPOS_X + sngWidth, XYPOS_Y + sngGetHeaderX)
                    Next

                    ev.Graphics.DrawRectangle(pen_Header, XYPOS_X, XYPOS_Y, sngWidth, sngHeight)
                    If BlnModeFormTF = False Then
                        ' The page number and bottom-left text are left off a blank form; the
                        ' bottom-right text always prints.
                        ev.Graphics.DrawString(pageCount & " / " & allCount, fnt_Contents, Brushes.Black, XYPOS_CENTER, XYPOS_Y + sngHeight + 3, strCenter)
                    End If

                    If BlnModeFormTF = False Then
                        ev.Graphics.DrawString(strTextLeftBottom, fnt_Contents, Brushes.Black, XYPOS_X, XYPOS_Y + sngHeight + 3, strNear)
                    End If

                    ev.Graphics.DrawString(strTextRightBottom, fnt_Contents, Brushes.Black, XYPOS_X + sngWidth, XYPOS_Y + sngHeight + 3, strFar)

                End If

                ' Both counters advance in blank-form mode too, so the blank page runs the loop
                ' for currNo 0 and 1.
                currNo += 1
                intPageLine += 1
            End While

            ' While items remain, the next call starts a new page at currNo with the page line
            ' reset to 0.
            If Not (currNo > recNo) Then
                pageCount += 1

                intPageLine = 0
                ev.HasMorePages = True
            Else
                ev.HasMorePages = False
                ' Resets the paging state after the last page, so printing again from the preview
                ' starts at page 1. recNo and allCount are recomputed from the list, or set to the
                ' one blank page in form mode, as InintPrint does.
                allCount = 0
                intPageLine = 0
                pageCount = 1
                currNo = 0
                recNo = lvList.Items.Count - 1
                allCount = Math.Floor(recNo / intPagePerLine) + 1
                If BlnModeFormTF Then
                    recNo = 1
                    allCount = 1
                End If
            End If
        Catch ex As Exception
            RcReport.fnErrorReportMyself("PridtList:RealPrint", ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Draws one box per non-empty header: a 16 mm wide label cell 4 mm tall over an 8 mm empty
    ''' cell. The row of boxes ends flush at sngStartX, and empty entries are skipped without taking
    ''' a slot.
    ''' </summary>
    Public Sub fnPrintAgreeTable(ByVal ev As System.Drawing.Printing.PrintPageEventArgs, ByVal sngStartX As Single, ByVal sngStartY As Single, ByVal strHeader As String())
        Try
            Dim sngCellSizeX As Single = 16
            Dim sngCellSizeY As Single = 8
            Dim totalCount As Integer = 0
            Dim printCount As Integer = 0

            For Each str2 As String In strHeader
                If str2.Length > 0 Then
                    totalCount += 1
                End If
            Next

            For Each strItem As String In strHeader
                If strItem.Length > 0 Then
                    ' Boxes are placed by how many remain: with three labels they start at
                    ' sngStartX - 48, - 32 and - 16.
                    Dim rect As New RectangleF(sngStartX - ((totalCount - printCount) * sngCellSizeX), sngStartY, sngCellSizeX, 4)
                    ev.Graphics.DrawString(strItem, New Font("맑은 고딕", 6, FontStyle.Regular, GraphicsUnit.Point), Brushes.Black, rect, strCenter)
                    ev.Graphics.DrawRectangle(New Pen(Color.Black, 0.1), rect.X, rect.Y, rect.Width, rect.Height)
                    ev.Graphics.DrawRectangle(New Pen(Color.Black, 0.1), rect.X, rect.Y + 4, rect.Width, sngCellSizeY)
                    printCount += 1
                End If
            Next
        Catch ex As Exception
            RcReport.fnErrorReportMyself("fnPrintAgreeTable", ex, "")
        End Try
    End Sub
End Class
