Imports RiverControl

''' <summary>
''' 엑셀 회원 등록: reads the workbook through RcExcel.fnGetExcelDataSet (first sheet, first row as
''' headers), shows the rows, and registers each named row through frmMemberAddFit's member insert.
''' </summary>
Public Class frmMemberAddByExcel

    ''' <summary>
    ''' The path given by the caller. When it is empty, the form waits for btnFileSelect instead of
    ''' loading on open.
    ''' </summary>
    Private strFileName As String = ""
    ''' <summary>
    ''' The sheet now on screen. btnOk_Click and fnImportRows read it, and it stays Nothing until a
    ''' workbook has been read.
    ''' </summary>
    Private dtExcel As DataTable = Nothing

    Public Sub New(FileName As String)
        InitializeComponent()
        strFileName = FileName
    End Sub

    Private Sub frmMemberAddByExcel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If strFileName.Length > 0 Then Call sbLoadExcel(strFileName)
    End Sub

    Private Sub btnFileSelect_Click(sender As Object, e As EventArgs) Handles btnFileSelect.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then Call sbLoadExcel(OpenFileDialog1.FileName)
    End Sub

    Private Sub sbLoadExcel(FileName As String)
        Try
            Me.Cursor = Cursors.WaitCursor
            txtFileName.Text = FileName
            ' Only the first table of the returned DataSet is used; any other sheets are ignored.
            Dim ds As DataSet = RcExcel.fnGetExcelDataSet(FileName, True)
            ' Exit Sub inside Try still runs the Finally, so the cursor is restored.
            If ds.Tables.Count = 0 Then
                FUNC_MSGBOX.ShowMsg("엑셀 파일을 읽을 수 없습니다.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Call sbShowTable(ds.Tables(0))
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>Shows the sheet's rows in lvExcel, one column per sheet column.</summary>
    Friend Sub sbShowTable(dt As DataTable)
        ' The table is stored before it is displayed, so a later import works on exactly the rows
        ' that are shown.
        dtExcel = dt
        lvExcel.BeginUpdate()
        lvExcel.Items.Clear()
        ' Columns are rebuilt from the sheet's own headers, so loading a second file with a
        ' different layout replaces the old one. Each column is 100 pixels wide.
        lvExcel.Columns.Clear()
        For Each col As DataColumn In dt.Columns
            lvExcel.Columns.Add(col.ColumnName, 100)
        Next
        For Each dr As DataRow In dt.Rows
            ' The first sheet column becomes the item text, and the later columns follow as
            ' subitems in sheet order.
            Dim lvi As ListViewItem = lvExcel.Items.Add(dr(0).ToString)
            For i As Integer = 1 To dt.Columns.Count - 1
                lvi.SubItems.Add(dr(i).ToString)
            Next
        Next
        lvExcel.EndUpdate()
        ' The count includes rows with an empty 이름, which the import later skips.
        lblCount.Text = dt.Rows.Count & "건"
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If dtExcel Is Nothing OrElse dtExcel.Rows.Count = 0 Then
            FUNC_MSGBOX.ShowMsg("등록할 엑셀 파일을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The question counts every row, so it can name more members than are actually registered.
        If FUNC_MSGBOX.ShowMsg(dtExcel.Rows.Count & "건의 회원을 등록하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> DialogResult.Yes Then Exit Sub

        ' The controls are disabled during the row loop so the import cannot be started twice.
        ' fnImportRows catches its own errors, so the re-enable line is always reached.
        pnlMain.Enabled = False : btnOk.Enabled = False : btnCancel.Enabled = False
        Dim intCount As Integer = fnImportRows()
        pnlMain.Enabled = True : btnOk.Enabled = True : btnCancel.Enabled = True

        ' The work log entry is written even when 0 members were registered.
        FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_INSERT, "엑셀 회원 등록(" & intCount & "명)", 0)
        FUNC_MSGBOX.ShowMsg(intCount & "명의 회원이 등록되었습니다.", MsgBoxStyle.Information)
        ' The dialog closes with OK only if at least one member was added; otherwise it stays
        ' open.
        If intCount > 0 Then Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' Registers every row that has a name; returns how many inserts succeeded. A row that fails
    ''' (duplicate member number, server error) is skipped and the rest go on.
    ''' </summary>
    Friend Function fnImportRows() As Integer
        Dim intCount As Integer = 0
        Try
            Me.Cursor = Cursors.WaitCursor
            For Each dr As DataRow In dtExcel.Rows
                ' A row is skipped when it has no 이름 column or its 이름 is blank.
                If fnCell(dr, "이름").Trim.Length = 0 Then Continue For
                ' A new frmMemberAddFit is made for each row and never shown, only to reuse its
                ' fnSaveMember; Using disposes it. Its Load never runs, so the gender combo is
                ' filled here before SelectedIndex is set.
                Using f As New frmMemberAddFit("")
                    FUNC_COMBO.fnSetAutoComboGender(f.cboGender, "성별")
                    f.txtMemberNo.Text = fnCell(dr, "회원번호")
                    f.txtMemberName.Text = fnCell(dr, "이름")
                    f.txtMobile.Text = fnCell(dr, "휴대폰")
                    f.txtNickName.Text = fnCell(dr, "별명")
                    ' "남" selects index 1 and "여" selects index 2. Any other value leaves the
                    ' combo at its default.
                    If fnCell(dr, "성별") = "남" Then f.cboGender.SelectedIndex = 1
                    If fnCell(dr, "성별") = "여" Then f.cboGender.SelectedIndex = 2
                    f.txtTelNum.Text = fnCell(dr, "전화")
                    f.txtEmail.Text = fnCell(dr, "이메일")
                    f.txtMemberAddr.Text = fnCell(dr, "주소")
                    ' The birthday is sent only when the cell parses as a date. Otherwise the
                    ' picker stays unchecked and fnSaveMember sends 0 for year, month and day.
                    f.dtpBirthday.Checked = IsDate(fnCell(dr, "생일"))
                    If f.dtpBirthday.Checked Then f.dtpBirthday.Value = CDate(fnCell(dr, "생일"))
                    f.txtEtcMemo.Text = fnCell(dr, "메모")
                    ' Only a positive result counts. A result of -1 (number in use), -2 (limit
                    ' reached) or 0 skips the row, and the loop goes on.
                    If f.fnSaveMember() > 0 Then intCount += 1
                End Using
            Next
        Catch ex As Exception
            ' An exception that escapes the loop ends the import. Members registered before it
            ' stay registered and are included in the returned count.
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
        Return intCount
    End Function

    Private Function fnCell(dr As DataRow, strColumn As String) As String
        ' A missing column or a DBNull cell gives "", so a sheet may leave out any column except
        ' 이름.
        If Not dr.Table.Columns.Contains(strColumn) OrElse IsDBNull(dr(strColumn)) Then Return ""
        Return dr(strColumn).ToString.Trim
    End Function
End Class
