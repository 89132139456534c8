Imports System.Drawing
Imports System.Windows.Forms
Imports RiverControl
Imports Xunit

' The dialogs are WinForms forms: under Mono these tests need a display (xvfb-run).

Public Class MessageBoxDialogTests
    ''' <summary>
    ''' Builds a box and applies a style through SetMessage without showing it, so the button layout
    ''' can be inspected directly.
    ''' </summary>
    Private Shared Function fnShow(style As MsgBoxStyle) As frmMessageBox
        Dim frm As New frmMessageBox("엔트로FIT", Nothing, False)
        frm.SetMessage("메시지", style)
        Return frm
    End Function

    ''' <summary>
    ''' Only the button-group part of the style chooses the buttons. Icon flags such as Exclamation,
    ''' Question or Critical leave the set unchanged, and arrButtons lists the results in the order
    ''' shown here.
    ''' </summary>
    <Theory>
    <InlineData(MsgBoxStyle.OkOnly, "OK")>
    <InlineData(MsgBoxStyle.Exclamation, "OK")>
    <InlineData(MsgBoxStyle.OkCancel, "OK,Cancel")>
    <InlineData(MsgBoxStyle.AbortRetryIgnore, "Abort,Retry,Ignore")>
    <InlineData(MsgBoxStyle.YesNoCancel, "Yes,No,Cancel")>
    <InlineData(MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Yes,No")>
    <InlineData(MsgBoxStyle.RetryCancel Or MsgBoxStyle.Critical, "Retry,Cancel")>
    Public Sub ButtonsReturnTheResultsOfTheStyle(style As MsgBoxStyle, expected As String)
        Dim frm = fnShow(style)
        Assert.Equal(expected, String.Join(",", frm.arrButtons.Select(Function(b) b.DialogResult.ToString)))
    End Sub

    ''' <summary>
    ''' Escape maps to Cancel when the style has one, and otherwise to the last button: YesNo gives
    ''' No, OkOnly gives OK.
    ''' </summary>
    <Theory>
    <InlineData(MsgBoxStyle.OkOnly, DialogResult.OK)>
    <InlineData(MsgBoxStyle.YesNo, DialogResult.No)>
    <InlineData(MsgBoxStyle.YesNoCancel, DialogResult.Cancel)>
    <InlineData(MsgBoxStyle.OkCancel, DialogResult.Cancel)>
    Public Sub EscapeGivesCancelOrTheLastButton(style As MsgBoxStyle, expected As DialogResult)
        Assert.Equal(expected, fnShow(style).CancelButton.DialogResult)
    End Sub

    <Fact>
    Public Sub DefaultButtonFollowsTheStyle()
        ' With no DefaultButton flag the first button accepts; DefaultButton2 moves acceptance to
        ' the second, No.
        Assert.Equal(DialogResult.Yes, fnShow(MsgBoxStyle.YesNo).AcceptButton.DialogResult)
        Assert.Equal(DialogResult.No, fnShow(MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2).AcceptButton.DialogResult)
    End Sub

    <Fact>
    Public Sub ReusedBoxKeepsOnlyTheLastStyle()
        ' FUNC_MSGBOX shows every message through one instance.
        Dim frm = fnShow(MsgBoxStyle.YesNoCancel)
        ' A second SetMessage on the same instance must rebuild the buttons. After YesNoCancel,
        ' Information leaves a single OK, which is also the cancel button.
        frm.SetMessage("두 번째", MsgBoxStyle.Information)
        Assert.Single(frm.arrButtons)
        Assert.Equal(DialogResult.OK, frm.CancelButton.DialogResult)
    End Sub
End Class

Public Class PrintConfigDialogTests
    ''' <summary>
    ''' Four columns, the third with width 0, so the config dialog treats it as hidden.
    ''' </summary>
    Private Shared Function fnList() As ListView
        Dim lv As New ListView
        lv.Columns.Add("이름", 80)
        lv.Columns.Add("번호", 60)
        lv.Columns.Add("숨김", 0)
        lv.Columns.Add("메모", 120)
        Return lv
    End Function

    <Fact>
    Public Sub HandsRcPrintV2TheDefaultsAndTheCallersValues()
        ' Title and subtitle pass straight through, and the True argument comes back as
        ' fnGetWayWidth. The other getters return fixed defaults: no printer, 8 for font size and
        ' item height, no agreement table, black lines, a WhiteSmoke header, and an agreement
        ' header whose fourth cell is blank.
        Dim frm As New frmPrintConfig("회원 목록", "2026-12", True, fnList())
        Assert.Equal("", frm.fnGetPrinter)
        Assert.Equal("회원 목록", frm.fnGetPrintTitle)
        Assert.Equal("2026-12", frm.fnGetPrintSubTitle)
        Assert.True(frm.fnGetWayWidth)
        Assert.Equal(8.0!, frm.fnGetFontSize)
        Assert.Equal(8.0!, frm.fnGetItemHeight)
        Assert.False(frm.fnGetAgreeTableTF)
        Assert.Equal(Color.Black.ToArgb, frm.fnGetColorOutine.ToArgb)
        Assert.Equal(Color.Black.ToArgb, frm.fnGetColorInine.ToArgb)
        Assert.Equal(Color.WhiteSmoke.ToArgb, frm.fnGetColorHeader.ToArgb)
        Assert.Equal({"담당", "검토", "승인", ""}, frm.fnGetAgreeTableHeader)
    End Sub

    <Fact>
    Public Sub HiddenAndUntickedColumnsComeBackAsIndexesThatParse()
        Dim frm As New frmPrintConfig("", "", False, fnList())
        ' Excluded columns come back as indexes joined by ';'. The zero-width column 2 is excluded
        ' from the start, and unticking column 0 puts it first, giving "0;2", which splits back
        ' into integers.
        Assert.Equal("2", frm.fnGetListException)
        frm.clbColumns.SetItemChecked(0, False)
        Dim strException As String = frm.fnGetListException
        Assert.Equal("0;2", strException)
        Assert.Equal({0, 2}, strException.Split(";"c).Select(Function(s) CInt(s)).ToArray)
    End Sub

    <Fact>
    Public Sub ChangedSettingsAreReadBack()
        Dim frm As New frmPrintConfig("", "", True, fnList())
        ' Choosing rdoHeight turns fnGetWayWidth off. Decimal spinner values come back as Single
        ' (10.5D gives 10.5!), and the header text is trimmed of spaces.
        frm.rdoHeight.Checked = True
        frm.nudFontSize.Value = 10.5D
        frm.nudItemHeight.Value = 6
        frm.chkAgreeTable.Checked = True
        frm.txtAgreeHeader(3).Text = " 대표 "
        Assert.False(frm.fnGetWayWidth)
        Assert.Equal(10.5!, frm.fnGetFontSize)
        Assert.Equal(6.0!, frm.fnGetItemHeight)
        Assert.True(frm.fnGetAgreeTableTF)
        Assert.Equal("대표", frm.fnGetAgreeTableHeader(3))
    End Sub
End Class

Public Class ListDialogTests
    <Fact>
    Public Sub FilterHidesTheUntickedValuesOfTheColumn()
        ' Filtering is switched on before the rows are added. The per-column values live in a
        ' private DataTable, read here by reflection because the filter dialog takes it as an
        ' argument.
        Dim lv As New RiverLsitView
        lv.Columns.Add("이름", 80)
        lv.Columns.Add("성별", 60)
        lv.fnUseFilterTF = True
        lv.BeginUpdate()
        For Each row As String() In {({"가", "남"}), ({"나", "여"}), ({"다", "남"})}
            lv.Items.Add(New ListViewItem(row))
        Next
        lv.EndUpdate()
        Dim dt As DataTable = CType(GetType(RiverLsitView).GetField("dtColumnData", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(lv), DataTable)

        Dim frm As New frmRiverListFilter(lv, 1, dt)
        ' Each distinct value is listed with its row count. Unticking "남" and applying leaves only
        ' row "나", and the filtered column's header gains a trailing "*".
        Assert.Equal({"남 (2)", "여 (1)"}, frm.clbValues.Items.Cast(Of String).ToArray)
        frm.clbValues.SetItemChecked(0, False)
        frm.btnApply_Click(Nothing, EventArgs.Empty)

        Assert.Equal({"나"}, lv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray)
        Assert.EndsWith("*", lv.Columns(1).Text)
    End Sub

    <Fact>
    Public Sub SearchRaisesNextSearchOnlyWithAKeyword()
        Dim frm As New frmListViewSearch
        Dim arrCalls As New List(Of String)
        AddHandler frm.NextSearch, Sub(k, restart) arrCalls.Add(k & "|" & restart)
        ' Next with an empty keyword raises nothing; with a keyword it raises NextSearch once,
        ' with restart False.
        frm.btnNext_Click(Nothing, EventArgs.Empty)
        frm.txtKeyword.Text = "홍길동"
        frm.btnNext_Click(Nothing, EventArgs.Empty)
        Assert.Equal({"홍길동|False"}, arrCalls.ToArray)
    End Sub

    <Fact>
    Public Sub SearchFromTheListSelectsTheFirstMatchPastShortRows()
        ' The owner form is shown so the list has a window and its menu can open the search
        ' dialog.
        Dim frmOwner As New Form
        Dim lv As New RiverLsitView
        frmOwner.Controls.Add(lv)
        frmOwner.Show()
        lv.Columns.Add("이름", 80)
        lv.Columns.Add("메모", 80)
        lv.Items.Add(New ListViewItem("가"))
        lv.Items.Add(New ListViewItem({"나", "홍길동"}))
        lv.Items.Add(New ListViewItem({"다", "홍길동"}))
        ' Opened twice, as F3 pressed again while the box is open.
        lv.mnuSearchList.PerformClick()
        ' The second click must reuse the open box; the private frmSearch field is read to drive
        ' that one instance.
        lv.mnuSearchList.PerformClick()
        Dim frm As frmListViewSearch = CType(GetType(RiverLsitView).GetField("frmSearch", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(lv), frmListViewSearch)
        Try
            frm.txtKeyword.Text = "홍길동"
            frm.btnNext_Click(Nothing, EventArgs.Empty)
            ' Row "가" has no second column, so the search must pass it without failing and select
            ' "나", the first match.
            Assert.Equal({"나"}, lv.SelectedItems.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray)
        Finally
            ' Closed in Finally so a failed assertion still releases both windows.
            frm.Close()
            frmOwner.Dispose()
        End Try
    End Sub
End Class

Public Class NameAuthWaitingTests
    ''' <summary>
    ''' Columns added by name alone are String, so tests fill them with text such as "True".
    ''' </summary>
    Private Shared Function fnTable(ParamArray cols() As String) As DataTable
        Dim dt As New DataTable
        For Each c As String In cols
            dt.Columns.Add(c)
        Next
        Return dt
    End Function

    <Fact>
    Public Sub SenderModeKeepsTheNewSenderRow()
        ' In SENDER mode an empty table is not authenticated. A row's text "12" and "True" are
        ' parsed into intSenderKey and blnValidCheckTF.
        Dim frm As New frmNameAuthWaiting(Nothing, "PJ_Tinkle", "CS_USER_SENDERNUM_SELECT_NEW", 7, "") With {.strMode = "SENDER"}
        Dim dt = fnTable("SenderKey", "ValidCheckTF")
        Assert.False(frm.fnCheckAuth(dt))
        dt.Rows.Add("12", "True")
        Assert.True(frm.fnCheckAuth(dt))
        Assert.Equal(12, frm.intSenderKey)
        Assert.True(frm.blnValidCheckTF)
    End Sub

    <Fact>
    Public Sub IdentityModeWaitsForNameAuth()
        ' fnCheckAuth stays False until NameAuthTF reads "True"; changing the same row is enough.
        Dim frm As New frmNameAuthWaiting(Nothing, "", "PJ_VitaminFIT", "CS_USER_NAMEAUTH_SELECT", 7, "")
        Dim dt = fnTable("NameAuthTF", "RealName")
        dt.Rows.Add("False", "")
        Assert.False(frm.fnCheckAuth(dt))
        dt.Rows(0)("NameAuthTF") = "True"
        Assert.True(frm.fnCheckAuth(dt))
    End Sub
End Class
