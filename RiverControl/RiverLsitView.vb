''' <summary>
''' Extends the WinForms ListView into a details-mode grid. It writes item and checked counts to
''' three status-strip labels and to the context menu, sorts through ListViewSort when a header is
''' clicked, and can show the UcNoResult1 overlay when the list is empty. BeginUpdate and EndUpdate
''' are redeclared so that BeginUpdateTF silences check and selection handling during bulk changes;
''' EndUpdate then re-sorts, updates the overlay, rebuilds filter data and refreshes the counts.
''' Column widths and display order are stored per form name and control name in an XML file, read
''' when the handle is created and written by fnSaveListViewColumnSize. In filter mode, header
''' clicks open a filter form over dtColumnData, and fnSetFilter moves rows between this list and
''' the hidden list lvHideList.
''' </summary>
Public Class RiverLsitView : Inherits System.Windows.Forms.ListView

    ''' <summary>
    ''' The last header click seen while auto-sort was on and filtering was off. EndUpdate replays
    ''' it to restore that sort after a reload. It stays Nothing until such a click happens.
    ''' </summary>
    Dim SelColumnEvent As ColumnClickEventArgs
    Dim AutoSortTF As Boolean = True
    Dim AutoNoResultTF As Boolean = False
    Dim AutoSortEndUpdateTF As Boolean = True
    ''' <summary>
    ''' Cleared while InitListViewColumnSize applies saved widths. Otherwise each width change would
    ''' run fnCalculateColumnSize and overwrite the cached display index before the restore loop
    ''' reads it.
    ''' </summary>
    Dim AutoColumnActionTF As Boolean = True
    ''' <summary>
    ''' Enables Ctrl+C copying in the KeyUp handler.
    ''' </summary>
    Property fnSetCopyTF As Boolean = True
    ''' <summary>
    ''' Enables removing items with the Delete key in the KeyUp handler.
    ''' </summary>
    Property fnSetDelTF As Boolean = True
    ''' <summary>
    ''' Index of the first selected item, updated in OnSelectedIndexChanged. It is also 0 when
    ''' nothing is selected, so 0 alone does not show whether a row is selected.
    ''' </summary>
    Public SelectedIndex As Integer = 0
    Dim CheckedCount As Integer = 0
    ''' <summary>
    ''' Set by fnSortByColumnIndex, and reset to -1 by both BeginUpdate and EndUpdate.
    ''' </summary>
    Dim intSortColumnIndex As Integer = -1

    ''' <summary>
    ''' The default labels sit on no strip until a caller replaces them through the
    ''' vcSetToolStripLavel_* properties. Label 1 shows work status, label 2 the total count and
    ''' label 3 the checked count.
    ''' </summary>
    Dim ToolLabel1 As New ToolStripStatusLabel("")
    Dim ToolLabel2 As New ToolStripStatusLabel("")
    Dim ToolLabel3 As New ToolStripStatusLabel("")

    ''' <summary>
    ''' True between BeginUpdate and EndUpdate. It is a single flag, not a counter, so the first
    ''' EndUpdate clears it even after two BeginUpdate calls.
    ''' </summary>
    Dim BeginUpdateTF As Boolean = False
    ''' <summary>
    ''' Holds the ListViewSize table (FormName, ListName, Width), which is read from and written
    ''' back to strXmlFileName.
    ''' </summary>
    Dim dsFormSize As New DataSet("csid")
    Dim strXmlFileName As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Zalsanix\" & My.Application.Info.AssemblyName & "\Xml\ListSize.xml"
    Dim blnListSizeSaveTF As Boolean = True
    Dim MaxColumnWidth As Integer = 0
    ''' <summary>
    ''' Column layout cache keyed by the column index as a string. Each RcCode value is read and
    ''' written with (0) as the width and (1) as the display index.
    ''' </summary>
    Dim htColumnWidth As New Hashtable
    Dim blnChangeDisplayIndex As Boolean = False

    ''' <summary>
    ''' Raised by RefreshListData, even while an update is in progress, and again after each bulk
    ''' check change.
    ''' </summary>
    Public Event CheckedCountChange(ByVal CheckedCount As Integer)
    Public Event evPopMenuOpen(sender As Object, e As System.EventArgs)
    Public Event evLoadMoreList()
    Public Event evFliterComplite(ByVal sender As Object, ByVal e As System.EventArgs)
    Private blnFilterUseTF As Boolean = False
    ''' <summary>
    ''' Receives the rows that the filter hides. ListViewItem objects are moved between the two
    ''' lists, so a row is never in both at once.
    ''' </summary>
    Dim lvHideList As RiverLsitView
    ''' <summary>
    ''' One row per distinct pair of column index and cell text, with a ViewTF visibility flag and
    ''' an occurrence Count.
    ''' </summary>
    Dim dtColumnData As DataTable

    Sub New()
        ' 이 호출은 Windows 폼 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        View = View.Details
        HoverSelection = False
        HideSelection = False
        FullRowSelect = True
        GridLines = True
        AutoSort = True
        AllowColumnReorder = True
        SmallImageList = imgIconNew
        DoubleBuffered = True
        ' Fills the menu text and labels with zero counts before any item is added.
        RefreshListData()

    End Sub
#Disable Warning IDE1006 ' 명명 스타일
    Private Sub RefreshListData()
        ' Raised before the update check, so listeners get the count even while BeginUpdateTF
        ' makes the rest of this method return early.
        RaiseEvent CheckedCountChange(CheckedItems.Count)

        If BeginUpdateTF = True Then Exit Sub

        ' Checkboxes force MultiSelect on and enable the check/uncheck/invert menu items. Without
        ' checkboxes only the total count is shown, and ToolLabel3 keeps its previous text.
        If CheckBoxes = True Then
            MultiSelect = True
            mnuSel.Enabled = True
            mnuUnSel.Enabled = True
            mnuInvert.Enabled = True
            mnuItemCount.Text = "전체: " & RcUserLib.fnFormatComma(Items.Count) & "건, 선택: " & RcUserLib.fnFormatComma(CheckedItems.Count) & "건"
        Else
            mnuSel.Enabled = False
            mnuUnSel.Enabled = False
            mnuInvert.Enabled = False
            mnuItemCount.Text = "전체: " & RcUserLib.fnFormatComma(Items.Count) & "건"
        End If
        ToolLabel2.Text = "전체: " & RcUserLib.fnFormatComma(Items.Count) & "건"
        If CheckBoxes Then ToolLabel3.Text = "선택: " & RcUserLib.fnFormatComma(CheckedItems.Count) & "건"
    End Sub

#Enable Warning IDE1006 ' 명명 스타일
    Property AutoSort As Boolean
        Get
            Return AutoSortTF
        End Get
        Set(value As Boolean)
            AutoSortTF = value
        End Set
    End Property
    ''' <summary>
    ''' When true, EndUpdate shows UcNoResult1 over the list whenever it holds no items.
    ''' </summary>
    Property AutoNoResult As Boolean
        Get
            Return AutoNoResultTF
        End Get
        Set(value As Boolean)
            AutoNoResultTF = value
        End Set
    End Property
 
    ''' <summary>
    ''' When true, EndUpdate re-sorts by the header stored in SelColumnEvent.
    ''' </summary>
    Property AutoSortEndUpdate As Boolean
        Get
            Return AutoSortEndUpdateTF
        End Get
        Set(value As Boolean)
            AutoSortEndUpdateTF = value
        End Set
    End Property

    ''' <summary>
    ''' Checked only in OnHandleCreated, so changing it later does not reload the saved layout.
    ''' </summary>
    Property fnSetColumnSizeSaveTF As Boolean
        Get
            Return blnListSizeSaveTF
        End Get
        Set(value As Boolean)
            blnListSizeSaveTF = value
        End Set
    End Property

    Property vcSetToolStripLavel_1WorkComplete() As ToolStripStatusLabel
        Get
            Return ToolLabel1
        End Get
        Set(ByVal Value As ToolStripStatusLabel)
            ' Nothing is ignored, so the label fields never become null. A label replaced after
            ' text was written does not inherit that text.
            If Not Value Is Nothing Then
                ToolLabel1 = Value
            End If
        End Set
    End Property

    Property vcSetToolStripLavel_2ListItemCount() As ToolStripStatusLabel
        Get
            Return ToolLabel2
        End Get
        Set(ByVal Value As ToolStripStatusLabel)
            If Not Value Is Nothing Then
                ToolLabel2 = Value
            End If
        End Set
    End Property

    Property vcSetToolStripLavel_3ListCheckedCount() As ToolStripStatusLabel
        Get
            Return ToolLabel3
        End Get
        Set(ByVal Value As ToolStripStatusLabel)
            If Not Value Is Nothing Then
                ToolLabel3 = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Only the first entry of SelectedItems is used, even when several rows are selected. Returns
    ''' Nothing when none is selected.
    ''' </summary>
    Public Function fnSelectTag() As Object
        If SelectedItems.Count > 0 Then
            Return SelectedItems(0).Tag
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Reads a value from the selected row's Tag through RcCode. Every miss returns 0: no
    ''' selection, a key that fnCodeExists rejects, or a stored DBNull or Nothing, so callers cannot
    ''' tell a stored 0 from a missing one. An empty key reads element 0 instead of a named entry,
    ''' provided fnCodeExists accepted it.
    ''' </summary>
    Public Function fnSelectKey(Optional key As String = "") As Object
        If SelectedItems.Count > 0 Then
            If RcCode.fnCtype(SelectedItems(0).Tag).fnCodeExists(key) Then
                Dim objTag As Object
                If key.Length > 0 Then
                    objTag = RcCode.fnCtype(SelectedItems(0).Tag)(key)
                Else
                    objTag = RcCode.fnCtype(SelectedItems(0).Tag)(0)
                End If
                If objTag Is DBNull.Value Then
                    objTag = 0
                End If
                If objTag Is Nothing Then
                    objTag = 0
                End If
                Return objTag
            Else
                Return 0
            End If
        Else
            Return 0
        End If
    End Function

    Public Property fnUseFilterTF As Boolean
        Get
            Return blnFilterUseTF
        End Get
        Set(value As Boolean)
            ' Each time this is set to true, a fresh dtColumnData and hidden list are created,
            ' which discards earlier filter state. Setting it to false leaves both objects in
            ' place.
            blnFilterUseTF = value
            If blnFilterUseTF = True Then
                dtColumnData = New DataTable
                With dtColumnData
                    .Columns.Add("ColumnIndex", GetType(Integer))
                    .Columns.Add("FiledText", GetType(String))
                    .Columns.Add("ViewTF", GetType(Boolean))
                    .Columns.Add("ColumnDiv", GetType(String))
                    .Columns.Add("Count", GetType(Integer))
                    ' The two-column key lets Rows.Contains and Rows.Find take a two-element array
                    ' of column index and text, as fnSetFilter and fnSetFilterData do.
                    .PrimaryKey = New DataColumn() {.Columns("ColumnIndex"), .Columns("FiledText")}
                End With
                lvHideList = New RiverLsitView
            End If
        End Set
    End Property


    Public Function fnSortByColumnIndex(ByVal intColumnIndex As Integer) As Boolean
        Return fnSortByColumnIndex(intColumnIndex, False)
    End Function

    Public Function fnSortByColumnIndex(ByVal intColumnIndex As Integer, ByVal blnOrderConvertTF As Boolean) As Boolean
        Return fnSortByColumnIndex(intColumnIndex, blnOrderConvertTF, True)
    End Function

    ''' <summary>
    ''' An index at or beyond Columns.Count is ignored, sorting errors are swallowed, and True is
    ''' always returned, so the result does not show whether a sort ran. SelColumnEvent is not set
    ''' here, so EndUpdate replays the last header click, not this sort.
    ''' </summary>
    Public Function fnSortByColumnIndex(ByVal intColumnIndex As Integer, ByVal blnOrderConvertTF As Boolean, ByVal blnAscendingTF As Boolean) As Boolean
        Try
            If intColumnIndex < Columns.Count Then
                intSortColumnIndex = intColumnIndex
                Dim dl As New ColumnClickEventArgs(intColumnIndex)
                ListViewSort.ListViewAutoSort(Me, dl, True, blnOrderConvertTF, blnAscendingTF)
            End If
        Catch ex As Exception
        End Try

        Return True
    End Function

    ''' <summary>
    ''' BeginUpdate makes OnItemChecked return early for each item, so no per-item refresh happens
    ''' and no ItemChecked event is raised for these changes. EndUpdate refreshes once, which raises
    ''' CheckedCountChange; the Finally block raises it a second time. EndUpdate also re-sorts and
    ''' rebuilds filter data.
    ''' </summary>
    Public Sub fnSelectAll()
        Try
            BeginUpdate()
            For Each item As ListViewItem In Items
                item.Checked = True
            Next
        Catch ex As Exception

        Finally
            EndUpdate()
            RaiseEvent CheckedCountChange(CheckedItems.Count)
        End Try

    End Sub

    ''' <summary>
    ''' Unchecks every item in one update, with the same event behaviour as fnSelectAll.
    ''' </summary>
    Public Sub fnSelectAllCancel()
        Try
            BeginUpdate()
            For Each item As ListViewItem In Items
                item.Checked = False
            Next
        Catch ex As Exception

        Finally
            EndUpdate()
            RaiseEvent CheckedCountChange(CheckedItems.Count)
        End Try
    End Sub

    ''' <summary>
    ''' Flips each item's check state in one update. With 3 of 10 items checked, 7 are checked
    ''' afterwards.
    ''' </summary>
    Public Sub fnSelectInvert()
        Try
            BeginUpdate()
            For Each item As ListViewItem In Items
                item.Checked = Not (item.Checked)
            Next
        Catch ex As Exception

        Finally
            EndUpdate()
            RaiseEvent CheckedCountChange(CheckedItems.Count)
        End Try

    End Sub

    Protected Overrides Sub OnColumnClick(ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        ' The base call runs first, so ColumnClick subscribers see the click before any sort.
        MyBase.OnColumnClick(e)
        If blnFilterUseTF = False Then
            If AutoSortTF = True Then
                SelColumnEvent = e
                ListViewSort.ListViewAutoSort(Me, e, True)
            End If
        Else
            ' In filter mode a header click opens a non-modal filter form at the cursor, bound to
            ' this list, the clicked column and dtColumnData. No sort happens in that case.
            Dim frmListFilter As New frmRiverListFilter(Me, e.Column, dtColumnData)
            frmListFilter.Location = Cursor.Position
            frmListFilter.Show()
        End If
    End Sub

    Protected Overrides Sub OnHandleCreated(ByVal e As System.EventArgs)
        MyBase.OnHandleCreated(e)

        ' The built-in menu is attached only if the caller has not assigned a menu of its own.
        If ContextMenuStrip Is Nothing Then ContextMenuStrip = mnuDefaultMenu


        ' The menu state is set again here because CheckBoxes may be changed after the constructor
        ' has run.
        If CheckBoxes = True Then
            MultiSelect = True
            mnuSel.Enabled = True
            mnuUnSel.Enabled = True
            mnuInvert.Enabled = True
        Else
            mnuSel.Enabled = False
            mnuUnSel.Enabled = False
            mnuInvert.Enabled = False
        End If

        ' The saved layout is looked up by FindForm.Name and Name, so it is loaded here, once the
        ' control has a handle, rather than in the constructor.
        If blnListSizeSaveTF Then Me.InitListViewColumnSize()
    End Sub

    Protected Overrides Sub OnSelectedIndexChanged(ByVal e As System.EventArgs)
        ' During an update the base call is skipped as well, so SelectedIndexChanged subscribers
        ' are not notified.
        If BeginUpdateTF = True Then Exit Sub
        MyBase.OnSelectedIndexChanged(e)
        If SelectedItems.Count = 0 Then
            SelectedIndex = 0
        Else
            SelectedIndex = SelectedItems.Item(0).Index
        End If
    End Sub

    ''' <summary>
    ''' Overloads hides the base BeginUpdate instead of overriding it, so a call made through a
    ''' plain ListView reference skips the flag and the wait message.
    ''' </summary>
    Public Overloads Sub BeginUpdate()
        MyBase.BeginUpdate()

        intSortColumnIndex = -1
        BeginUpdateTF = True
        ToolLabel1.Text = "잠시만 기다려 주세요."
    End Sub

    Public Overloads Sub EndUpdate()
        ' The order matters here. The sort, the overlay and the filter rebuild run first, then
        ' BeginUpdateTF is cleared, because RefreshListData does nothing while the flag is set.
        ' The completion message comes last.
        MyBase.EndUpdate()

        intSortColumnIndex = -1
        Try
            ' Replays the stored header sort, but only if a header was clicked and
            ' AutoSortEndUpdate is on.
            If SelColumnEvent IsNot Nothing And AutoSortEndUpdateTF Then
                ListViewSort.ListViewAutoSort(Me, SelColumnEvent, False)
            End If
        Catch ex As Exception
        End Try

        Try
            Dim delInvoke As New delShowNoResult(AddressOf sbShowNoResultSub)
            ' Control.Invoke runs the overlay update on the control's UI thread. It throws if the
            ' control has no handle yet, and that path simply hides the overlay.
            Invoke(delInvoke)
        Catch ex As Exception
            UcNoResult1.Visible = False
        End Try

        ' Runs while BeginUpdateTF is still set. fnSetFilterData does not check that flag.
        If blnFilterUseTF = True Then fnSetFilterData()
        BeginUpdateTF = False

        RefreshListData()

        ToolLabel1.Text = RcUserLib.fnFormatComma(Items.Count) & "건 검색이 완료되었습니다."
    End Sub

    Delegate Sub delShowNoResult()
    ''' <summary>
    ''' Adds the overlay to the parent's controls only once, then fits it over the list. With a
    ''' border it is inset by one pixel on each side, so a 200x100 list at (10,20) gets a 198x98
    ''' overlay at (11,21). When AutoNoResult is false the overlay is left as it is.
    ''' </summary>
    Private Sub sbShowNoResultSub()
        Try
            If AutoNoResultTF Then
                If Items.Count = 0 Then
                    If Not Parent Is Nothing Then
                        If Not Parent.Controls.Contains(UcNoResult1) Then
                            Parent.Controls.Add(UcNoResult1)
                        End If
                    End If

                    If BorderStyle = BorderStyle.None Then
                        UcNoResult1.Location = New Point(Location.X, Location.Y)
                        UcNoResult1.Size = New Size(Size.Width, Size.Height)
                    Else
                        UcNoResult1.Location = New Point(Location.X + 1, Location.Y + 1)
                        UcNoResult1.Size = New Size(Size.Width - 2, Size.Height - 2)
                    End If
                    UcNoResult1.BringToFront()
                    UcNoResult1.Visible = True
                Else
                    UcNoResult1.Visible = False
                End If
            End If
        Catch ex As Exception
            UcNoResult1.Visible = False
        End Try
    End Sub

    Protected Overrides Sub OnItemChecked(ByVal e As System.Windows.Forms.ItemCheckedEventArgs)
        If BeginUpdateTF = True Then Exit Sub
        MyBase.OnItemChecked(e)
        ' Counts are refreshed only when at most one row is selected. Checking a box while several
        ' rows are selected leaves the labels unchanged until the next refresh.
        If SelectedItems.Count <= 1 Then RefreshListData()
    End Sub

    Protected Overrides Sub OnItemCheck(ByVal e As System.Windows.Forms.ItemCheckEventArgs)
        ' During an update the base handler is skipped, so ItemCheck subscribers are not called
        ' and cannot cancel the change.
        If BeginUpdateTF = True Then Exit Sub
        MyBase.OnItemCheck(e)
    End Sub

    ''' <summary>
    ''' With blnReloadTF the cache is rebuilt from all columns and MaxColumnWidth becomes their
    ''' total; widths of 100 and 150 give 250. Otherwise only the given column's existing entry gets
    ''' its current width and display index, and MaxColumnWidth stays 0.
    ''' </summary>
    Private Sub fnCalculateColumnSize(ByVal blnReloadTF As Boolean, ByVal intCOlumnIndex As Integer)
        MaxColumnWidth = 0
        If blnReloadTF Then
            htColumnWidth.Clear()
            For Each cl As ColumnHeader In Columns
                MaxColumnWidth += cl.Width
                htColumnWidth.Add(cl.Index.ToString, New RcCode(cl.Index, cl.Width, cl.DisplayIndex))
            Next
        Else
            If htColumnWidth.ContainsKey(Columns(intCOlumnIndex).Index.ToString) Then
                RcCode.fnCtype(htColumnWidth.Item(Columns(intCOlumnIndex).Index.ToString))(0) = Columns(intCOlumnIndex).Width
                RcCode.fnCtype(htColumnWidth.Item(Columns(intCOlumnIndex).Index.ToString))(1) = Columns(intCOlumnIndex).DisplayIndex
            End If
        End If
    End Sub

    Protected Overrides Sub OnSizeChanged(e As EventArgs)
        ' Resizes the overlay to the list's full bounds, without the one-pixel border inset that
        ' sbShowNoResultSub applies.
        UcNoResult1.Location = New Point(Location.X, Location.Y)
        UcNoResult1.Size = New Size(Size.Width, Size.Height)
        MyBase.OnSizeChanged(e)
    End Sub

    Protected Overrides Sub OnColumnWidthChanged(e As ColumnWidthChangedEventArgs)
        MyBase.OnColumnWidthChanged(e)

        If AutoColumnActionTF = True Then
            fnCalculateColumnSize(False, e.ColumnIndex)
        End If
    End Sub

    Protected Overrides Sub OnColumnReordered(e As ColumnReorderedEventArgs)
        MyBase.OnColumnReordered(e)
        blnChangeDisplayIndex = True
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        MyBase.OnMouseMove(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        MyBase.OnMouseLeave(e)
    End Sub

    ''' <summary>
    ''' Restores widths and display order from the row matching this form and list. The Width text
    ''' holds entries of the form index,width,displayIndex separated by "|". For two columns,
    ''' "0,120,1|1,80,0|" yields two entries; the trailing empty piece has fewer than three parts
    ''' and is skipped. If FindForm returns Nothing, the lookup throws and the catch path deletes
    ''' the file.
    ''' </summary>
    Public Sub InitListViewColumnSize(Optional blnInitModeTF As Boolean = False)
        If DesignMode Then Exit Sub

        Try
            If IO.File.Exists(strXmlFileName) Then
                dsFormSize.Clear()
                dsFormSize.ReadXml(strXmlFileName)
                Dim I As Integer = 0
                Dim strSql As String = ""
                Dim dr As DataRow
                Dim strText As String = ""
                If Not dsFormSize Is Nothing Then
                    strSql = "FormName='" & FindForm.Name & "' AND ListName='" & Name & "'"
                    Dim drReadCount As DataRow() = dsFormSize.Tables("ListViewSize").Select(strSql)
                    ' When several rows match, the last one wins, because strText is overwritten
                    ' on each pass.
                    For j As Integer = 0 To drReadCount.Length - 1
                        dr = drReadCount(j)
                        strText = dr("Width")
                    Next

                    If strText.Length > 0 Then
                        htColumnWidth.Clear()
                        For Each dt As String In strText.Split("|")
                            If dt.Split(",").Length < 3 Then

                            Else
                                If Columns.Count > dt.Split(",")(0) Then
                                    If Not htColumnWidth.Contains(dt.Split(",")(0).ToString) Then
                                        htColumnWidth.Add(dt.Split(",")(0).ToString, New RcCode(dt.Split(",")(0), dt.Split(",")(1), dt.Split(",")(2)))
                                        I += 1
                                    End If
                                End If
                            End If
                        Next
                        If htColumnWidth.Count > 0 Then
                            ' A count that differs from Columns.Count means the column set has
                            ' changed, so the stale rows are deleted in memory instead of being
                            ' applied.
                            If I <> Columns.Count Then
                                For Each dr In dsFormSize.Tables("ListViewSize").Select(strSql)
                                    dr.Delete()
                                Next
                            Else
                                BeginUpdate()
                                AutoColumnActionTF = False
                                ' Applies width, then display index, for each column with
                                ' AutoColumnActionTF off. With "0,120,1|1,80,0|", column 1 gets
                                ' width 80 and position 0, and column 0 gets width 120 and
                                ' position 1.
                                For j = Columns.Count - 1 To 0 Step -1
                                    If htColumnWidth.Contains(j.ToString) Then
                                        With RcCode.fnCtype(htColumnWidth.Item(j.ToString))
                                            Columns(j).Width = .fnIf(0, 0)
                                            Columns(j).DisplayIndex = .fnIf(1, 0)
                                        End With
                                    End If
                                Next
                                AutoColumnActionTF = True
                                EndUpdate()
                            End If

                            ' Once the file exceeds 102,400 bytes, every row except the first is
                            ' removed and the file is rewritten, which drops the saved layouts of
                            ' other lists as well.
                            If (IO.File.ReadAllBytes(strXmlFileName).Length > 1024 * 100) Then
                                For j As Integer = dsFormSize.Tables("ListViewSize").Rows.Count - 1 To 1 Step -1
                                    dsFormSize.Tables("ListViewSize").Rows.RemoveAt(j)
                                Next
                                dsFormSize.WriteXml(strXmlFileName)
                            End If
                        End If
                    Else
                        ' No saved row was found. In init mode, display order goes back to
                        ' creation order, while widths are left unchanged.
                        If blnInitModeTF Then
                            BeginUpdate()
                            For Each cl As ColumnHeader In Columns
                                cl.DisplayIndex = cl.Index
                            Next
                            EndUpdate()
                        End If
                    End If
                End If
            Else
                ' Without a file, only a new file with a blank placeholder row is created; nothing
                ' is applied.
                sbNewListViewColumnSize()
            End If
        Catch ex As Exception
            RcReport.fnErrorReportMyself("RiverListView", ex, "InitListViewColumnSize")
            Try
                ' Any error deletes the whole file and writes a new one, which discards the saved
                ' layouts of every form.
                IO.File.Delete(strXmlFileName)
                sbNewListViewColumnSize()
            Catch subEx As Exception

            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Replaces this list's saved row with the current layout, e.g. "0,120,1|1,80,0|" for two
    ''' columns. In init mode the row is only deleted, so a following InitListViewColumnSize(True)
    ''' finds nothing and resets the display order.
    ''' </summary>
    Public Sub fnSaveListViewColumnSize(Optional blnInitModeTF As Boolean = False)
        If DesignMode Then Exit Sub

        Try

            ' A form or control without a name cannot be looked up later, so nothing is saved for
            ' it.
            If FindForm.Name.Length = 0 Or Name.Length = 0 Then
                Exit Sub
            End If

            If IO.File.Exists(strXmlFileName) Then
                dsFormSize.Clear()
                dsFormSize.ReadXml(strXmlFileName)
                Dim I As Integer = 0
                Dim strCol As String = ""
                Dim strSql As String = ""
                If Not dsFormSize Is Nothing Then
                    '2013.02.14 - 기본 설정정보인 FormName과 ListName이 빈문자열인 행 삭제 전 Update 로직 추가
                    strSql = "FormName='' AND ListName=''"
                    If dsFormSize.Tables("ListViewSize").Select(strSql).Length > 0 Then

                        For I = dsFormSize.Tables("ListViewSize").Select(strSql).Length - 1 To 0 Step -1
                            dsFormSize.Tables("ListViewSize").Select(strSql)(I).Delete()
                        Next
                    End If
                    '2013.02.14 - 기본 설정정보인 FormName과 ListName이 빈문자열인 행 삭제 전 Update 로직 추가

                    strSql = "FormName='" & FindForm.Name & "' AND ListName='" & Name & "'"
                    If dsFormSize.Tables("ListViewSize").Select(strSql).Length > 0 Then
                        For I = dsFormSize.Tables("ListViewSize").Select(strSql).Length - 1 To 0 Step -1
                            dsFormSize.Tables("ListViewSize").Select(strSql)(I).Delete()
                        Next
                    End If

                    If blnInitModeTF = False Then
                        For Each cl As ColumnHeader In Columns
                            strCol &= cl.Index.ToString & "," & cl.Width.ToString & "," & cl.DisplayIndex.ToString & "|"
                        Next

                        Dim dr As DataRow = dsFormSize.Tables("ListViewSize").NewRow
                        With dr
                            .Item("FormName") = FindForm.Name
                            .Item("ListName") = Name
                            .Item("Width") = strCol
                        End With
                        dsFormSize.Tables("ListViewSize").Rows.Add(dr)
                    End If
                    ' The file is written in init mode too, so the deletion is kept.
                    dsFormSize.WriteXml(strXmlFileName)

                    If blnInitModeTF = False Then
                        MsgBox("설정이 저장되었습니다.", MsgBoxStyle.Information)
                    End If
                End If
            Else
                ' With no file yet, this call only creates the file with a placeholder; the
                ' current layout is not saved until the next call.
                sbNewListViewColumnSize()
            End If
        Catch ex As Exception
            RcReport.fnErrorReportMyself("RiverListView", ex, "fnSaveListViewColumnSize")
            Try
                Dim userIdentity As System.Security.Principal.WindowsIdentity = System.Security.Principal.WindowsIdentity.GetCurrent()
                Dim userPrincipal As System.Security.Principal.WindowsPrincipal = New System.Security.Principal.WindowsPrincipal(userIdentity)
                ' After a failure, non-administrator users on a major OS version of 6 or higher
                ' are warned that the layout may not be saved. The file is then deleted and
                ' recreated.
                If userPrincipal.IsInRole(System.Security.Principal.WindowsBuiltInRole.Administrator) = False And Environment.OSVersion.Version.Major >= 6 Then
                    MsgBox("현재 프로그램이 관리자 모드로 실행되지 않았습니다. 컬럼 위치가 저장되지 않을 수 있습니다.", MsgBoxStyle.Exclamation)
                End If
            Catch subEx As Exception

            End Try
            Try
                IO.File.Delete(strXmlFileName)
                sbNewListViewColumnSize()
            Catch subEx As Exception

            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Creates each folder of the storage path in turn, then writes a file that holds a single
    ''' ListViewSize row with empty names. Any ListViewSize table already in dsFormSize is replaced.
    ''' </summary>
    Private Sub sbNewListViewColumnSize()
        Try
            If Not IO.Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)) Then
                IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData))
            End If
            If Not IO.Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Zalsanix") Then
                IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Zalsanix")
            End If
            If Not IO.Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Zalsanix\" & My.Application.Info.AssemblyName) Then
                IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Zalsanix\" & My.Application.Info.AssemblyName)
            End If
            If Not IO.Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Zalsanix\" & My.Application.Info.AssemblyName & "\Xml") Then
                IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Zalsanix\" & My.Application.Info.AssemblyName & "\Xml")
            End If

            Dim dtFormWidth As New DataTable("ListViewSize", "ListViewSize")
            dtFormWidth.Columns.Add("FormName")
            dtFormWidth.Columns.Add("ListName")
            dtFormWidth.Columns.Add("Width")

            Dim dr As DataRow = dtFormWidth.NewRow
            dr("FormName") = ""
            dr("ListName") = ""
            dr("Width") = ""
            dtFormWidth.Rows.Add(dr)
            If dsFormSize.Tables.Contains("ListViewSize") Then dsFormSize.Tables.Remove("ListViewSize")
            dsFormSize.Tables.Add(dtFormWidth)
            dsFormSize.WriteXml(strXmlFileName)
        Catch ex As Exception
            RcReport.fnErrorReportMyself("RiverListView", ex, "sbNewListViewColumnSize")
        End Try
    End Sub

    ''' <summary>
    ''' One search window per list. It is reused while its handle exists and recreated after it has
    ''' been closed.
    ''' </summary>
    Private frmSearch As frmListViewSearch
    Private Sub mnuSearchList_Click(sender As Object, e As EventArgs) Handles mnuSearchList.Click
        sbCallSearchForm()
    End Sub

    Private Sub sbCallSearchForm()
        Try
            If frmSearch Is Nothing Then
                frmSearch = New frmListViewSearch
            End If
            If Not frmSearch.IsHandleCreated Then
                frmSearch = New frmListViewSearch
            End If
            ' Removing the handler before adding it keeps a single subscription when the same
            ' window is shown again.
            RemoveHandler frmSearch.NextSearch, AddressOf ListNextSearch
            AddHandler frmSearch.NextSearch, AddressOf ListNextSearch
            Try
                If FindForm() IsNot Nothing Then
                    ' Setting the owning form as Owner keeps the search window above that form.
                    frmSearch.Owner = Me.FindForm
                End If
            Catch ex As Exception

            End Try
            frmSearch.Location = Cursor.Position
            frmSearch.Show()
            frmSearch.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Searches forward from the row after the first selected one, matching each cell by substring
    ''' with InStr, and selects and scrolls to the first row that matches. All selection is cleared
    ''' before scanning. A missed first pass therefore recurses with no selection and starts again
    ''' from row 0, which gives a wrap-around search. With 10 rows, row 7 selected and a match only
    ''' in row 2, rows 8 and 9 fail, and the second pass finds row 2. A second miss shows a message.
    ''' </summary>
    Private Sub ListNextSearch(ByVal strKeyword As String, Optional ByVal blnRestartTF As Boolean = False)
        Dim intStartRow As Integer = -1
        Dim intEndRow As Integer = -1
        Dim blnFindTF As Boolean = False

        Try
            If SelectedItems.Count > 0 Then
                intStartRow = SelectedItems(0).Index + 1
            Else
                intStartRow = 0
            End If

            intEndRow = Items.Count - 1
            For Each item As ListViewItem In Items
                item.Selected = False
            Next

            For i As Integer = intStartRow To intEndRow
                ' Stops at the smaller of the column count and the item's subitem count, so short
                ' rows do not index past their cells.
                For jidx As Integer = 0 To Math.Min(Columns.Count - 1, Items(i).SubItems.Count - 1)
                    Dim ListItem As ListViewItem.ListViewSubItem = Items(i).SubItems(jidx)
                    If InStr(ListItem.Text, strKeyword) > 0 Then
                        intStartRow = i
                        blnFindTF = True
                        Exit For
                    End If
                Next

                If blnFindTF Then Exit For
            Next

            If blnFindTF Then
                Items(intStartRow).Selected = True
                EnsureVisible(intStartRow)
            Else
                If blnRestartTF Then
                    If Not blnFindTF Then
                        MsgBox("일치하는 검색 결과가 없습니다.", MsgBoxStyle.Exclamation)
                    End If
                Else
                    If Not blnRestartTF Then
                        blnRestartTF = True
                        ListNextSearch(strKeyword, blnRestartTF)
                    End If
                End If
            End If
        Catch ex As Exception
            RcReport.fnErrorReportMyself("RiverListView", ex, "")
        End Try
    End Sub

    Private Sub mnuSel_Click(sender As Object, e As EventArgs) Handles mnuSel.Click
        fnSelectAll()
    End Sub

    Private Sub mnuUnSel_Click(sender As Object, e As EventArgs) Handles mnuUnSel.Click
        fnSelectAllCancel()
    End Sub

    Private Sub mnuInvert_Click(sender As Object, e As EventArgs) Handles mnuInvert.Click
        fnSelectInvert()
    End Sub

    Private Sub mnuSaveColumn_Click(sender As Object, e As EventArgs) Handles mnuSaveColumn.Click
        fnSaveListViewColumnSize()
    End Sub

    Private Sub mnuInitColumn_Click(sender As Object, e As EventArgs) Handles mnuInitColumn.Click
        ' The save call in init mode deletes this list's saved row. The init call then finds no
        ' row and restores the original column order.
        fnSaveListViewColumnSize(True)
        InitListViewColumnSize(True)
    End Sub

    Private Sub ContextMenuStrip1_VisibleChanged(sender As Object, e As EventArgs) Handles mnuDefaultMenu.VisibleChanged
        Try
            ' RefreshListData does little here because BeginUpdateTF is set. The real refresh
            ' happens in EndUpdate, which also re-sorts and updates ToolLabel1 each time the menu
            ' is shown or hidden.
            BeginUpdate()
            RefreshListData()
        Catch ex As Exception

        Finally
            EndUpdate()
        End Try

    End Sub

    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles mnuDefaultMenu.Opening
        ' Handlers receive the original CancelEventArgs instance as e.
        RaiseEvent evPopMenuOpen(sender, e)
    End Sub

    ''' <summary>
    ''' Applies the filter for one column. A negative index returns every hidden row to the list.
    ''' Otherwise, rows whose value has ViewTF False are moved to lvHideList. If the header already
    ''' carries the "*" mark from an earlier filter, hidden rows whose value now has ViewTF True are
    ''' moved back. fnSetFilterData then rebuilds the table with this column marked.
    ''' </summary>
    Public Sub fnSetFilter(ByVal intColumnIndex As Integer)
        If blnFilterUseTF = False Then Exit Sub
        Dim objIndexSeach(1) As Object
        objIndexSeach(0) = 0
        objIndexSeach(1) = ""
        Try
            ' The flag is cleared so that EndUpdate skips its own filter rebuild while rows are
            ' being moved. It is restored before the rebuild that marks this column.
            blnFilterUseTF = False
            BeginUpdate()

            If intColumnIndex < 0 Then
                For Each Item As ListViewItem In lvHideList.Items
                    lvHideList.Items.Remove(Item)
                    Items.Add(Item)
                Next
            Else
                For Each Item As ListViewItem In Items
                    objIndexSeach(0) = intColumnIndex
                    objIndexSeach(1) = Item.SubItems(intColumnIndex).Text
                    If dtColumnData.Rows.Contains(objIndexSeach) Then
                        If dtColumnData.Rows.Find(objIndexSeach)("ViewTF") = False Then
                            Items.Remove(Item)
                            lvHideList.Items.Add(Item)
                        End If
                    End If
                Next

                If Strings.Right(Columns.Item(intColumnIndex).Text, 1) = "*" Then

                    For Each Item As ListViewItem In lvHideList.Items
                        objIndexSeach(0) = intColumnIndex
                        objIndexSeach(1) = Item.SubItems(intColumnIndex).Text
                        If dtColumnData.Rows.Contains(objIndexSeach) Then
                            If dtColumnData.Rows.Find(objIndexSeach)("ViewTF") = True Then
                                lvHideList.Items.Remove(Item)
                                Items.Add(Item)
                            End If
                        End If
                    Next
                End If
            End If
            EndUpdate()
            blnFilterUseTF = True
            fnSetFilterData(intColumnIndex)

            RaiseEvent evFliterComplite(Me, New System.EventArgs)
        Catch ex As Exception
            ' On failure the update is closed and the flag restored before rethrowing. Rows
            ' already moved stay where they are.
            If blnFilterUseTF = False Then
                EndUpdate()
                blnFilterUseTF = True
            End If
            Throw ex
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds dtColumnData from the visible items. Each distinct pair of column index and text
    ''' gets ViewTF True and its occurrence count; column 1 with texts "A", "B", "A" gives ("A", 2)
    ''' and ("B", 1). Every header loses its trailing "*", so at most one column is marked
    ''' afterwards. Errors are swallowed, which can leave the table partly filled.
    ''' </summary>
    Private Sub fnSetFilterData(Optional ByVal intExceptColumn As Integer = -1)
        If blnFilterUseTF = False Then Exit Sub
        Dim dr As DataRow
        Dim objIndexSeach(1) As Object
        objIndexSeach(0) = 0
        objIndexSeach(1) = ""
        dtColumnData.Rows.Clear()
        Try
            For I As Integer = 0 To Columns.Count - 1
                For Each Item As ListViewItem In Items
                    objIndexSeach(0) = I
                    objIndexSeach(1) = Item.SubItems(I).Text

                    If dtColumnData.Rows.Contains(objIndexSeach) = False Then
                        dr = dtColumnData.NewRow
                        dr("ColumnIndex") = I
                        dr("FiledText") = Item.SubItems(I).Text
                        dr("ViewTF") = True
                        dr("ColumnDiv") = "B"
                        dr("Count") = 1
                        dtColumnData.Rows.Add(dr)
                    Else
                        With dtColumnData.Rows.Find(objIndexSeach)
                            .Item("Count") += 1
                        End With
                    End If
                Next
                Columns(I).Text = Columns(I).Text.TrimEnd("*")
            Next

            ' Only the excepted column gets the "*" mark and the hidden rows' values. A value
            ' found only among hidden rows is added with ViewTF False. A value that is also
            ' visible just raises its Count and keeps ViewTF True.
            If intExceptColumn >= 0 Then
                With Columns(intExceptColumn)
                    .Text &= "*"
                End With

                For Each item As ListViewItem In lvHideList.Items
                    objIndexSeach(0) = intExceptColumn
                    objIndexSeach(1) = item.SubItems(intExceptColumn).Text
                    If dtColumnData.Rows.Contains(objIndexSeach) = False Then
                        dr = dtColumnData.NewRow
                        dr("ColumnIndex") = intExceptColumn
                        dr("FiledText") = item.SubItems(intExceptColumn).Text
                        dr("ViewTF") = False
                        dr("ColumnDiv") = "B"
                        dr("Count") = 1
                        dtColumnData.Rows.Add(dr)
                    Else
                        With dtColumnData.Rows.Find(objIndexSeach)
                            .Item("Count") += 1
                        End With
                    End If
                Next
            End If
        Catch ex As Exception
        Finally
        End Try
    End Sub

    Private Sub RiverLsitView_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.Control Then
            If e.KeyCode = Keys.F Then
                sbCallSearchForm()
            ElseIf (e.KeyCode = Keys.C) Then
                If fnSetCopyTF = True Then
                    ' Copies each selected row with a tab after every cell and CRLF after every
                    ' row. Cells "a" and "b" become "a", tab, "b", tab, CRLF. Cells beyond the
                    ' column count are left out.
                    If Items.Count > 0 And SelectedItems.Count > 0 Then
                        Dim strText As String = ""
                        Dim I As Integer = 0
                        For Each item As ListViewItem In SelectedItems
                            For I = 0 To Math.Min(Columns.Count - 1, item.SubItems.Count - 1)
                                strText &= item.SubItems(I).Text & vbTab
                            Next
                            strText &= vbCrLf
                        Next
                        Clipboard.SetDataObject(strText)
                    End If
                End If
            End If
        Else
            If e.KeyCode = Keys.F3 Then
                sbCallSearchForm()
            ElseIf e.KeyCode = Keys.Delete Then
                If fnSetDelTF = True Then
                    ' Removes the selected rows from this list only. dtColumnData and the hidden
                    ' list are not updated here.
                    If Items.Count > 0 And SelectedItems.Count > 0 Then
                        For Each item As ListViewItem In SelectedItems
                            item.Remove()
                        Next
                        MsgBox("선택한 항목을 목록에서 제거하였습니다." & vbCrLf & "(실제 데이터는 지워지지 않습니다.)", MsgBoxStyle.Information)
                    End If
                End If

            End If
        End If
    End Sub
End Class
