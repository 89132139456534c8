' Exports a ListView or DataTable to a CSV file or, through OLE DB, to an Excel workbook, reads a
' workbook or CSV back into a DataSet, and posts push messages to FCM. The ListView export
' overloads all funnel into one method that cleans the name and asks for a path with
' SaveFileDialog unless a directory is given. That method then writes a header line and one line
' per row from fnReturnExcelRowData, and opens the result. fnGetExcelDataSet first classifies the
' file by its leading bytes with fnExcelFileType to pick a reader, and it undoes the leading-zero
' formula the CSV row builders write. rcFcm keeps an API key and sender ID from its constructor,
' and its four public methods all go through Send, which builds a notification or data payload and
' posts it as JSON.
Imports System.Net
Imports System.IO

''' <summary>
''' Every member is Shared, and the only fields are the two encodings that are picked by code page
''' when CSV is written or read.
''' </summary>
Public NotInheritable Class RcExcel


    ''' <summary>
    ''' 엑셀 출력 대상을 제어하기 위한 열거형 입니다.
    ''' </summary>
    Public Enum enExcelOutput
        ''' <summary>
        ''' Exports every item in the list, whatever its check or selection state.
        ''' </summary>
        All = 1
        ''' <summary>
        ''' Exports only CheckedItems; if none are checked, the file holds just the header line.
        ''' </summary>
        Checked = 2
        ''' <summary>
        ''' Exports only SelectedItems; if nothing is selected, the file holds just the header line.
        ''' </summary>
        Selected = 3
    End Enum

    ''' <summary>
    ''' 엑셀 파일을 읽어오기 위한 기본변수
    ''' </summary>
    Private Shared encEucKr As System.Text.Encoding = System.Text.Encoding.GetEncoding(949)

    ''' <summary>
    ''' BOM이 포함되어 있는 UTF8변수
    ''' </summary>
    Private Shared encUtf8 As System.Text.UTF8Encoding = New System.Text.UTF8Encoding(True)

    ''' <summary>
    ''' ListView에 표시된 Item을 Excel로 출력합니다.(CSV를 만들어준후 실행)
    ''' </summary>
    ''' <param name="TargetList"></param>
    ''' <param name="ZeroWidthExceptTF"></param>
    Public Shared Sub fnExcelOutput(TargetList As ListView, ZeroWidthExceptTF As Boolean)

        ' Exports all items with no excluded headers, no apostrophes and no fixed directory, so
        ' the save dialog is shown and the file is written as UTF-8 with a byte order mark.
        fnExcelOutput(TargetList, "", "", enExcelOutput.All, ZeroWidthExceptTF, False, "", 65001)

    End Sub

    ''' <summary>
    ''' ListView에 표시된 Item을 Excel로 출력합니다.(CSV를 만들어준후 실행)
    ''' </summary>
    ''' <param name="TargetList"></param>
    Public Shared Sub fnExcelOutput(TargetList As ListView)

        ' Same as the other all-items wrapper, but zero-width columns are always kept.
        fnExcelOutput(TargetList, "", "", enExcelOutput.All, False, False, "", 65001)

    End Sub

    ''' <summary>
    ''' ListView에 표시된 Item을 Excel로 출력합니다.(CSV를 만들어준후 실행)
    ''' </summary>
    ''' <param name="TargetList"></param>
    ''' <param name="FileName"></param>
    ''' <param name="ZeroWidthExceptTF"></param>
    Public Shared Sub fnExcelOutput(TargetList As ListView, FileName As String, ZeroWidthExceptTF As Boolean)

        ' FileName is only the suggested base name for the dialog, not a full path.
        fnExcelOutput(TargetList, "", FileName, enExcelOutput.All, ZeroWidthExceptTF, False, "", 65001)

    End Sub

    ''' <summary>
    ''' ListView에 표시된 Item을 Excel로 출력합니다.(CSV를 만들어준후 실행)
    ''' </summary>
    ''' <param name="TargetList"></param>
    ''' <param name="FileName"></param>
    Public Shared Sub fnExcelOutput(TargetList As ListView, FileName As String)

        ' Keeps zero-width columns and suggests FileName as the base name in the dialog.
        fnExcelOutput(TargetList, "", FileName, enExcelOutput.All, False, False, "", 65001)

    End Sub

    ''' <summary>
    ''' ListView에 표시된 Item을 Excel로 출력합니다.(CSV를 만들어준후 실행)
    ''' </summary>
    ''' <param name="TargetList"></param>
    ''' <param name="FileName"></param>
    ''' <param name="intCodePage">출력되는 CSV 파일의 코드페이지 / 65001 = UTF-8(국제) / 949 = EUC-KR</param>
    Public Shared Sub fnExcelOutput(TargetList As ListView, FileName As String, Optional intCodePage As Integer = 65001)

        ' This is the only short overload that lets the caller pick the code page: 0 or 949
        ' selects the EUC-KR writer, and any other value selects the UTF-8 one.
        fnExcelOutput(TargetList, "", FileName, enExcelOutput.All, False, False, "", intCodePage)

    End Sub

    ''' <summary>
    ''' ListView에 표시된 Item을 Excel로 출력합니다.(CSV를 만들어준후 실행)
    ''' </summary>
    ''' <param name="TargetList"></param>
    ''' <param name="strExcept">제외 대상 ListView 헤더 명칭</param>
    ''' <param name="FileName"></param>
    Public Shared Sub fnExcelOutput(TargetList As ListView, strExcept As String, FileName As String)

        ' strExcept is matched by substring, so one string such as "Memo,Code" can exclude several
        ' columns.
        fnExcelOutput(TargetList, strExcept, FileName, enExcelOutput.All, False, False, "", 65001)

    End Sub

    ''' <summary>
    ''' ListView에 표시된 Item을 Excel로 출력합니다.(CSV를 만들어준후 실행)
    ''' </summary>
    ''' <param name="TargetList"></param>
    ''' <param name="strExcept">제외 대상 ListView 헤더 명칭</param>
    ''' <param name="FileName"></param>
    ''' <param name="OutputTarget">출력 대상을 결정합니다.</param>
    ''' <param name="ZeroWidthExceptTF">숨기기 상태의 Item을 Excel로 변환된 결과에서 제외할지 여부</param>
    ''' <param name="ApostropheTF">0으로 시작하는 숫자를 유지하기 위해 ' 기호를 추가할지 여부</param>
    Public Shared Sub fnExcelOutput(TargetList As ListView, strExcept As String, FileName As String,
                                 OutputTarget As enExcelOutput, ZeroWidthExceptTF As Boolean,
                                 Optional ApostropheTF As Boolean = False, Optional strDir As String = "",
                                 Optional intCodePage As Integer = 65001)
        ' Set only after the file is fully written and closed; it decides whether the file is
        ' opened at the end.
        Dim fnResult As Boolean = False

        ' The check counts all Items, so a Checked or Selected export with nothing checked or
        ' selected still passes and writes a header-only file.
        If TargetList.Items.Count = 0 Then
            MsgBox("엑셀로 변환할 데이터가 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim fsWrFile As FileStream = Nothing
        Dim stWrWriter As StreamWriter = Nothing

        Try
            Dim SaveFileDialog1 As New SaveFileDialog
            Dim drResult As System.Windows.Forms.DialogResult =
                System.Windows.Forms.DialogResult.Cancel

            ' Spaces are stripped before the characters Windows forbids in file names are
            ' replaced; for example "A/B: C?" becomes "A-B-C".
            FileName = FileName.Replace(" ", "")

            ' 윈도우에서 파일이름에 허용하지 않는 문자는 대체문자로 바꾸거나 제거한다.
            FileName = FileName.Replace("\", "-").Replace("/", "-").Replace(":", "-")
            FileName = FileName.Replace("|", "_")
            FileName = FileName.Replace("?", "").Replace("*", "")
            FileName = FileName.Replace("""", "'")
            FileName = FileName.Replace("<", "[").Replace(">", "]")

            ' Without a directory the user picks the path. The suggested name is the cleaned base
            ' name plus "_" and an eight-digit date, or just the date when no base name is given.
            If strDir.Length = 0 Then
                If FileName.Length = 0 Then
                    SaveFileDialog1.FileName = Now.ToString("yyyyMMdd") & ".csv"
                Else
                    SaveFileDialog1.FileName = FileName & "_" & Now.ToString("yyyyMMdd") & ".csv"
                End If
                SaveFileDialog1.Filter = "Excel file (*.csv)|*.csv;*.xls|All files (*.*)|*.*"

                drResult = SaveFileDialog1.ShowDialog()
            End If

            ' With a directory the dialog is skipped, so drResult stays Cancel and only the strDir
            ' test lets the write go ahead.
            If strDir.Length > 0 Or drResult = System.Windows.Forms.DialogResult.OK Then
                Dim strRecord As String

                If strDir.Length = 0 Then
                    fsWrFile = New FileStream(SaveFileDialog1.FileName, FileMode.Create)
                Else
                    ' An existing file of the same name in strDir is kept by appending a
                    ' fourteen-digit timestamp to the new name; FileMode.Create would otherwise
                    ' truncate it.
                    If File.Exists(strDir.TrimEnd("\"c) & "\" & FileName & ".csv") Then
                        FileName = FileName & "_" & Now.ToString("yyyyMMddHHmmss")
                    End If
                    fsWrFile = New FileStream(strDir.TrimEnd("\"c) & "\" & FileName & ".csv", FileMode.Create)
                End If

                ' Code pages 0 and 949 share the EUC-KR encoding; every other value, not just
                ' 65001, writes UTF-8 with a byte order mark.
                If intCodePage = 0 Or intCodePage = 949 Then
                    stWrWriter = New StreamWriter(fsWrFile, RcExcel.encEucKr)
                Else
                    stWrWriter = New StreamWriter(fsWrFile, RcExcel.encUtf8)
                End If

                strRecord = ""

                'CSV 파일은 첫번째 줄에 필드의 명칭이 출력된다.

                Dim i As Integer = 0

                ' A header is skipped when its text occurs anywhere inside strExcept, so a name
                ' that is part of a longer excluded name is dropped too. With a non-empty
                ' strExcept, a column with empty header text is also dropped, because InStr finds
                ' an empty string at position 1.
                For i = 0 To TargetList.Columns.Count - 1
                    If InStr(strExcept, TargetList.Columns.Item(i).Text) = 0 Then
                        ' With ZeroWidthExceptTF, only columns wider than zero are written; the
                        ' row builder applies the same two tests, so data fields line up with the
                        ' header.
                        If ZeroWidthExceptTF = False Or (ZeroWidthExceptTF = True And TargetList.Columns.Item(i).Width > 0) Then
                            ' Header names are written unquoted, so with ApostropheTF each one is
                            ' preceded by a space and an apostrophe as literal cell text.
                            If ApostropheTF = True Then
                                strRecord &= " '"
                            End If
                            strRecord &= TargetList.Columns.Item(i).Text & ","
                        End If
                    End If
                Next
                ' Drops the separator after the last header.
                strRecord = strRecord.TrimEnd(","c)

                stWrWriter.WriteLine(strRecord)
                strRecord = ""

                ' Each branch reads rows from a different ListView collection but builds them with
                ' the same filters as the header line.
                Select Case OutputTarget
                    Case enExcelOutput.All
                        For Each itemOne As ListViewItem In TargetList.Items
                            stWrWriter.WriteLine(fnReturnExcelRowData(itemOne, TargetList, strExcept, ZeroWidthExceptTF, ApostropheTF))
                        Next
                    Case enExcelOutput.Checked
                        For Each itemOne As ListViewItem In TargetList.CheckedItems
                            stWrWriter.WriteLine(fnReturnExcelRowData(itemOne, TargetList, strExcept, ZeroWidthExceptTF, ApostropheTF))
                        Next
                    Case enExcelOutput.Selected
                        For Each itemOne As ListViewItem In TargetList.SelectedItems
                            stWrWriter.WriteLine(fnReturnExcelRowData(itemOne, TargetList, strExcept, ZeroWidthExceptTF, ApostropheTF))
                        Next
                End Select

                ' On the dialog path this is the full path that is opened afterwards; when strDir
                ' was used the dialog never ran, and the file is not opened.
                FileName = SaveFileDialog1.FileName
                ' Closing the writer also closes the file stream; the Finally block closes both
                ' again, which has no effect on objects already closed.
                stWrWriter.Close()
                fsWrFile.Close()
                fnResult = True
            Else
                ' A cancelled dialog leaves fnResult False, so nothing is written or opened.
                FileName = ""
            End If

            SaveFileDialog1.Dispose()

        Catch ex As IOException
            ' If the error happens before the dialog path is copied into FileName, the message
            ' shows the cleaned base name rather than the full path.
            MsgBox("'" & FileName &
                     "' 파일은" & vbCrLf &
                     "다른 프로세스에서 사용 중이므로 프로세스에서 액세스할 수 없습니다.", MsgBoxStyle.Exclamation)

        Catch ex As Exception
            ' Other failures are handed to RcReport.fnErrorReportMyself, and fnResult stays False,
            ' so the file is not opened.
            RcReport.fnErrorReportMyself("RcReport:fnExcelOutput", ex, "")
        Finally
            ' Close errors are swallowed so they cannot replace an exception that is already being
            ' handled.
            Try
                If stWrWriter IsNot Nothing Then stWrWriter.Close()
                If fsWrFile IsNot Nothing Then fsWrFile.Close()
            Catch
            End Try
        End Try

        ' Only a dialog-chosen file is opened, by passing its path to Process.Start; a failure to
        ' start shows a message instead of throwing.
        If fnResult And strDir.Length = 0 Then
            Try

                System.Diagnostics.Process.Start(FileName)

            Catch ex As Exception
                MsgBox("엑셀 프로그램을 실행할 수 없습니다.", MsgBoxStyle.Exclamation)

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Builds one CSV line for a ListView item, using the same strExcept and width filters as the
    ''' header so column positions match. Non-empty fields are wrapped in double quotes, and an
    ''' empty one is written as a bare pair of quotes.
    ''' </summary>
    Private Shared Function fnReturnExcelRowData(TarLvItem As ListViewItem, TargetList As ListView,
                                                 strExcept As String,
                                                 ZeroWidthExceptTF As Boolean,
                                                 ApostropheTF As Boolean) As String
        Dim strReturn As String = ""
        Dim strWork As String = ""
        Dim strItem As String = ""
        Dim intCount As Integer = 0

        Try
            For intCount = 0 To TargetList.Columns.Count - 1
                If InStr(strExcept, TargetList.Columns.Item(intCount).Text) = 0 Then
                    If ZeroWidthExceptTF = False Or (ZeroWidthExceptTF = True And TargetList.Columns.Item(intCount).Width > 0) Then
                        ' Embedded quotes are doubled for CSV, and each U+3000 character becomes a
                        ' line feed that stays inside the quoted field. SubItems is indexed by
                        ' column position, so an item with fewer subitems than columns throws; the
                        ' error is reported and the line built so far is returned.
                        strItem = TarLvItem.SubItems.Item(intCount).Text.Replace(ChrW(&H3000), vbLf).Replace("""", """""")
                        If strItem.Length > 0 Then
                            strWork = """"
                            ' With ApostropheTF the apostrophe goes inside the quotes, in front of
                            ' the value.
                            If ApostropheTF = True Then
                                strWork &= "'"
                            End If
                            ' A numeric value with a leading zero is wrapped as a text formula.
                            ' "007" becomes the field "=""007""", which a CSV reader turns into
                            ' ="007", so the zeros are kept. Any numeric text starting with 0,
                            ' such as "0.5", is wrapped the same way.
                            If strItem.StartsWith("0") And IsNumeric(strItem) Then
                                strItem = "=""""" & strItem & """"""
                            End If
                            strWork &= strItem & """"
                            strReturn &= strWork & ","
                        Else
                            strReturn &= """"","
                        End If

                    End If
                End If
            Next
            ' Every kept field ends with a quote, so this removes only the final separator.
            strReturn = strReturn.TrimEnd(","c)
        Catch ex As Exception
            RcReport.fnErrorReportMyself("RcReport:fnReturnExcelRowData", ex, "")
        End Try

        Return strReturn

    End Function

    ''' <summary>
    ''' Excel 파일을 생성합니다.
    ''' </summary>
    ''' <param name="TargetList"></param>
    ''' <param name="strFileName">저장할 파일명</param>
    ''' <param name="blnExitsDelTF">파일이 존재할 경우 삭제후 재생성 여부</param>
    ''' <param name="blnOldVerExcelTF">엑셀파일의 버전</param>
    ''' <returns></returns>
    Public Shared Function fnExcelOutputNonCSV(ByVal TargetList As ListView, ByVal strFileName As String, Optional ByVal blnExitsDelTF As Boolean = True,
                                               Optional ByRef blnOldVerExcelTF As Boolean = True, Optional blnRunExcelTF As Boolean = True) As Boolean

        ' This stays True unless the dialog is cancelled or an existing file may not be deleted.
        ' A CREATE error is ignored below; other errors while writing make it False.
        Dim blnResult As Boolean = True

        Dim strFileNameOrgin As String = strFileName

        Dim SaveFileDialog1 As New SaveFileDialog

        ' Only spaces, slashes, backslashes and colons are handled here, and each becomes an
        ' underscore rather than the dash the CSV export uses.
        strFileName = strFileName.Replace(" ", "").Replace("/", "_").Replace("\", "_").Replace(":", "_")

        ' blnOldVerExcelTF picks both the suggested extension and, below, the Jet or ACE
        ' connection string; the extension of the path the user actually chooses is not checked
        ' against it.
        If strFileName.Length = 0 Then
            If blnOldVerExcelTF Then
                SaveFileDialog1.FileName = Now.ToString("yyyyMMdd") & ".xls"
            Else
                SaveFileDialog1.FileName = Now.ToString("yyyyMMdd") & ".xlsx"
            End If
        Else
            If blnOldVerExcelTF Then
                SaveFileDialog1.FileName = strFileName & "_" & Now.ToString("yyyyMMdd") & ".xls"
            Else
                SaveFileDialog1.FileName = strFileName & "_" & Now.ToString("yyyyMMdd") & ".xlsx"
            End If

        End If

        SaveFileDialog1.Filter = "Excel file (*.xls,*.xlsx)|*.xls;*.xlsx|All files (*.*)|*.*"


        ' {0} is the file path, {1} the HDR value and {2} the IMEX value; the export fills them
        ' with the chosen path, "YES" and "0".
        Dim cnString2003 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=""{0}"";Extended Properties='Excel 8.0; HDR={1}; IMEX={2}';Mode=ReadWrite|Share Deny None;Persist Security Info=False"
        Dim cnString2007 As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=""{0}"";Extended Properties='Excel 12.0; HDR={1}; IMEX={2}';Mode=ReadWrite|Share Deny None;Persist Security Info=False"

        Dim strStLine As String = strFileName

        Dim cnString As String = ""

        Dim objCn As New OleDb.OleDbConnection
        Dim objCmd As OleDb.OleDbCommand

        ' Cancelling returns False before any file is touched.
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            strFileName = SaveFileDialog1.FileName
        Else
            Return False
        End If

        ' This checks the path chosen in the dialog.
        If IO.File.Exists(strFileName) Then
            ' The delete runs outside the Try, so a file that cannot be deleted raises an
            ' exception to the caller instead of returning False.
            If blnExitsDelTF Then
                IO.File.Delete(strFileName)
            Else
                Return False
            End If
        End If

        Try
            If blnOldVerExcelTF Then
                strStLine = strStLine
                cnString = String.Format(cnString2003, strFileName, "YES", "0")
            Else
                strStLine = strStLine
                cnString = String.Format(cnString2007, strFileName, "YES", "0")
            End If

            ' Any failure from here on is caught and makes the result False, and the Finally block
            ' still closes the connection and may open the file.
            objCn = New OleDb.OleDbConnection(cnString)

            objCn.Open()

            ' 1) Creation of the Excel sheet with the column headers
            ' 첫행의 List헤더명을 추출
            '
            Dim sbColText As New System.Text.StringBuilder
            Dim sbColTextNoType As New System.Text.StringBuilder
            ' Only columns wider than zero become sheet columns, each declared as text with single
            ' quotes doubled.
            For lngCol As Integer = 0 To TargetList.Columns.Count - 1
                If TargetList.Columns.Item(lngCol).Width > 0 Then
                    If sbColText.Length > 0 Then
                        sbColText.Append(",")
                        sbColTextNoType.Append(",")
                    End If
                    ' Duplicates are found by substring search in the list built so far. Three
                    ' columns named "Name" give [Name], [Name1] and [Name2], a fourth gives
                    ' [Name2] again, and "Id" after "UserId" already counts as a duplicate and
                    ' becomes [Id1].
                    If InStr(sbColText.ToString, TargetList.Columns.Item(lngCol).Text) = 0 Then
                        sbColText.Append("[" & TargetList.Columns.Item(lngCol).Text.Replace("'", "''") & "] text")
                        sbColTextNoType.Append("[" & TargetList.Columns.Item(lngCol).Text.Replace("'", "''") & "]")
                    Else
                        If InStr(sbColText.ToString, TargetList.Columns.Item(lngCol).Text & "1") = 0 Then
                            sbColText.Append("[" & TargetList.Columns.Item(lngCol).Text.Replace("'", "''") & "1] text")
                            sbColTextNoType.Append("[" & TargetList.Columns.Item(lngCol).Text.Replace("'", "''") & "1]")
                        Else
                            sbColText.Append("[" & TargetList.Columns.Item(lngCol).Text.Replace("'", "''") & "2] text")
                            sbColTextNoType.Append("[" & TargetList.Columns.Item(lngCol).Text.Replace("'", "''") & "2]")
                        End If
                    End If
                End If
            Next

            'Create the CREATE SQL query used to create the Excel sheet
            Try
                ' A CREATE failure is swallowed, so the inserts below still target [sheet1].
                objCmd = New OleDb.OleDbCommand("CREATE TABLE sheet1(" & sbColText.ToString & ")", objCn)
                objCmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try

            Dim sbInsert As New System.Text.StringBuilder
            ' Insert the data again into the sheet, in case of a new worksheet created over an older one

            For Each itemOne As ListViewItem In TargetList.Items
                ' A fresh command for each item keeps each row's parameters separate.
                sbInsert = New System.Text.StringBuilder
                objCmd = New OleDb.OleDbCommand()
                objCmd.Connection = objCn
                For lngCol As Integer = 0 To TargetList.Columns.Count - 1
                    If TargetList.Columns.Item(lngCol).Width > 0 Then
                        If sbInsert.Length > 0 Then
                            sbInsert.Append(",")
                        End If
                        ' OLE DB binds "?" placeholders by position, so the parameter names are
                        ' only labels. The values line up with sbColTextNoType because both loops
                        ' visit the same wider-than-zero columns in the same order.
                        sbInsert.Append("?")
                        objCmd.Parameters.AddWithValue("p" & lngCol.ToString, itemOne.SubItems(lngCol).Text)
                    End If
                Next

                objCmd.CommandText = "INSERT INTO [sheet1](" & sbColTextNoType.ToString & ") VALUES (" & sbInsert.ToString & ")"
                ' The first failing insert leaves the loop through the Catch, so later items are
                ' not written.
                objCmd.ExecuteNonQuery()
            Next
        Catch ex As Exception
            blnResult = False
        Finally
            If objCn IsNot Nothing Then
                objCn.Close()
            End If
            ' The file is opened whenever it exists and blnRunExcelTF is set, even when the export
            ' stopped part way; errors while starting it are ignored.
            If blnRunExcelTF Then
                Try
                    If IO.File.Exists(strFileName) Then
                        Dim fsStart As System.Diagnostics.Process
                        fsStart = System.Diagnostics.Process.Start(strFileName)
                    End If
                Catch ex As Exception
                End Try
            End If

        End Try

        Return blnResult

    End Function

    ''' <summary>
    ''' Writes straight to FileName without a dialog or name cleanup, overwrites any existing file,
    ''' defaults to code page 949 unlike the ListView version, and opens the file afterwards.
    ''' Returns True only when the whole file was written.
    ''' </summary>
    Public Shared Function fnExcelOutput(TargetList As System.Data.DataTable,
                                         FileName As String,
                                         Optional intCodePage As Integer = 949) As Boolean
        Dim fnResult As Boolean = False

        ' An empty table shows a message and returns False without creating a file.
        If TargetList.Rows.Count = 0 Then
            MsgBox("엑셀로 변환할 데이터가 없습니다.", MsgBoxStyle.Exclamation)
            Return False
        End If

        Try

            Dim fsWrFile As FileStream = New FileStream(FileName, FileMode.Create)
            Dim stWrWriter As StreamWriter

            If intCodePage = 0 Or intCodePage = 949 Then
                stWrWriter = New StreamWriter(fsWrFile, RcExcel.encEucKr)
            Else
                stWrWriter = New StreamWriter(fsWrFile, RcExcel.encUtf8)
            End If


            Dim strRecord As String = "", strFields As String = ""

            'CSV 파일은 첫번째 줄에 필드의 명칭이 출력된다.

            Dim i As Integer = 0

            ' Every column is included, and column names are written unquoted.
            For i = 0 To TargetList.Columns.Count - 1
                strRecord = strRecord & TargetList.Columns.Item(i).ColumnName & ","
            Next
            strRecord = strRecord.TrimEnd(","c)

            stWrWriter.WriteLine(strRecord)
            strRecord = ""

            ' Rows go through the DataRow overload of fnReturnExcelRowData, which applies the same
            ' quoting and leading-zero rules.
            For Each itemOne As DataRow In TargetList.Rows
                stWrWriter.WriteLine(fnReturnExcelRowData(itemOne, TargetList))
            Next

            stWrWriter.Close()
            fsWrFile.Close()
            fnResult = True
        Catch ex As IOException
            MsgBox("'" & FileName &
                     "' 파일은" & vbCrLf &
                     "다른 프로세스에서 사용 중이므로 프로세스에서 액세스할 수 없습니다.", MsgBoxStyle.Exclamation)

        Catch ex As Exception
            RcReport.fnErrorReportMyself("RcReport:fnExcelOutput", ex, "")
        End Try

        If fnResult Then
            Try

                ' A failure to open the file shows a message but does not change the True result.
                System.Diagnostics.Process.Start(FileName)

            Catch ex As Exception
                MsgBox("엑셀 프로그램을 실행할 수 없습니다.", MsgBoxStyle.Exclamation)

            End Try

        End If

        Return fnResult

    End Function

    ''' <summary>
    ''' Converts every column of the row with ToString, so a DBNull value becomes an empty quoted
    ''' field; there is no column exclusion or apostrophe option here.
    ''' </summary>
    Private Shared Function fnReturnExcelRowData(drItem As DataRow, TargetList As DataTable) As String
        Dim strReturn As String = ""
        Dim strWork As String = ""
        Dim strItem As String = ""
        Dim intCount As Integer = 0

        Try
            For intCount = 0 To TargetList.Columns.Count - 1
                strItem = drItem.Item(intCount).ToString.Replace(ChrW(&H3000), vbLf).Replace("""", """""")
                If strItem.Length > 0 Then
                    strWork = """"
                    ' Same leading-zero wrapping as the ListView builder: "0123" is written as
                    ' "=""0123""".
                    If strItem.StartsWith("0") And IsNumeric(strItem) Then
                        strItem = "=""""" & strItem & """"""
                    End If
                    strWork &= strItem & """"
                    strReturn &= strWork & ","
                Else
                    strReturn &= """"","
                End If
            Next
            ' Only the final separator is removed, since every field ends with a quote.
            strReturn = strReturn.TrimEnd(","c)
        Catch ex As Exception
            RcReport.fnErrorReportMyself("RcReport:fnReturnExcelRowData", ex, "")
        End Try

        Return strReturn

    End Function

    ''' <summary>
    ''' 엑셀 파일의 내용을 데이터 셋으로 만들어 반환한다.(OleDB사용)
    ''' </summary>
    ''' <param name="strFileName">A fully qualified name to file</param>
    ''' <param name="blnUseHeaderTF">First row is column name</param>
    Public Shared Function fnGetExcelDataSet(ByVal strFileName As String, ByVal blnUseHeaderTF As Boolean) As DataSet

        ' Holds one DataTable per sheet. It is returned empty when the file type is unknown, and
        ' partly filled when reading fails midway.
        Dim DataSetOut As DataSet
        Dim cnString2003 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=""{0}"";Extended Properties='Excel 8.0; HDR={1}; IMEX={2}';Mode=ReadWrite|Share Deny None;Persist Security Info=False"
        Dim cnString2007 As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=""{0}"";Extended Properties='Excel 12.0; HDR={1}; IMEX={2}';Mode=ReadWrite|Share Deny None;Persist Security Info=False"
        Dim strHDR As New List(Of String)
        ' Index 0 is the HDR value when there is no header row, and index 1 when there is one.
        strHDR.AddRange({"NO", "YES"})

        Dim fnResult As String = ""
        Dim cnString As String = ""

        DataSetOut = New DataSet

        ' The copy name keeps only the extension and has no directory, so it lands in the current
        ' working directory: "book.xlsx" is copied to "tempExcel.xlsx", overwriting any earlier
        ' copy.
        Dim tmpFielName As String = "tempExcel" & System.IO.Path.GetExtension(strFileName)

        fnResult = ""
        If blnUseHeaderTF = True Then
            fnResult = strHDR(1)
        Else
            fnResult = strHDR(0)
        End If

        Try
            ' A failed copy is ignored, and the original file is read instead.
            IO.File.Copy(strFileName, tmpFielName, True)
            strFileName = tmpFielName
        Catch ex As Exception

        Finally
        End Try

        ' For -2, or -1 other than a .csv, no reader is made and an empty DataSet is returned.
        Dim intFileType As Integer = fnExcelFileType(strFileName)
        Dim blnCsvTF As Boolean = (intFileType = -1 AndAlso IO.Path.GetExtension(strFileName).ToLower = ".csv")
        Select Case intFileType
            Case -2
                ' A -2 result means fnExcelFileType could not open or read the file.
                MsgBox(strFileName & "의 형식검사중 오류가 발생하였습니다.", MsgBoxStyle.Exclamation)

            Case -1
                ' A CSV has neither signature, so it also gets -1; the message is shown only for
                ' other files.
                If Not blnCsvTF Then MsgBox(strFileName & "은 엑셀 파일형식이 아닙니다.", MsgBoxStyle.Exclamation)

            Case 0 ' xls
                cnString = String.Format(cnString2003, strFileName, fnResult, "1")

            Case 1 ' xlsx
                cnString = String.Format(cnString2007, strFileName, fnResult, "1")

        End Select

        ' Mono has no Jet/ACE OLE DB provider (New OleDbConnection throws and its finalizer ends the
        ' process), so ExcelDataReader reads the workbook instead, one DataTable per sheet named after
        ' it, every cell as text as IMEX=1 gives, the first row naming the columns when HDR=YES (F1,
        ' F2, ... otherwise). A .csv is read the way fnExcelOutput writes it: quoted fields, UTF-8
        ' with its byte order mark or else code page 949.
        Try
            ' Opened read-only, and the Using blocks release both the reader and the stream even
            ' when a row throws.
            Using fsRead As New FileStream(strFileName, FileMode.Open, FileAccess.Read)
                Dim rdrExcel As ExcelDataReader.IExcelDataReader = Nothing
                Select Case intFileType
                    Case 0 : rdrExcel = ExcelDataReader.ExcelReaderFactory.CreateBinaryReader(fsRead)
                    Case 1 : rdrExcel = ExcelDataReader.ExcelReaderFactory.CreateOpenXmlReader(fsRead)
                    Case -1
                        ' The CSV reader is made only when blnCsvTF holds, so a -1 file that is
                        ' not CSV leaves rdrExcel Nothing and nothing is read.
                        If blnCsvTF Then rdrExcel = ExcelDataReader.ExcelReaderFactory.CreateCsvReader(fsRead, New ExcelDataReader.ExcelReaderConfiguration With {.FallbackEncoding = encEucKr})
                End Select
                If rdrExcel IsNot Nothing Then
                    Using rdrExcel
                        Do
                            ' Each table is named after its sheet, and a sheet with no rows still
                            ' adds a table with no columns.
                            Dim dtSheet As New DataTable(rdrExcel.Name)
                            Dim blnFirstRowTF As Boolean = True
                            While rdrExcel.Read()
                                If blnFirstRowTF Then
                                    ' Columns come from the first row's field count. With a
                                    ' header, names are the trimmed cell texts, and empty or
                                    ' repeated names become F plus the position, so headers "Id",
                                    ' "", "Id" give Id, F2, F3.
                                    For i As Integer = 0 To rdrExcel.FieldCount - 1
                                        Dim strColumn As String = If(blnUseHeaderTF, Convert.ToString(rdrExcel.GetValue(i)).Trim, "")
                                        If strColumn.Length = 0 OrElse dtSheet.Columns.Contains(strColumn) Then strColumn = "F" & (i + 1)
                                        dtSheet.Columns.Add(strColumn, GetType(String))
                                    Next
                                    blnFirstRowTF = False
                                    ' With a header the first row is consumed; without one, the
                                    ' same row falls through and is also stored as data.
                                    If blnUseHeaderTF Then Continue While
                                End If
                                Dim drSheet As DataRow = dtSheet.NewRow
                                ' Rows wider than the first row lose their extra cells, and
                                ' shorter rows leave the remaining columns DBNull.
                                For i As Integer = 0 To Math.Min(rdrExcel.FieldCount, dtSheet.Columns.Count) - 1
                                    Dim strCell As String = Convert.ToString(rdrExcel.GetValue(i))
                                    ' The export keeps a leading zero as the text formula ="007".
                                    If blnCsvTF AndAlso strCell.StartsWith("=""") AndAlso strCell.EndsWith("""") Then strCell = strCell.Substring(2, strCell.Length - 3)
                                    ' Empty cells stay DBNull rather than becoming empty strings.
                                    If strCell.Length > 0 Then drSheet(i) = strCell
                                Next
                                dtSheet.Rows.Add(drSheet)
                            End While
                            DataSetOut.Tables.Add(dtSheet)
                        Loop While rdrExcel.NextResult()
                    End Using
                End If
            End Using
        Catch ex As Exception

            ' Tables added before the failure stay in the returned DataSet.
            RcReport.fnErrorReportMyself("RcReport:fnGetExcelDataSet", ex, "")
        End Try

        Return DataSetOut

    End Function

    ''' <summary>
    '''  Xls, Xlsx 파일 판단
    ''' </summary>
    ''' <param name="XlsFile">파일 경로</param>
    ''' <returns>0 = xls, 1 = xlsx, -1 = 엑셀 파일 아님, -2 = 오류</returns>
    ''' 
    Private Shared Function fnExcelFileType(XlsFile As String) As Integer
        ' Each row is a five-byte signature, and the index of the matching row is the return
        ' value.
        Dim arrExcelType(,) As Byte = New Byte(,) {
            {&HD0, &HCF, &H11, &HE0, &HA1}, ' xls
            {&H50, &H4B, &H3, &H4, &H14} ' xlsx
        }

        Dim enReturn As Integer = -1
        Dim ffMyFile As New IO.FileInfo(XlsFile)

        ' The file is opened read-only inside the Try, so an open failure returns -2.
        Dim stMyRead As IO.FileStream = Nothing

        Try
            stMyRead = ffMyFile.Open(IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
            ' Six bytes are allocated, but only the first five are read and compared. A file
            ' shorter than five bytes leaves zeros in the rest, and no signature byte is zero.
            Dim arrFileTop(5) As Byte
            Dim intOuter As Integer = 0
            Dim intInner As Integer = 0

            stMyRead.Read(arrFileTop, 0, 5)

            ' Check XLS
            For intOuter = 0 To 1
                For intInner = 0 To 4
                    If arrFileTop(intInner) <> arrExcelType(intOuter, intInner) Then
                        Exit For
                    Else
                        ' Getting through the fifth byte without a mismatch records the row index.
                        If intInner = 4 Then
                            enReturn = intOuter
                        End If
                        If enReturn >= 0 Then
                            Exit For
                        End If
                    End If
                Next
            Next

        Catch ex As Exception
            RcReport.fnErrorReportMyself("RcReport:fnExcelFileType", ex, "")

            ' Any open or read error is reported and becomes -2; the stream is closed in the
            ' Finally block either way.
            enReturn = -2
        Finally
            If stMyRead IsNot Nothing Then stMyRead.Close()
        End Try

        Return enReturn

    End Function

End Class

''' <summary>
''' Google Firebase의 FCM(Firebase Clound Messaging) send Class
''' </summary>
Public Class rcFcm

    ''' <summary>
    ''' API의 URI
    ''' </summary>
    Private fcmPath As String = "https://fcm.googleapis.com/fcm/send"
    ''' <summary>
    ''' Both values are set only by the constructor and are checked in Send before any request is
    ''' made.
    ''' </summary>
    Private strApiKey As String = ""
    Private strSenderID As String = ""

    ''' <summary>
    ''' Nothing is checked here; empty values are rejected only when a message is sent, and a
    ''' Nothing value fails on the Length checks in Send.
    ''' </summary>
    Public Sub New(ApiKey As String, SenderId As String)
        strApiKey = ApiKey
        strSenderID = SenderId
    End Sub

    ''' <summary>
    ''' Firebase Notification
    ''' </summary>
    ''' <param name="deviceID">token</param>
    ''' <param name="title">Caption</param>
    ''' <param name="bodyMsg">Value</param>
    ''' <returns></returns>
    Public Function SendNotify(deviceID As String,
                         title As String, bodyMsg As String,
                         Optional data As Dictionary(Of String, String) = Nothing) As String

        ' Wraps the single token in a one-element list so both overloads share Send with notify
        ' True.
        Dim deviceIDList As New List(Of String)

        deviceIDList.Add(deviceID)

        Return Send(deviceIDList, True, title, bodyMsg, data)

    End Function

    ''' <summary>
    ''' Firebase Notification
    ''' </summary>
    ''' <param name="deviceIDList">token list</param>
    ''' <param name="title">Caption</param>
    ''' <param name="bodyMsg">Value</param>
    ''' <returns></returns>
    Public Function SendNotify(deviceIDList As List(Of String),
                         title As String, bodyMsg As String,
                         Optional data As Dictionary(Of String, String) = Nothing) As String
        ' Sends the list as given; notify True builds a notification payload.
        Return Send(deviceIDList, True, title, bodyMsg, data)
    End Function

    ''' <summary>
    ''' Firebase Data
    ''' </summary>
    ''' <param name="deviceID">token</param>
    ''' <param name="title">Caption</param>
    ''' <param name="bodyMsg">Value</param>
    ''' <returns></returns>
    Public Function SendData(deviceID As String,
                         title As String, bodyMsg As String,
                         Optional data As Dictionary(Of String, String) = Nothing) As String

        ' Single-token form of the data message, sent with notify False.
        Dim deviceIDList As New List(Of String)

        deviceIDList.Add(deviceID)

        Return Send(deviceIDList, False, title, bodyMsg, data)

    End Function

    ''' <summary>
    ''' Firebase Data
    ''' </summary>
    ''' <param name="deviceIDList">token list</param>
    ''' <param name="title">Caption</param>
    ''' <param name="bodyMsg">Value</param>
    ''' <returns></returns>
    Public Function SendData(deviceIDList As List(Of String),
                         title As String, bodyMsg As String,
                         Optional data As Dictionary(Of String, String) = Nothing) As String
        ' notify False puts title and body into the data dictionary instead of a notification
        ' block.
        Return Send(deviceIDList, False, title, bodyMsg, data)
    End Function

    ''' <summary>
    ''' Send
    ''' </summary>
    ''' <param name="deviceIDList"></param>
    ''' <param name="notify"></param>
    ''' <param name="title"></param>
    ''' <param name="bodyMsg"></param>
    ''' <param name="data"></param>
    ''' <returns></returns>
    Private Function Send(deviceIDList As List(Of String), notify As Boolean,
                         title As String, bodyMsg As String,
                         Optional data As Dictionary(Of String, String) = Nothing) As String

        ' Stays empty on success; any error caught below replaces it with the exception message,
        ' so callers test for an empty string.
        Dim result As String = ""

        ' These checks sit outside the Try, so a missing key or sender ID reaches the caller as an
        ' exception rather than as a returned message.
        If strApiKey.Length = 0 Then
            Throw New Exception("ApiKey가 없습니다.")
        End If

        If strSenderID.Length = 0 Then
            Throw New Exception("SenderID가 없습니다.")
        End If

        Try

            ' Request 
            Dim requestCurFcm As HttpWebRequest

            requestCurFcm = DirectCast(WebRequest.Create(fcmPath), HttpWebRequest)

            ' Setting
            With requestCurFcm
                .Method = "POST"
                .ContentType = "application/json"
                ' Uses the "name: value" form of Headers.Add; the key goes in Authorization and
                ' the sender ID in a Sender header.
                .Headers.Add(String.Format("Authorization: key={0}", strApiKey))
                .Headers.Add(String.Format("Sender: id={0}", strSenderID))
            End With

            ' Request Data
            Using strmWriter As StreamWriter = New StreamWriter(requestCurFcm.GetRequestStream())

                Dim json As String = ""

                If notify Then

                    ' The notification block is filled through notifyCfg.notification, any extra
                    ' data is attached unchanged, and the object is serialized with Json.NET.
                    Dim notifyCfg As New WebRequestFcmNotify

                    With notifyCfg
                        .registration_ids = deviceIDList

                        .notification.title = title
                        .notification.body = bodyMsg
                        .notification.content_available = True
                        .notification.sound = "default"
                        .notification.priority = "high"
                        .notification.timestamp = Now.ToString("yyyy-MM-dd HH:mm:ss")

                        .data = data

                        .ttl = 3600
                    End With

                    json = Newtonsoft.Json.JsonConvert.SerializeObject(notifyCfg)
                Else

                    Dim dataCfg As New WebRequestFcmData

                    If data Is Nothing Then
                        data = New Dictionary(Of String, String)
                    End If

                    ' The keys are added to the dictionary the caller passed, so it still holds
                    ' them afterwards. If it already has a title or body key, Add throws and that
                    ' message is returned.
                    data.Add("title", title)
                    data.Add("body", bodyMsg)

                    With dataCfg
                        .registration_ids = deviceIDList
                        .data = data

                        .ttl = 3600
                    End With

                    json = Newtonsoft.Json.JsonConvert.SerializeObject(dataCfg)
                End If

                ' The body must be fully written and the stream closed before GetResponse is
                ' called; the Using block's own dispose afterwards is harmless.
                With strmWriter
                    .Write(json)
                    .Flush()
                    .Close()
                End With

            End Using

            ' Response
            Dim wResp As HttpWebResponse = DirectCast(requestCurFcm.GetResponse(), HttpWebResponse)

            ' Read
            Using stmReader = New StreamReader(wResp.GetResponseStream())
                ' The response body is read but not returned; only an error changes the result.
                Dim output As String = stmReader.ReadToEnd()
            End Using
        Catch ex As Exception
            result = ex.Message
        End Try

        Return result

    End Function

End Class
