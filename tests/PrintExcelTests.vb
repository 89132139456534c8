Imports System.IO
Imports System.Reflection
Imports System.Text
Imports RiverControl
Imports Xunit

''' <summary>
''' Printing and Excel export. The printer is the CUPS-PDF queue "PDF" that
''' stubs/cups/start.sh sets up (the fixture runs it; .ci/run runs it before the tests, so that the
''' text fix it installs for libgdiplus is in this process too). Printed documents land in /tmp/cups-pdf.
''' </summary>
Public Class PrinterFixture
    Public Sub New()
        ' Walks up from the test binary's directory until it reaches the one holding
        ' stubs/cups/start.sh.
        Dim dir As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While Not File.Exists(Path.Combine(dir.FullName, "stubs", "cups", "start.sh"))
            dir = dir.Parent
        End While
        ' The script path is quoted so a directory with spaces stays one argument. Stdout is read
        ' to the end before WaitForExit so a full pipe cannot stall the script.
        Using p As Process = Process.Start(New ProcessStartInfo("bash", """" & Path.Combine(dir.FullName, "stubs", "cups", "start.sh") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            ' A nonzero exit fails the fixture, and with it every test in the classes that use it.
            If p.ExitCode <> 0 Then Throw New Exception("stubs/cups/start.sh failed")
        End Using
    End Sub
End Class

Friend Module PrintExcelTestLib
    ''' <summary>
    ''' Tests list this directory before printing and treat any PDF not in that list as the job they
    ''' started.
    ''' </summary>
    Public Const PDF_DIR As String = "/tmp/cups-pdf"

    ''' <summary>Runs act while a timer answers each modal form once through answer (OK when it returns False).</summary>
    Public Sub sbAnswering(act As Action, answer As Func(Of Form, Boolean))
        ' Forms already handled are kept here, so a form the callback dealt with but which is
        ' still open is not answered again on a later tick.
        Dim done As New HashSet(Of Form)
        Dim tmr As New Timer With {.Interval = 150}
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                     If Not f.Modal OrElse done.Contains(f) Then Continue For
                                     done.Add(f)
                                     ' A callback that returns False leaves closing to this line,
                                     ' with OK. One that returns True has dealt with the form
                                     ' itself.
                                     If Not answer(f) Then f.DialogResult = DialogResult.OK
                                 Next
                             End Sub
        tmr.Start()
        Try
            act()
        Finally
            ' Disposed in Finally so the timer stops even when act throws and does not answer
            ' dialogs of later tests.
            tmr.Dispose()
        End Try
    End Sub

    Public Function fnFind(Of T As Control)(c As Control) As IEnumerable(Of T)
        ' Depth-first over Controls. A matching control is returned without searching its
        ' children, so First is the earliest match in that order.
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) If(TypeOf x Is T, {CType(x, T)}, fnFind(Of T)(x)))
    End Function

    Public Sub sbClick(c As Control)
        ' Calls the protected OnClick by reflection, which raises Click, and runs any override
        ' such as Button's, without the CanSelect check PerformClick makes.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Lets a screen's BackgroundWorker finish, its completion handler included.</summary>
    Public Sub sbWait(bw As ComponentModel.BackgroundWorker)
        ' The first pump lets work queued by the caller's last action run before IsBusy is
        ' checked. Unlike MemberWalkTests' version, this has no deadline.
        Application.DoEvents()
        Do While bw.IsBusy
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Application.DoEvents()
    End Sub

    ''' <summary>Presses the print button of the preview's tool bar, as the user does.</summary>
    Public Sub sbPressPreviewPrint(frm As PrintPreviewDialog)
        ' The code takes the first ToolBar found in the preview as its tool bar, and its first
        ' button as the print button. OnButtonClick raises ButtonClick as a real press would.
        Dim tbr As ToolBar = fnFind(Of ToolBar)(frm).First
        GetType(ToolBar).GetMethod("OnButtonClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tbr, {New ToolBarButtonClickEventArgs(tbr.Buttons(0))})
    End Sub

    ''' <summary>The text ghostscript reads out of the PDF the next job leaves in PDF_DIR.</summary>
    Public Function fnWaitPdfText(arrBefore As String()) As String
        Dim t As Date = Now.AddSeconds(30)
        Do
            ' A PDF counts as new only if its path was not in arrBefore; the first such path is
            ' used.
            Dim strNew As String = Directory.GetFiles(PDF_DIR, "*.pdf").Except(arrBefore).FirstOrDefault
            If strNew IsNot Nothing Then
                ' The half-second wait gives the print queue time to finish writing the file
                ' before ghostscript opens it.
                Threading.Thread.Sleep(500)
                ' txtwrite with "-o -" sends the PDF's text to stdout. -q, -dBATCH and -dNOPAUSE
                ' keep gs quiet and make it exit without prompting.
                Using p As Process = Process.Start(New ProcessStartInfo("gs", "-q -dBATCH -dNOPAUSE -sDEVICE=txtwrite -o - """ & strNew & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    Dim strText As String = p.StandardOutput.ReadToEnd()
                    p.WaitForExit()
                    Return strText
                End Using
            End If
            Threading.Thread.Sleep(200)
        Loop While Now < t
        ' Nothing after 30 seconds with no new PDF, which the callers' NotNull asserts catch.
        Return Nothing
    End Function

    ''' <summary>Columns 번호, 이름, 숨김 (width 0), 연락처 and intRows rows.</summary>
    Public Function fnList(intRows As Integer) As ListView
        Dim lv As New ListView With {.View = View.Details}
        lv.Columns.Add("번호", 50)
        lv.Columns.Add("이름", 80)
        lv.Columns.Add("숨김", 0)
        lv.Columns.Add("연락처", 120)
        For i As Integer = 1 To intRows
            ' Row 3, for example, is {"3", "회원3", "x", "010-0000-0003"}.
            lv.Items.Add(New ListViewItem({i.ToString, "회원" & i, "x", "010-0000-" & i.ToString("0000")}))
        Next
        Return lv
    End Function
End Module

''' <summary>The member list (ucMemberList 일괄 수정, printed as 회원현황) printed and exported, and the plan month printed, through their own buttons.</summary>
<Collection("DataServer")>
Public Class MemberListPrintExcelTests
    Implements IClassFixture(Of PrinterFixture)

    Public Sub New()
        sbAnswering(Sub()
                        Using frm As New GalnoZo.frmLogin
                            frm.Show()
                            frm.txtUserId.Text = "fitowner"
                            frm.txtUserPwd.Text = "fit1234"
                            sbClick(frm.btnLogin)
                        End Using
                    End Sub, Function(f) False)
    End Sub

    <Fact>
    Public Sub MemberListPrintsToThePdfPrinterAndExportsACsv()
        Dim strDir As String = Path.Combine(Path.GetTempPath, "p17-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(strDir)
        Using uc As New GalnoZo.ucMemberList
            ' One row in every column of the list, as UpdateList_MemberList fills it (loading the
            ' list is a job of its own).
            Dim arrCells As String() = Enumerable.Repeat("", uc.lvMember.Columns.Count).ToArray
            Dim strMemberNo As String = "9017", strName As String = "인쇄회원"
            arrCells(0) = strMemberNo
            arrCells(1) = strName
            uc.lvMember.Items.Add(New ListViewItem(arrCells))

            ' 인쇄: the printer named in frmPrintConfig, then the preview's print button.
            Dim arrBefore As String() = Directory.GetFiles(PDF_DIR, "*.pdf")
            Dim strPrinter As String = ""
            sbAnswering(Sub() sbClick(uc.btnPrint1),
                        Function(f)
                            If TypeOf f Is frmPrintConfig Then
                                ' Picks "PDF" in the first combo of the config form. Returning
                                ' False afterwards makes sbAnswering close the form with OK.
                                fnFind(Of ComboBox)(f).First.SelectedItem = "PDF"
                            ElseIf TypeOf f Is PrintPreviewDialog Then
                                ' The printer name is read before printing, to prove the config
                                ' form's choice reached the preview's document.
                                strPrinter = CType(f, PrintPreviewDialog).Document.PrinterSettings.PrinterName
                                sbPressPreviewPrint(CType(f, PrintPreviewDialog))
                                ' The preview is closed here and True returned, so sbAnswering
                                ' does not also set a DialogResult on it.
                                f.Close()
                                Return True
                            End If
                            Return False
                        End Function)
            Assert.Equal("PDF", strPrinter)
            Dim strPdf As String = fnWaitPdfText(arrBefore)
            Assert.NotNull(strPdf)
            Assert.Contains(strMemberNo, strPdf)
            ' One row prints on a single page, so the page footer reads "1 / 1".
            Assert.Contains("1 / 1", strPdf)

            ' 엑셀: the file named in the save dialog, in the code page of CONFIG_EXCEL_CODEPAGE (65001).
            Dim strCsv As String = Path.Combine(strDir, "members.csv")
            sbAnswering(Sub() sbClick(uc.btnMemberExcel),
                        Function(f)
                            ' Only the Save As dialog is filled in; any other modal form, such as
                            ' a 완료 message, falls through to OK.
                            If f.Text <> "Save As" Then Return False
                            ' The file-name box is taken to be the combo whose text ends in
                            ' ".csv", the name offered by the export. It is overwritten with the
                            ' full path.
                            fnFind(Of ComboBox)(f).First(Function(c) c.Text.EndsWith(".csv")).Text = strCsv
                            fnFind(Of Button)(f).First(Function(b) b.Text = "Save").PerformClick()
                            Return True
                        End Function)
            Dim arrBytes As Byte() = File.ReadAllBytes(strCsv)
            ' EF BB BF is the UTF-8 byte order mark the 65001 export starts with.
            Assert.Equal({&HEF, &HBB, &HBF}, arrBytes.Take(3).Select(Function(b) CInt(b)).ToArray)
            ' Decodes past the three BOM bytes, and drops empty entries so the trailing newline
            ' does not count as a line. That leaves the header and the one row, hence 2.
            Dim arrLines As String() = Encoding.UTF8.GetString(arrBytes, 3, arrBytes.Length - 3).Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
            Assert.Equal(2, arrLines.Length)
            Assert.StartsWith("회원번호,이름,별명,", arrLines(0))
            ' Data cells are written in double quotes, so the row starts with "9017","인쇄회원",.
            Assert.StartsWith("""" & strMemberNo & """,""" & strName & """,", arrLines(1))
        End Using
    End Sub

    ' 업무 › 회사일정 › 출력: the month with a plan of today, printed through the preview's print button.
    <Fact>
    Public Sub PlanMonthPrintsToThePdfPrinter()
        Dim strTitle As String = "P" & Guid.NewGuid.ToString("N").Substring(0, 6)
        ' PlanKey 0 inserts a new plan at 09:00 today. The scalar returned is the new plan's key,
        ' used by the delete in Finally.
        Dim intPlanKey As Integer = GalnoZo.DBCONN.fnGetExecProcScalar(0, "CS_USER_PLAN_INSERT", New SqlClient.SqlParameter("@UserKey", GalnoZo.VARS.VARS_LOGIN_USER_KEY),
            New SqlClient.SqlParameter("@PlanKey", 0), New SqlClient.SqlParameter("@LoginKey", GalnoZo.VARS.VARS_LOGIN_LOGINUSER_KEY),
            New SqlClient.SqlParameter("@PlanDate", Today.AddHours(9)), New SqlClient.SqlParameter("@DayAllTF", False), New SqlClient.SqlParameter("@PlanTitle", strTitle),
            New SqlClient.SqlParameter("@PlanMemo", ""), New SqlClient.SqlParameter("@ImportantTF", False), New SqlClient.SqlParameter("@CompleteTF", False), New SqlClient.SqlParameter("@ShareTF", True))
        Try
            Using host As New Form With {.Width = 1300, .Height = 800}
                Dim uc As New GalnoZo.ucCommunityList With {.Dock = DockStyle.Fill}
                host.Controls.Add(uc)
                host.Show()
                ' Busy-waits without sleep or deadline until the screen's first load is done.
                Do
                    Application.DoEvents()
                Loop While uc.BackgroundWorker1.IsBusy
                Dim arrBefore As String() = Directory.GetFiles(PDF_DIR, "*.pdf")
                sbAnswering(Sub() sbClick(uc.btnPlanPrint),
                            Function(f)
                                ' Only the preview is handled; every other modal form gets OK.
                                If Not TypeOf f Is PrintPreviewDialog Then Return False
                                sbPressPreviewPrint(CType(f, PrintPreviewDialog))
                                f.Close()
                                Return True
                            End Function)
                Dim strPdf As String = fnWaitPdfText(arrBefore)
                Assert.NotNull(strPdf)
                Assert.Contains(strTitle, strPdf)
            End Using
        Finally
            ' A day cell shows four plans, so plans left by an earlier run would hide this one.
            GalnoZo.DBCONN.fnGetExecProcScalar(0, "CS_USER_PLAN_DELETE", New SqlClient.SqlParameter("@UserKey", GalnoZo.VARS.VARS_LOGIN_USER_KEY), New SqlClient.SqlParameter("@PlanKey", intPlanKey))
        End Try
    End Sub
End Class

''' <summary>The CSV that RcExcel.fnExcelOutput writes for a list, and fnGetExcelDataSet reading it back.</summary>
Public Class RcExcelCsvTests
    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test writes into a fresh directory of its
    ''' own.
    ''' </summary>
    Private ReadOnly strDir As String = Path.Combine(Path.GetTempPath, "p17-" & Guid.NewGuid.ToString("N"))

    ''' <summary>이름, 메모, 번호 and a hidden column; cells with a comma, quotes, a U+3000 line break and a leading zero.</summary>
    Private Shared Function fnCsvList() As ListView
        Dim lv As New ListView With {.View = View.Details}
        lv.Columns.Add("이름", 80)
        lv.Columns.Add("메모", 120)
        lv.Columns.Add("번호", 60)
        lv.Columns.Add("숨김", 0)
        lv.Items.Add(New ListViewItem({"한회원", "가, ""나""", "007", "x"}))
        lv.Items.Add(New ListViewItem({"둘째", "첫줄" & ChrW(&H3000) & "둘째줄", "12", ""}))
        Return lv
    End Function

    ''' <summary>
    ''' Expected file: the hidden column is left out, every cell is quoted with inner quotes
    ''' doubled, and "007" is written as ="007", which quoted becomes "=""007""". The U+3000 is
    ''' written as vbLf inside its quoted cell, and every line, the last included, ends with
    ''' NewLine.
    ''' </summary>
    Private Shared ReadOnly strExpected As String = String.Join(Environment.NewLine, {
        "이름,메모,번호",
        """한회원"",""가, """"나"""""",""=""""007""""""",
        """둘째"",""첫줄" & vbLf & "둘째줄"",""12"""}) & Environment.NewLine

    ''' <summary>Writes the list without the save dialog (strDir), hidden columns left out; returns the file's path.</summary>
    Private Function fnExport(intCodePage As Integer) As String
        Directory.CreateDirectory(strDir)
        ' strDir is passed so the file is written there without the save dialog.
        RcExcel.fnExcelOutput(fnCsvList, "", "목록", RcExcel.enExcelOutput.All, True, False, strDir, intCodePage)
        Return strDir & "\목록.csv"
    End Function

    Private Shared Sub sbAssertReadBack(strFile As String)
        ' With True the first line becomes the column names, so only the three visible headers
        ' come back.
        Dim dt As DataTable = RcExcel.fnGetExcelDataSet(strFile, True).Tables(0)
        Assert.Equal({"이름", "메모", "번호"}, dt.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray)
        ' The ="007" form reads back as 007, and the doubled quotes as single ones.
        Assert.Equal({"한회원", "가, ""나""", "007"}, dt.Rows(0).ItemArray.Select(Function(o) o.ToString).ToArray)
        ' The line break written for U+3000 reads back as vbLf, not as U+3000.
        Assert.Equal({"둘째", "첫줄" & vbLf & "둘째줄", "12"}, dt.Rows(1).ItemArray.Select(Function(o) o.ToString).ToArray)
    End Sub

    <Fact>
    Public Sub Utf8CsvHasBomQuotedCellsAndReadsBack()
        Dim strFile As String = fnExport(65001)
        Dim arrBytes As Byte() = File.ReadAllBytes(strFile)
        ' The bytes must equal the UTF-8 preamble followed by the UTF-8 bytes of strExpected,
        ' exactly.
        Assert.Equal(New UTF8Encoding(True).GetPreamble.Concat(Encoding.UTF8.GetBytes(strExpected)).ToArray, arrBytes)
        sbAssertReadBack(strFile)
    End Sub

    <Fact>
    Public Sub CodePage949CsvIsEucKrWithoutBomAndReadsBack()
        Dim strFile As String = fnExport(949)
        ' Code page 949 output carries no preamble: the file is only the text's bytes in that
        ' encoding.
        Assert.Equal(Encoding.GetEncoding(949).GetBytes(strExpected), File.ReadAllBytes(strFile))
        sbAssertReadBack(strFile)
    End Sub
End Class

''' <summary>The page layout RcPrintV2 takes from frmPrintConfig for a list of 45 rows.</summary>
Public Class RcPrintV2LayoutTests
    Implements IClassFixture(Of PrinterFixture)

    Private Shared Function fnField(obj As RcPrintV2, strName As String) As Object
        ' Reads a private field by name. A misspelt or renamed field makes GetField return Nothing
        ' and this line throw.
        Return GetType(RcPrintV2).GetField(strName, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(obj)
    End Function

    ''' <summary>Runs sbPrintDocument with the dialog set by setup; returns the preview's page count.</summary>
    Private Shared Function fnPreviewPages(objPrint As RcPrintV2, setup As Action(Of frmPrintConfig)) As Integer
        ' Stays -1 if no preview appeared, which fails the page-count assert.
        Dim intPages As Integer = -1
        sbAnswering(Sub() objPrint.sbPrintDocument(),
                    Function(f)
                        If TypeOf f Is frmPrintConfig Then
                            setup(CType(f, frmPrintConfig))
                        ElseIf TypeOf f Is PrintPreviewDialog Then
                            Dim doc As Drawing.Printing.PrintDocument = CType(f, PrintPreviewDialog).Document
                            ' A PreviewPrintController renders the pages into memory rather than
                            ' to the printer. The old controller is put back afterwards, and the
                            ' page count is the number of pages it rendered.
                            Dim ctlOld As Drawing.Printing.PrintController = doc.PrintController
                            Dim ctlPreview As New Drawing.Printing.PreviewPrintController
                            doc.PrintController = ctlPreview
                            doc.Print()
                            doc.PrintController = ctlOld
                            intPages = ctlPreview.GetPreviewPageInfo.Length
                            f.Close()
                            Return True
                        End If
                        Return False
                    End Function)
        Return intPages
    End Function

    ''' <summary>
    ''' Pages follow the rows per page: 45 rows at 17 a page needs 3 pages (17+17+11), at 21 a page
    ''' 3 (21+21+3), and at 31 a page 2 (31+14).
    ''' </summary>
    <Theory>
    <InlineData(True, 10, 17, 3)>
    <InlineData(True, 8, 21, 3)>
    <InlineData(False, 8, 31, 2)>
    Public Sub RowsPerPageFollowTheRowHeightAndOrientation(blnWayWidthTF As Boolean, intItemHeight As Integer, intRows As Integer, intPages As Integer)
        Dim objPrint As New RcPrintV2(fnList(45), "회원목록", "", "", "", "45명", "테스트", True)
        Assert.Equal(intPages, fnPreviewPages(objPrint, Sub(frm)
                                                            ' rdoHeight is set to the opposite of the first
                                                            ' InlineData value.
                                                            frm.rdoHeight.Checked = Not blnWayWidthTF
                                                            frm.nudItemHeight.Value = intItemHeight
                                                        End Sub))
        Assert.Equal(intRows, fnField(objPrint, "intPagePerLine"))
        Assert.Equal(intPages, fnField(objPrint, "allCount"))
    End Sub

    <Fact>
    Public Sub UntickedAndHiddenColumnsTakeNoWidth()
        Dim objPrint As New RcPrintV2(fnList(45), "회원목록", "", "", "", "45명", "테스트", True)
        ' Unticking item 0 removes 번호. The 45 rows still need 3 pages.
        Assert.Equal(3, fnPreviewPages(objPrint, Sub(frm) frm.clbColumns.SetItemChecked(0, False)))
        ' Excluded columns are 0, unticked, and 2, whose width is 0.
        Assert.Equal("0;2", fnField(objPrint, "strListException"))
        ' 이름 (80) and 연락처 (120) share the 277 mm of the landscape table.
        Assert.Equal(277 / 200, CSng(fnField(objPrint, "IntListToA4Rate")), 4)
    End Sub

    ' 양식지: an empty list printed as a blank form, then printed again from the preview, keeps its grid.
    <Fact>
    Public Sub BlankFormPrintedAgainFromThePreviewKeepsItsGrid()
        Dim objPrint As New RcPrintV2(fnList(0), "회원목록", "", "", "", "0명", "테스트", True)
        Dim intInk As New List(Of Integer)
        sbAnswering(Sub() objPrint.sbPrintDocument(),
                    Function(f)
                        If TypeOf f Is PrintPreviewDialog Then
                            Dim doc As Drawing.Printing.PrintDocument = CType(f, PrintPreviewDialog).Document
                            Dim ctlOld As Drawing.Printing.PrintController = doc.PrintController
                            ' The same document is printed twice into fresh preview controllers,
                            ' to compare the first render with a reprint.
                            For i As Integer = 1 To 2
                                Dim ctlPreview As New Drawing.Printing.PreviewPrintController
                                doc.PrintController = ctlPreview
                                doc.Print()
                                ' Single throws unless the blank form renders as exactly one page.
                                Dim bmp As Bitmap = CType(ctlPreview.GetPreviewPageInfo.Single.Image, Bitmap)
                                ' Samples every 16th pixel in raster order: sample n sits at x =
                                ' 16n mod width, y = 16n \ width. A sample counts as ink when its
                                ' brightness is below 0.5.
                                intInk.Add(Enumerable.Range(0, bmp.Width * bmp.Height \ 16).Count(Function(n) bmp.GetPixel(n * 16 Mod bmp.Width, n * 16 \ bmp.Width).GetBrightness < 0.5))
                            Next
                            doc.PrintController = ctlOld
                            f.Close()
                            Return True
                        ElseIf Not TypeOf f Is frmPrintConfig Then
                            ' Every modal form other than the preview and frmPrintConfig is closed
                            ' with Yes rather than sbAnswering's OK.
                            f.DialogResult = DialogResult.Yes
                            Return True
                        End If
                        Return False
                    End Function)
        Assert.Equal(2, intInk.Count)
        ' The first render must have ink, and the reprint exactly as much, sample for sample.
        Assert.True(intInk(0) > 0)
        Assert.Equal(intInk(0), intInk(1))
    End Sub
End Class
