' Renders a one-page employment certificate and sends it to a print preview, a printer, or a JPEG
' file. Callers fill the staff and company fields through the write-only setters, then call one of
' the entry points. Each entry point first runs initPrint, which builds the fonts, pens, string
' formats and page geometry that PrintPage reads from shared fields. Preview and direct printing
' route the PrintDocument's PrintPage event to pd_PrintPage, which draws through PrintPage and
' ends the job after one page. The fax path draws the same layout onto an A4-sized bitmap, using
' millimeter coordinates measured from XYPOS_X and a running vertical cursor.
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Drawing.Text
Imports RiverControl.RcReport

Partial Public Class EmploymentPrint
    ''' <summary>
    ''' Each write-only setter below only stores its value in a shared field that PrintPage draws
    ''' later, so values must be set before a print entry point runs; a field never set keeps its
    ''' empty-string initializer and prints as blank.
    ''' </summary>
    Public WriteOnly Property fnSetStaffName() As String
        Set(ByVal value As String)
            strStaffName = value
        End Set
    End Property
    Public WriteOnly Property fnSetStaffMobile() As String
        Set(ByVal value As String)
            strStaffMobile = value
        End Set
    End Property
    Public WriteOnly Property fnSetStaffSsn() As String
        Set(ByVal value As String)
            strStaffSsn = value
        End Set
    End Property
    Public WriteOnly Property fnSetStaffZip() As String
        Set(ByVal value As String)
            strStaffZip = value
        End Set
    End Property
    Public WriteOnly Property fnSetStaffAddress() As String
        Set(ByVal value As String)
            strStaffAddr = value
        End Set
    End Property
    Public WriteOnly Property fnSetStaffGroup() As String
        Set(ByVal value As String)
            strStaffGroup = value
        End Set
    End Property
    Public WriteOnly Property fnSetStaffGrade() As String
        Set(ByVal value As String)
            strStaffGrade = value
        End Set
    End Property
    Public WriteOnly Property fnSetStartDate() As String
        Set(ByVal value As String)
            strStartDate = value
        End Set
    End Property
    Public WriteOnly Property fnSetEndDate() As String
        Set(ByVal value As String)
            strEndDate = value
        End Set
    End Property
    Public WriteOnly Property fnSetWorkPeriod() As String
        Set(ByVal value As String)
            strWorkPeriod = value
        End Set
    End Property
    Public WriteOnly Property fnSetUse() As String
        Set(ByVal value As String)
            strUse = value
        End Set
    End Property
    Public WriteOnly Property fnSetPublishDate() As String
        Set(ByVal value As String)
            strPublishDate = value
        End Set
    End Property
    Public WriteOnly Property fnSetCompanyTitle() As String
        Set(ByVal value As String)
            strCompanyTitle = value
        End Set
    End Property
    ''' <summary>
    ''' Image drawn as a 15 by 15 mm picture just right of the company name; when it is left as
    ''' Nothing, PrintPage skips it and prints only the name.
    ''' </summary>
    Public WriteOnly Property fnSetCompanyDojang() As Image
        Set(ByVal value As Image)
            intCompanyDojang = value
        End Set
    End Property

    '출력 초기화
    Private Sub initPrint()
        Try
            '폰트 선언
            Dim oldFonts() As Font = {fnt_Title, fnt_Header, fnt_Contents}
            ' The first font family is tried first; if constructing any of the three fonts throws,
            ' the second family is used instead, with the title and header no longer bold. The
            ' header is one point larger than the contents, so the default size of 10 gives 11 and
            ' 10.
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
                    fnErrorReportMyself("InintPrint0", ex, "")
                End Try
            End Try
            ' Fonts from a previous call are disposed only when they are not reused as a current
            ' font, so repeated calls to initPrint release old font handles without disposing a
            ' font still in use.
            For Each f As Font In oldFonts
                If f IsNot Nothing AndAlso f IsNot fnt_Title AndAlso f IsNot fnt_Header AndAlso f IsNot fnt_Contents Then f.Dispose()
            Next

            '펜 선언
            If pen_Header IsNot Nothing Then pen_Header.Dispose()
            ' Each pen is disposed before it is replaced, for the same reason; widths are in the
            ' Graphics page unit, which PrintPage sets to millimeters, so 0.3 and 0.1 are
            ' millimeter stroke widths.
            pen_Header = New Pen(col_OutLine, 0.3)
            pen_Header.DashStyle = Drawing2D.DashStyle.Solid
            If pen_Line IsNot Nothing Then pen_Line.Dispose()
            pen_Line = New Pen(col_InLine, 0.1)
            pen_Line.DashStyle = Drawing2D.DashStyle.Solid
            If pen_Dot IsNot Nothing Then pen_Dot.Dispose()
            pen_Dot = New Pen(col_DotLine, 0.1)
            pen_Dot.DashStyle = Drawing2D.DashStyle.Dot

            '스트링 포맷 선언
            strCenter.Alignment = StringAlignment.Center
            ' A LineAlignment of Center keeps text vertically centered in the 10 or 20 mm tall
            ' rectangles PrintPage passes; Alignment picks the horizontal placement.
            strCenter.LineAlignment = StringAlignment.Center

            strFar.Alignment = StringAlignment.Far
            strFar.LineAlignment = StringAlignment.Center

            strNear.Alignment = StringAlignment.Near
            strNear.LineAlignment = StringAlignment.Center

            strNearTop.Alignment = StringAlignment.Near
            strNearTop.LineAlignment = StringAlignment.Near

            strFormatAgin.Alignment = StringAlignment.Center
            strFormatAgin.LineAlignment = StringAlignment.Center

            '간지 출력 처럼 동일 출력 경우가 아닌, 연속 출력 경우의 좌표 설정 (XYPOS_Y)은 고정임
            If blnWayWidthTF Then
                ' Landscape: the width is the long side, so the title center is 257 / 2 + 20 =
                ' 148.5 mm.
                XYPOS_X = 20
                XYPOS_Y = 20
                XYPOS_CENTER = 128.5 + XYPOS_X
                sngHeight = A4_SIDE_SHORT
                sngWidth = A4_SIDE_LONG
            Else
                ' Portrait: the width is 170 mm from x = 20, so the page spans 20 to 190 mm and
                ' the title center is 170 / 2 + 20 = 105 mm.
                XYPOS_X = 20
                XYPOS_Y = 20
                XYPOS_CENTER = 85 + XYPOS_X

                sngHeight = A4_SIDE_LONG
                sngWidth = A4_SIDE_SHORT
            End If

        Catch ex As Exception
            fnErrorReportMyself("PrintList::InintPrint", ex, "")
        End Try
    End Sub

    '인쇄 프리뷰
    Public Sub sbPrintDocument()
        Dim strPrinter As String = ""
        Dim pds As New PrintDocument()

        AddHandler pds.PrintPage, AddressOf pd_PrintPage

        Try
            ' The printer-choice dialog comes first; cancelling it returns before any preview is
            ' built, and Using disposes the dialog after its printer name is read.
            Using tmpDlg As New frmTranReceiptConfig
                If tmpDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    strPrinter = tmpDlg.fnGetPrinter
                Else
                    Exit Sub
                End If
            End Using

            Dim pdc As New RcPrintPreviewDialog()
            pds.DocumentName = strPrintTitle
            pds.DefaultPageSettings.Landscape = blnWayWidthTF
            ' An empty printer name leaves the system default printer in place.
            If strPrinter.Length > 0 Then pds.DefaultPageSettings.PrinterSettings.PrinterName = strPrinter

            ' initPrint must run before the preview opens, because the preview renders the page
            ' through pd_PrintPage and reads the fonts, pens and geometry set there.
            Call initPrint()             '출력 전역 변수 초기화

            pdc.Document = pds
            pdc.UseAntiAlias = False
            pdc.WindowState = FormWindowState.Maximized

            Dim result As DialogResult
            ' Setting the icon can throw; in that case the preview opens without an icon instead
            ' of failing.
            Try
                pdc.Icon = iconProgram
            Catch ex As Exception
                pdc.ShowIcon = False
            End Try
            result = pdc.ShowDialog
            If result = DialogResult.OK Then
            End If
            pdc.Dispose()
        Catch ex As Exception
            fnErrorReportMyself("PrintList:sbPrintDocument()", ex, "2")
        End Try
    End Sub

    '인쇄
    Public Sub sbPriceDocumnetDirect()
        ' The parameterless form prints straight to the default printer without showing a dialog.
        sbPriceDocumnetDirect(False)
    End Sub

    Public Sub sbPriceDocumnetDirect(ByVal isPrintSettingTF As Boolean)
        Dim pd As New PrintDocument()
        pd.DocumentName = strPrintTitle.Trim()
        pd.DefaultPageSettings.Landscape = blnWayWidthTF
        Call initPrint()             '출력 전역 변수 초기화

        Dim pdl As New PrintDialog()
        Dim ps As New PrinterSettings()

        AddHandler pd.PrintPage, AddressOf pd_PrintPage
        Try
            ' When isPrintSettingTF is True, the user picks the printer and options in a
            ' PrintDialog bound to this document, and printing happens only on OK; otherwise Print
            ' runs at once with the document's default settings.
            If isPrintSettingTF Then
                'set the printdialog's document to be our document to print
                pdl.Document = pd
                'show the printdialog
                If pdl.ShowDialog() = DialogResult.OK Then
                    pd.Print()
                End If
            Else
                pd.Print()
            End If

        Catch ex As Exception
            fnErrorReportMyself("sbPrintDocumentDirect()", ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Shared PrintPage handler for preview and direct printing; setting HasMorePages to False
    ''' makes every job exactly one page.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs)
        PrintPage(ev.Graphics)  '간단하고 명료하다.
        ev.HasMorePages = False
    End Sub
    '인쇄

    Public Sub sbPrintPageFax(ByVal strFileName As String)
        ' Draws the same certificate into an in-memory bitmap instead of onto a printer and writes
        ' it as a JPEG to strFileName. Save sits outside any handler here, so a bad path throws to
        ' the caller.
        Call initPrint()             '출력 전역 변수 초기화

        Using bmp As New Bitmap(1240, 1754)          'A4: 210.0mm x 297.0mm (8.3inch x 11.7inch) * 150'
            ' At 150 dpi, the millimeter page unit that PrintPage applies maps 1 mm to about 5.9
            ' pixels (150 / 25.4), so the layout lands at the same physical positions as on paper.
            bmp.SetResolution(150, 150)
            Using g = Graphics.FromImage(bmp)
                PrintPage(g)
            End Using

            bmp.Save(strFileName, System.Drawing.Imaging.ImageFormat.Jpeg)
        End Using
    End Sub
    ''' <summary>
    ''' Draws the whole certificate on any Graphics and relies on initPrint having filled the fonts,
    ''' pens, formats and geometry. sngTop is a running vertical cursor in millimeters that each
    ''' section advances. Errors are caught and reported, so a failed draw leaves a partial page
    ''' instead of an exception.
    ''' </summary>
    Public Sub PrintPage(ByVal g As Graphics)

        Try
            Dim sngY0 As Single = 0
            Dim sngTop As Single = 0
            Dim sngMargin As Single = 0
            ' The title goes at 10 + 20 = 30 mm, and after the title the table starts at 40 mm.
            sngTop = 10

            sngTop += 20
            g.PageUnit = GraphicsUnit.Millimeter
            g.Clear(Color.White)

            g.DrawString(strPrintTitle, fnt_Title, Brushes.Black, XYPOS_CENTER, sngTop, strCenter)
            sngTop += 10

            ' The divider at X + 20 separates labels from values through all 80 mm of rows; those
            ' at X + 85 and X + 105 span only the first two rows, which hold two label-value pairs
            ' side by side.
            g.DrawLine(pen_Line, XYPOS_X + 20, sngTop, XYPOS_X + 20, sngTop + 80)
            g.DrawLine(pen_Line, XYPOS_X + 85, sngTop, XYPOS_X + 85, sngTop + 20)
            g.DrawLine(pen_Line, XYPOS_X + 105, sngTop, XYPOS_X + 105, sngTop + 20)

            ' Each label is centered in a 20 mm wide cell, and its value starts 2 mm right of the
            ' divider in the header font. Rows sit at table offsets 0, 10, 20 (address, 20 tall),
            ' 40, 50 (work period, 20 tall) and 70.
            Dim rectTarget As RectangleF = New RectangleF(XYPOS_X, sngTop, 20, 10)
            g.DrawString("성    명", fnt_Contents, Brushes.Black, rectTarget, strCenter)
            rectTarget = New RectangleF(XYPOS_X + 20 + 2, sngTop, 65, 10)
            g.DrawString(strStaffName, fnt_Header, Brushes.Black, rectTarget, strNear)

            rectTarget = New RectangleF(XYPOS_X + 85, sngTop, 20, 10)
            g.DrawString("연 락 처", fnt_Contents, Brushes.Black, rectTarget, strCenter)
            rectTarget = New RectangleF(XYPOS_X + 105 + 2, sngTop, 65, 10)
            g.DrawString(strStaffMobile, fnt_Header, Brushes.Black, rectTarget, strNear)

            rectTarget = New RectangleF(XYPOS_X, sngTop + 10, 20, 10)
            g.DrawString("주민번호", fnt_Contents, Brushes.Black, rectTarget, strCenter)
            rectTarget = New RectangleF(XYPOS_X + 20 + 2, sngTop + 10, 65, 10)
            g.DrawString(strStaffSsn, fnt_Header, Brushes.Black, rectTarget, strNear)

            rectTarget = New RectangleF(XYPOS_X + 85, sngTop + 10, 20, 10)
            g.DrawString("직    위", fnt_Contents, Brushes.Black, rectTarget, strCenter)
            rectTarget = New RectangleF(XYPOS_X + 105 + 2, sngTop + 10, 65, 10)
            g.DrawString(strStaffGrade, fnt_Header, Brushes.Black, rectTarget, strNear)

            rectTarget = New RectangleF(XYPOS_X, sngTop + 20, 20, 20)
            g.DrawString("주    소", fnt_Contents, Brushes.Black, rectTarget, strCenter)
            rectTarget = New RectangleF(XYPOS_X + 20 + 2, sngTop + 20, 150, 20)
            ' The zip code goes on the first line and the address on the second, which is why this
            ' row is 20 mm tall; the work-period row below uses the same two-line layout.
            g.DrawString("(우편번호) " & strStaffZip & vbCrLf & strStaffAddr, fnt_Header, Brushes.Black, rectTarget, strNear)

            rectTarget = New RectangleF(XYPOS_X, sngTop + 40, 20, 10)
            g.DrawString("부    서", fnt_Contents, Brushes.Black, rectTarget, strCenter)
            rectTarget = New RectangleF(XYPOS_X + 20 + 2, sngTop + 40, 150, 10)
            g.DrawString(strStaffGroup, fnt_Header, Brushes.Black, rectTarget, strNear)

            rectTarget = New RectangleF(XYPOS_X, sngTop + 50, 20, 20)
            g.DrawString("재직기간", fnt_Contents, Brushes.Black, rectTarget, strCenter)
            rectTarget = New RectangleF(XYPOS_X + 20 + 2, sngTop + 50, 150, 20)
            g.DrawString(strStartDate & " ~ " & strEndDate & vbCrLf & "(총 재직 기간: " & strWorkPeriod & ")", fnt_Header, Brushes.Black, rectTarget, strNear)

            rectTarget = New RectangleF(XYPOS_X, sngTop + 70, 20, 10)
            g.DrawString("용    도", fnt_Contents, Brushes.Black, rectTarget, strCenter)
            rectTarget = New RectangleF(XYPOS_X + 20 + 2, sngTop + 70, 150, 10)
            g.DrawString(strUse, fnt_Header, Brushes.Black, rectTarget, strNear)
            ' Row separators reuse sngTop: from 40 it steps to 50, 60, 80, 90, 110 and 120,
            ' matching the row offsets above. The table's top edge and outer sides come from the
            ' border rectangle drawn last.
            sngTop += 10
            g.DrawLine(pen_Line, XYPOS_X, sngTop, XYPOS_X + sngWidth, sngTop)

            sngTop += 10
            g.DrawLine(pen_Line, XYPOS_X, sngTop, XYPOS_X + sngWidth, sngTop)

            sngTop += 20
            g.DrawLine(pen_Line, XYPOS_X, sngTop, XYPOS_X + sngWidth, sngTop)

            sngTop += 10
            g.DrawLine(pen_Line, XYPOS_X, sngTop, XYPOS_X + sngWidth, sngTop)

            sngTop += 20
            g.DrawLine(pen_Line, XYPOS_X, sngTop, XYPOS_X + sngWidth, sngTop)

            sngTop += 10
            g.DrawLine(pen_Line, XYPOS_X, sngTop, XYPOS_X + sngWidth, sngTop)

            ' The statement line is centered across the full width at 150 mm.
            sngTop += 30
            rectTarget = New RectangleF(XYPOS_X, sngTop, sngWidth, 20)
            g.DrawString("위와 같이 재직(경력)을 증명합니다.", fnt_Contents, Brushes.Black, rectTarget, strCenter)

            ' The date at 230 mm and the company name at 240 mm are right-aligned in a box 25 mm
            ' narrower than the page, so they end where the 15 mm image begins, leaving 10 mm
            ' before the border.
            sngTop += 80
            rectTarget = New RectangleF(XYPOS_X, sngTop, sngWidth - 15 - 10, 10)
            g.DrawString(fnFormatSpaceAdd(strPublishDate, " "), fnt_Contents, Brushes.Black, rectTarget, strFar)

            sngTop += 10
            rectTarget = New RectangleF(XYPOS_X, sngTop, sngWidth - 15 - 10, 15)
            g.DrawString(fnFormatSpaceAdd(strCompanyTitle, " "), fnt_Title, Brushes.Black, rectTarget, strFar)
            If intCompanyDojang IsNot Nothing Then
                g.DrawImage(intCompanyDojang, XYPOS_X + sngWidth - 15 - 10, sngTop, 15, 15)
            End If

            ' The outer border starts at XYPOS_Y + 20 = 40 mm, the table top, and runs sngHeight -
            ' 20 down; in portrait that is 237 mm, ending at 277 mm.
            g.DrawRectangle(pen_Header, XYPOS_X, XYPOS_Y + 20, sngWidth, sngHeight - 20)

        Catch ex As Exception
            fnErrorReportMyself("PridtList:RealPrint", ex, "")
        End Try
    End Sub
End Class
