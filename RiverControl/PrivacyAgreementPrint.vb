''' <summary>
''' Prints a one-page personal-information consent form, previews it, sends it to a printer, or
''' saves it as a JPEG. Callers first fill the staff, privacy and company values through the
''' write-only properties, then call one output method. Each output method calls initPrint first,
''' which rebuilds the shared fonts, pens, string formats and page geometry. Then PrintPage draws
''' the whole form in millimetres onto whichever Graphics it receives: a printer page through
''' pd_PrintPage, or an A4 bitmap in sbPrintPageFax. Any exception during setup or drawing is passed
''' to RcReport.fnErrorReportMyself rather than rethrown.
''' </summary>
Public Class PrivacyAgreementPrint
    ''' <summary>
    ''' Drawable A4 extent in millimetres after 20 mm margins on each side: 297 - 40 = 257 and 210 -
    ''' 40 = 170; initPrint assigns these to sngWidth and sngHeight according to orientation.
    ''' </summary>
    Const A4_SIDE_LONG = 257
    Const A4_SIDE_SHORT = 170

    Dim iconProgram As Icon
    Dim strPrintTitle As String = "" ' 출력문제목
    Private strStaffName As String = ""
    Private strStaffMobile As String = ""
    Private strStaffSsn As String = ""
    Private strStaffZip As String = ""
    Private strStaffAddr As String = ""
    Private strPrivacyItem As String = ""
    Private strPrivacyPurpose As String = ""
    Private strPrivacyPeriod As String = ""
    Private strPublishDate As String = ""
    Private strCompanyTitle As String = ""


    ''' <summary>
    ''' Chooses landscape when True; it is read both by initPrint for the geometry and by the print
    ''' methods for DefaultPageSettings.Landscape, so both stay consistent.
    ''' </summary>
    Dim blnWayWidthTF As Boolean = False ''''정방향출력: 0, 가로출력(Landscape):1
    Dim sngFontSize As Single = 10.0 ' 폰트크기
    Dim fnt_Title As Font ' 제목 폰트
    Dim fnt_Header As Font ' 머리말 폰트
    Dim fnt_Contents As Font ' 내용 폰트
    Dim pen_Header As Pen ' 머리말영역 펜
    Dim pen_Line As Pen ' 내부 라인 펜
    Dim pen_Dot As Pen ' 내부 라인 펜
    Dim col_OutLine As Color = Color.Black ' 외곽선
    Dim col_InLine As Color = Color.Black ' 외곽선
    Dim col_DotLine As Color = Color.Silver ' 점선
    Dim col_Header As Color = Color.WhiteSmoke ' 머리글영역
    ''' <summary>
    ''' These StringFormats are created once and only get their alignments set in initPrint;
    ''' PrintPage relies on that having run.
    ''' </summary>
    Dim strFormatAgin As New StringFormat()
    Dim strCenter As New StringFormat()
    Dim strFar As New StringFormat()
    Dim strNear As New StringFormat()
    Dim strNearTop As New StringFormat()
    Dim strAlign As New StringFormat()
    ''' <summary>
    ''' Layout origin and title centre in millimetres, filled by initPrint before any drawing.
    ''' </summary>
    Dim XYPOS_CENTER As Single = 0.0
    Dim XYPOS_X As Single = 0.0
    Dim XYPOS_Y As Single = 0.0
    Dim sngHeight As Single = 0.0
    Dim sngWidth As Single = 0.0
    Dim strText As String = ""
    Sub New(Program As Icon, PrintTitle As String)
        iconProgram = Program
        strPrintTitle = PrintTitle
    End Sub

    Public WriteOnly Property fnSetStaffName As String
        Set(value As String)
            strStaffName = value
        End Set
    End Property
    Public WriteOnly Property fnSetStaffMobile As String
        Set(value As String)
            strStaffMobile = value
        End Set
    End Property
    Public WriteOnly Property fnSetStaffSsn As String
        Set(value As String)
            strStaffSsn = value
        End Set
    End Property
    Public WriteOnly Property fnSetStaffZip As String
        Set(value As String)
            strStaffZip = value
        End Set
    End Property
    Public WriteOnly Property fnSetStaffAddress As String
        Set(value As String)
            strStaffAddr = value
        End Set
    End Property
    Public WriteOnly Property fnSetPrivacyItem As String
        Set(value As String)
            strPrivacyItem = value
        End Set
    End Property
    Public WriteOnly Property fnSetPrivacyPurpose As String
        Set(value As String)
            strPrivacyPurpose = value
        End Set
    End Property
    Public WriteOnly Property fnSetPrivacyPeriod As String
        Set(value As String)
            strPrivacyPeriod = value
        End Set
    End Property
    Public WriteOnly Property fnSetPublishDate As String
        Set(value As String)
            strPublishDate = value
        End Set
    End Property
    Public WriteOnly Property fnSetCompanyTitle As String
        Set(value As String)
            strCompanyTitle = value
        End Set
    End Property

    ''' <summary>
    ''' Disposes the fonts and pens from any earlier call before creating new ones, so repeated
    ''' print calls on one instance do not pile up GDI objects.
    ''' </summary>
    Private Sub initPrint()
        Try
            If fnt_Title IsNot Nothing Then fnt_Title.Dispose()
            If fnt_Header IsNot Nothing Then fnt_Header.Dispose()
            If fnt_Contents IsNot Nothing Then fnt_Contents.Dispose()
            If pen_Header IsNot Nothing Then pen_Header.Dispose()
            If pen_Line IsNot Nothing Then pen_Line.Dispose()
            If pen_Dot IsNot Nothing Then pen_Dot.Dispose()
            ' If creating the first font family throws, the whole set is rebuilt in a second
            ' family so title, header and contents still match; a second failure is only reported.
            Try
                fnt_Title = New Font("맑은 고딕", 18, FontStyle.Bold, GraphicsUnit.Point) ' 타이틀폰트
                ' Header and content sizes follow sngFontSize (10 by default), giving 11 pt bold
                ' for the filled-in values and 10 pt for the labels.
                fnt_Header = New Font("맑은 고딕", sngFontSize + 1, FontStyle.Bold, GraphicsUnit.Point) ' 머리말폰트
                fnt_Contents = New Font("맑은 고딕", sngFontSize, FontStyle.Regular, GraphicsUnit.Point) ' 내용폰트
            Catch ex As Exception
                Try
                    fnt_Title = New Font("돋움체", 18, FontStyle.Regular, GraphicsUnit.Point) ' 타이틀폰트
                    fnt_Header = New Font("돋움체", sngFontSize + 1, FontStyle.Regular, GraphicsUnit.Point) ' 머리말폰트
                    fnt_Contents = New Font("돋움체", sngFontSize, FontStyle.Regular, GraphicsUnit.Point) ' 내용폰트
                Catch ex1 As Exception
                    RcReport.fnErrorReportMyself("InintPrint0", ex, "")
                End Try
            End Try

            ' Pen widths are in the Graphics page unit, which PrintPage sets to millimetres, so
            ' 0.3 and 0.1 are line thicknesses in mm.
            pen_Header = New Pen(col_OutLine, 0.3) ' 머리말 영역 펜
            pen_Header.DashStyle = Drawing2D.DashStyle.Solid

            pen_Line = New Pen(col_InLine, 0.1) ' 내부라인 영역 펜
            pen_Line.DashStyle = Drawing2D.DashStyle.Solid

            pen_Dot = New Pen(col_DotLine, 0.1) ' 내부점선 영역 펜
            pen_Dot.DashStyle = Drawing2D.DashStyle.Dot

            strCenter.Alignment = StringAlignment.Center
            strCenter.LineAlignment = StringAlignment.Center

            strFar.Alignment = StringAlignment.Far
            strFar.LineAlignment = StringAlignment.Center

            strNear.Alignment = StringAlignment.Near
            strNear.LineAlignment = StringAlignment.Center

            strNearTop.Alignment = StringAlignment.Near
            strNearTop.LineAlignment = StringAlignment.Near

            strFormatAgin.Alignment = StringAlignment.Center
            strFormatAgin.LineAlignment = StringAlignment.Center

            If blnWayWidthTF = True Then ''정방향출력: 0, 가로출력(Landscape):1
                XYPOS_X = 20.0                  ' 가로축 시작 위치
                XYPOS_Y = 20.0                  '   제목영역 상단
                ' The title centre is the left margin plus half the drawable width: 20 + 257/2 =
                ' 148.5 mm in landscape and 20 + 170/2 = 105 mm in portrait, which is the middle
                ' of the 297 mm or 210 mm sheet.
                XYPOS_CENTER = 128.5 + XYPOS_X      '   제목영역의 중앙위치
                sngHeight = A4_SIDE_SHORT      '   A4용지 세로크기(mm단위)
                sngWidth = A4_SIDE_LONG           '   A4용지 가로크기(mm단위)
            Else
                XYPOS_X = 20.0                  ' 가로축 시작 위치
                XYPOS_Y = 20.0                  '   제목영역 상단
                XYPOS_CENTER = 85.0 + XYPOS_X      '   제목영역의 중앙위치
                sngHeight = A4_SIDE_LONG      '   A4용지 세로크기(mm단위)
                sngWidth = A4_SIDE_SHORT           '   A4용지 가로크기(mm단위)
            End If

        Catch ex As Exception
            RcReport.fnErrorReportMyself("PrintList::InintPrint", ex, "")
        End Try
    End Sub

    Public Sub sbPrintDocument()
        Dim strPrinter As String = ""
        ' 인쇄를 수행하는 객체(PrintDocument)를 선언
        Dim pd As New System.Drawing.Printing.PrintDocument()
        ' 출력때에 호출되는 이벤트핸들러 정의
        AddHandler pd.PrintPage, AddressOf pd_PrintPage


        Try
            ' The configuration dialog supplies the printer name; cancelling leaves through Exit
            ' Sub, which still disposes the form and, via Finally, the PrintDocument.
            Using StaffBoheomMgrEditFm As New frmTranReceiptConfig

            If StaffBoheomMgrEditFm.ShowDialog() = DialogResult.OK Then
                strPrinter = StaffBoheomMgrEditFm.fnGetPrinter()
            Else
                Exit Sub
            End If
            End Using
            ' 인쇄미리보기를 수행하는 객체(PrintPreviewDialog)를 선언
            Dim pdf As New RcPrintPreviewDialog

            ' 문서명을 설정
            pd.DocumentName = strPrintTitle
            pd.DefaultPageSettings.Landscape = blnWayWidthTF

            ' An empty name keeps the system default printer in the page settings.
            If strPrinter.Length > 0 Then
                pd.DefaultPageSettings.PrinterSettings.PrinterName = strPrinter
            End If

            ' Must run before the preview is shown, because the preview raises PrintPage, which
            ' needs the fonts, pens and geometry.
            Call initPrint()

            ' 인쇄미리보기대화상자에 문서를 설정
            pdf.Document = pd

            ' Vista OS의 ClickOnce에서 문제가 있는 안티에일리어스 문제 회피
            pdf.UseAntiAlias = False

            ' 창크기를 최대화하여 설정
            pdf.WindowState = System.Windows.Forms.FormWindowState.Maximized

            Dim dlt As DialogResult
            ' If assigning the icon throws, the preview is shown without an icon instead of
            ' failing.
            Try
                pdf.Icon = iconProgram
            Catch
                pdf.ShowIcon = False
            End Try

            ' 인쇄미리보기대화상자를 보여줌
            dlt = pdf.ShowDialog()
            pdf.Dispose()

            If dlt = DialogResult.OK Then
            End If
        Catch ex As Exception
            RcReport.fnErrorReportMyself("PrintList:sbPrintDocument()", ex, "2")
        Finally
            pd.Dispose()
        End Try

    End Sub

    Public Sub sbPriceDocumnetDirect()
        Call sbPriceDocumnetDirect(False)
    End Sub

    ''' <summary>
    ''' With isPrintSettingTF True, a PrintDialog lets the user pick the printer and printing
    ''' happens only on OK; with False, the document goes straight to the default printer with no
    ''' prompt. The parameterless overload uses False.
    ''' </summary>
    Public Sub sbPriceDocumnetDirect(isPrintSettingTF As Boolean)
        ' 인쇄를 수행하는 객체(PrintDocument)를 선언
        Dim pd As New System.Drawing.Printing.PrintDocument()
        pd.DocumentName = strPrintTitle.Trim
        pd.DefaultPageSettings.Landscape = blnWayWidthTF
        Dim dig As New PrintDialog
        Dim PSET As New System.Drawing.Printing.PrinterSettings
        ' 출력때에 호출되는 이벤트핸들러 정의
        AddHandler pd.PrintPage, AddressOf pd_PrintPage
        ' Called outside the Try, so drawing resources exist before Print raises the PrintPage
        ' event.
        Call initPrint()
        Try

            If isPrintSettingTF = True Then
                dig.Document = pd
                If dig.ShowDialog() = DialogResult.OK Then
                    pd.Print()
                End If
            Else
                pd.Print()
            End If

        Catch ex As Exception
            RcReport.fnErrorReportMyself("sbPrintDocumentDirect()", ex, "")
        End Try
    End Sub

    ' 출력을 하기위해 호출되는 이벤트 핸들러
    ' 여기에서 인쇄할 페이지를 묘화한다
    ' ev.Graphics에 인쇄할 내용을 묘화하는 것이 포인트
    Private Sub pd_PrintPage(sender As Object, ev As System.Drawing.Printing.PrintPageEventArgs)
        ' Every printout is one page: the form is drawn in full and HasMorePages is cleared.
        PrintPage(ev.Graphics)

        ' 이 페이지만 인쇄한다(더 찍을 페이지가 있는 경우, 이 값을 True로 하여 복수 페이지를 인쇄한다)
        ev.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Writes the form to a JPEG file instead of a printer, using the same PrintPage drawing.
    ''' </summary>
    Public Sub sbPrintPageFax(strFileName As String)
        Call initPrint()
        ' A4사이즈(세로길이)의 비트맵생성
        ' ※생성자로 픽셀지정을 했을 경우, 해상도는 96dpi가 될 것 같고...
        '   여기에서는 A4세로길이의 인치를 해상도덕용하여 비트맵을 작성
        '   따라서 이것은 150dpi의 이미지가 될 것이다.
        Dim bmpA4wide = 1240
        ' At 150 dpi, 1240 × 1754 pixels is 8.27 × 11.69 inches, which is A4, so the millimetre
        ' coordinates in PrintPage land where they would on paper.
        Dim bmpA4 As New System.Drawing.Bitmap(bmpA4wide, 1754)
        ' bmp해상도를 150dpi로설정
        bmpA4.SetResolution(150.0F, 150.0F)
        ' 비트맵에 묘화하기위하여 Graphics생성
        Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(bmpA4)

        ' 묘화
        PrintPage(g)
        ' The Graphics must be released before the bitmap is saved and disposed.
        g.Dispose()

        ' 파일에 출력
        ' Bmp로 출력하는것보다 Jpeg로 출력하는 것이 파일의 용량이 적어져 fax전송의 경우 처리가 가벼워진다.
        bmpA4.Save(strFileName, Imaging.ImageFormat.Jpeg)
        bmpA4.Dispose()
    End Sub

    '============================================================
    '	Function	: Sub PrintPage()
    '	Description	: 화면출력
    '	Parameter	: 
    ' 기준 2015/08/03 06:36:37 PM
    '============================================================
    Public Sub PrintPage(ByVal g As System.Drawing.Graphics)
        ' YPos tracks the vertical cursor in millimetres. The title sits at 30, the section
        ' heading at 40, and the four label rows start at 50.
        Try
            Dim StartYPos As Single = 0.0
            Dim StartXPos As Single = 0.0
            Dim YPos As Single = 0.0
            YPos = 10.0
            YPos = YPos + 20

            ' All coordinates, rectangle sizes and pen widths below are therefore millimetres,
            ' whatever the device resolution.
            g.PageUnit = GraphicsUnit.Millimeter
            ' 흰색으로 클리어
            g.Clear(Color.White)

            ' 타이틀을 출력
            g.DrawString(strPrintTitle,
                         fnt_Title,
                         Brushes.Black,
                         XYPOS_CENTER,
                         YPos,
                         strCenter)


            ' 여기에 출력처리를 수행



            ' =======================여기서 부터는 출력시 인쇄될 내용=============================
            YPos = YPos + 10.0 '''일부라인 삭감으로 인하여 좌표수정

            ' 밀리미터(mm) 단위로 출력

            Dim rectHead As New RectangleF(XYPOS_X, YPos, 150.0, 10.0) '' 표준위치 
            ' Heading band for the personal-data table; YPos then moves to 50, the top of the
            ' table.
            g.DrawString("■ 개인정보", fnt_Header, Brushes.Black, rectHead, strNear)
            YPos = YPos + 10.0

            ''내부 사각형 그리기
            g.DrawLine(pen_Line, XYPOS_X + 20.0F, YPos, XYPOS_X + 20.0F, YPos + 40.0F) '2
            ' Each row is 10 mm high. Labels are centred in the 20 mm label column, and values
            ' start 2 mm right of the divider in the bold header font.
            rectHead = New RectangleF(XYPOS_X, YPos, 20.0, 10.0) '' 표준위치
            g.DrawString("성    명", fnt_Contents, Brushes.Black, rectHead, strCenter)
            rectHead = New RectangleF(XYPOS_X + 20.0 + 2, YPos, 150.0, 10.0) '' 표준위치
            g.DrawString(strStaffName, fnt_Header, Brushes.Black, rectHead, strNear)

            rectHead = New RectangleF(XYPOS_X, YPos + 10, 20.0, 10.0) '' 표준위치
            g.DrawString("연 락 처", fnt_Contents, Brushes.Black, rectHead, strCenter)
            rectHead = New RectangleF(XYPOS_X + 20.0 + 2, YPos + 10, 150.0, 10.0) '' 표준위치
            g.DrawString(strStaffMobile, fnt_Header, Brushes.Black, rectHead, strNear)

            rectHead = New RectangleF(XYPOS_X, YPos + 20, 20.0, 10.0) '' 표준위치
            g.DrawString("생년월일", fnt_Contents, Brushes.Black, rectHead, strCenter)
            rectHead = New RectangleF(XYPOS_X + 20.0 + 2, YPos + 20, 150.0, 10.0) '' 표준위치
            g.DrawString(strStaffSsn, fnt_Header, Brushes.Black, rectHead, strNear)

            rectHead = New RectangleF(XYPOS_X, YPos + 30, 20.0, 10.0) '' 표준위치
            g.DrawString("주    소", fnt_Contents, Brushes.Black, rectHead, strCenter)
            rectHead = New RectangleF(XYPOS_X + 20.0 + 2, YPos + 30, 150.0, 10.0) '' 표준위치
            ' Zip code and address are joined on one line after the prefix; empty values still
            ' print the prefix.
            g.DrawString("(우) " & strStaffZip & " " & strStaffAddr, fnt_Header, Brushes.Black, rectHead, strNear)

            ' Three separators at 60, 70 and 80 mm divide the four rows; together with the outer
            ' rectangle they form the table grid.
            YPos = YPos + 10.0
            g.DrawLine(pen_Line, XYPOS_X, YPos, XYPOS_X + sngWidth, YPos)

            YPos = YPos + 10.0
            g.DrawLine(pen_Line, XYPOS_X, YPos, XYPOS_X + sngWidth, YPos)

            YPos = YPos + 10.0
            g.DrawLine(pen_Line, XYPOS_X, YPos, XYPOS_X + sngWidth, YPos)

            ' YPos 80 becomes 110, leaving a gap below the table's bottom edge at 90.
            YPos = YPos + 30

            ' 직사각형(사각형) 출력
            g.DrawRectangle(pen_Header, XYPOS_X, XYPOS_Y + 30.0F, sngWidth, 40.0F)

            rectHead = New RectangleF(XYPOS_X, YPos, 150.0, 10.0) '' 표준위치 
            g.DrawString("■ 수집항목", fnt_Header, Brushes.Black, rectHead, strNear)
            YPos = YPos + 10.0
            ' The three collection lines are 8 mm apart (120, 128, 136) and span the full drawable
            ' width; text longer than the rectangle is clipped.
            rectHead = New RectangleF(XYPOS_X, YPos, sngWidth, 8.0) '' 표준위치 
            g.DrawString("수집하는 개인정보 항목: " & strPrivacyItem, fnt_Contents, Brushes.Black, rectHead, strNear)
            YPos = YPos + 8.0
            rectHead = New RectangleF(XYPOS_X, YPos, sngWidth, 8.0) '' 표준위치 
            g.DrawString("개인정보 수집이용 목적: " & strPrivacyPurpose, fnt_Contents, Brushes.Black, rectHead, strNear)
            YPos = YPos + 8.0
            rectHead = New RectangleF(XYPOS_X, YPos, sngWidth, 8.0) '' 표준위치 
            g.DrawString("개인정보 보유 및 이용기간: " & strPrivacyPeriod, fnt_Contents, Brushes.Black, rectHead, strNear)
            ' Skips 40 mm, placing the consent paragraph at 184 mm.
            YPos = YPos + 40.0

            ' The paragraph is inset 20 mm on each side and centred in a 20 mm-high box, enough
            ' for its two lines.
            rectHead = New RectangleF(XYPOS_X + 20, YPos, sngWidth - 40, 20.0) '' 표준위치 
            g.DrawString("상기 본인은 " & strCompanyTitle & "에서 위와 같은 개인정보 수집이용 목적에 의하여" & vbCrLf &
                         "개인정보 수집 및 활용하는 것에 대하여 이에 서명하고 동의합니다.", fnt_Contents, Brushes.Black, rectHead, strCenter)


            ' Date at 254 mm and author line at 262 mm, both right-aligned 10 mm inside the right
            ' margin (180 mm from the left edge in portrait).
            YPos = YPos + 70.0
            rectHead = New RectangleF(XYPOS_X, YPos, sngWidth - 10.0, 8.0) '' 표준위치 
            ' The publish date is passed through RcUserLib.fnFormatSpaceAdd with a space argument
            ' before being drawn.
            g.DrawString(RcUserLib.fnFormatSpaceAdd(strPublishDate, " "), fnt_Contents, Brushes.Black, rectHead, strFar)
            YPos = YPos + 8.0
            rectHead = New RectangleF(XYPOS_X, YPos, sngWidth - 10.0, 8.0) '' 표준위치 
            ' The staff name is repeated here next to the seal mark, so the same property feeds
            ' both the table and the signature line.
            g.DrawString("작성자:    " & strStaffName & "    (인)", fnt_Contents, Brushes.Black, rectHead, strFar)
            YPos = YPos + 8.0

        Catch ex As Exception
            Call RcReport.fnErrorReportMyself("PridtList:RealPrint", ex, "")
        End Try

    End Sub


End Class
