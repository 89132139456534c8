Imports System.Data.SqlClient
Imports RiverControl

''' <summary>
''' 예약 설정, in the frmConfigCatalog pattern: lvConfig picks a panel by its Tag (A = 호실,
''' B = 시간); each panel lists its rows and edits them through frmConfigReserveRoomAdd /
''' frmConfigReserveTimeAdd.
''' </summary>
Public Class frmConfigReserve
    ''' <summary>
    ''' Holds the Tag of the selected menu item, "A" or "B". It decides which panel is visible and
    ''' which list reloads.
    ''' </summary>
    Private strCurrentMenuIndex As String = ""
    ''' <summary>
    ''' Tag of the menu to open at start. An empty value keeps the first item selected.
    ''' </summary>
    Private strSeedMenu As String = ""

    ''' <summary>
    ''' SeedMenu should be a Tag value, "A" or "B". Any other value matches no item in
    ''' ViewPnlConfig, so the first item stays selected.
    ''' </summary>
    Public Sub New(Optional SeedMenu As String = "")
        Call InitializeComponent()
        strSeedMenu = SeedMenu
    End Sub

    Private Sub frmConfigReserve_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        lvConfig.Items.Add("예약 호실", 0).Tag = "A"
        lvConfig.Items.Add("예약 시간", 0).Tag = "B"
        ' Selecting the first item raises SelectedIndexChanged, which shows the room panel and
        ' loads the rooms. This happens before any seed menu is applied, so a seed of "B" loads
        ' the rooms first and then the times.
        lvConfig.Items(0).Selected = True
        If strSeedMenu.Length > 0 Then Call ViewPnlConfig(strSeedMenu)
    End Sub

    Private Sub lvConfig_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lvConfig.SelectedIndexChanged
        ' Deselection fires this event with nothing selected. Leaving early keeps the current
        ' panel and list as they are.
        If lvConfig.SelectedItems.Count = 0 Then Exit Sub
        strCurrentMenuIndex = lvConfig.SelectedItems(0).Tag.ToString()
        pnlRoom.Visible = (strCurrentMenuIndex = "A")
        pnlTime.Visible = (strCurrentMenuIndex = "B")
        ' Any Tag other than "A" loads the time list.
        If strCurrentMenuIndex = "A" Then Call update_room() Else Call update_time()
    End Sub

    Private Sub ViewPnlConfig(ItemIndex As String)
        For Each itemX As ListViewItem In lvConfig.Items
            ' The loop stops at the first item whose Tag matches.
            If itemX.Tag.ToString() = ItemIndex Then itemX.Selected = True : Exit Sub
        Next
    End Sub

    Private Sub update_room()
        Try
            Me.Cursor = Cursors.WaitCursor
            ' dt is shared by both loaders, so it holds whichever list was loaded last.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_RESERVEROOM_SELECT", New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))
            lvRoom.BeginUpdate()
            lvRoom.Items.Clear()
            For Each row As DataRow In dt.Rows
                ' Each item keeps its whole row in an RcCode Tag. fnSelectedKey later reads the
                ' key column back from it.
                lvRoom.Items.Add(row("ReserveRoomName").ToString).Tag = New RcCode("", row)
            Next
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            ' EndUpdate runs in Finally, so the list repaints even when the query throws.
            lvRoom.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub update_time()
        Try
            Me.Cursor = Cursors.WaitCursor
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_RESERVETIME_SELECT",
                                            New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New SqlParameter("@ReserveTimeKey", 0))
            lvTime.BeginUpdate()
            lvTime.Items.Clear()
            For Each row As DataRow In dt.Rows
                Dim strDays As String = ""
                ' Each entry pairs a column prefix with its day label. For example, a row with
                ' SunTF and WedTF true gives "일수".
                For Each d In {"Sun:일", "Mon:월", "Tue:화", "Wed:수", "Thu:목", "Fri:금", "Sat:토"}
                    If CBool(row(d.Split(":"c)(0) & "TF")) Then strDays &= d.Split(":"c)(1)
                Next
                ' The item text is the start and end time of day taken from StartDate and EndDate,
                ' for example "09:00~10:30".
                With lvTime.Items.Add(Format(CDate(row("StartDate")), "HH:mm") & "~" & Format(CDate(row("EndDate")), "HH:mm"))
                    .Tag = New RcCode("", row)
                    ' Without this, the silver colour for unused rows would also be applied to
                    ' every sub-item instead of only the first column.
                    .UseItemStyleForSubItems = False
                    If Not CBool(row("UseTF")) Then .ForeColor = Color.Silver
                    .SubItems.Add(row("ReserveRoomName").ToString)
                    .SubItems.Add(row("CoachUserName").ToString)
                    .SubItems.Add(row("MemberLimit").ToString & "명")
                    .SubItems.Add(strDays)
                    ' The date range leaves the end blank when UnlimitTF is true, giving for
                    ' example "yyyy-MM-dd~" with only the start date filled in.
                    .SubItems.Add(Format(CDate(row("StartDate")), "yyyy-MM-dd") & "~" & IIf(CBool(row("UnlimitTF")), "", Format(CDate(row("EndDate")), "yyyy-MM-dd")))
                End With
            Next
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            lvTime.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Function fnSelectedKey(lv As ListView, strColumn As String) As Integer
        ' A return of 0 stands for "nothing selected", and every caller checks for 0 before
        ' opening a dialog or deleting.
        If lv.SelectedItems.Count = 0 Then Return 0
        ' The key is read from the row stored in the selected item's Tag, not from the item text.
        Return CInt(RcCode.fnCtype(lv.SelectedItems(0).Tag).fnCodeRow(strColumn))
    End Function

    Private Sub btnRoomAdd_Click(sender As Object, e As EventArgs) Handles btnRoomAdd.Click
        ' The list reloads only when the dialog returns OK, so a cancelled add leaves the list
        ' untouched.
        If New frmConfigReserveRoomAdd().ShowDialog() = DialogResult.OK Then update_room()
    End Sub

    ''' <summary>
    ''' Double-clicking the list opens the same edit dialog. With nothing selected, it shows the
    ''' selection message instead.
    ''' </summary>
    Private Sub btnRoomModify_Click(sender As Object, e As EventArgs) Handles btnRoomModify.Click, lvRoom.DoubleClick
        Dim intKey As Integer = fnSelectedKey(lvRoom, "ReserveRoomKey")
        If intKey = 0 Then ShowMsg("수정할 호실을 선택하여 주세요.", MsgBoxStyle.Exclamation) : Exit Sub
        If New frmConfigReserveRoomAdd(intKey).ShowDialog() = DialogResult.OK Then update_room()
    End Sub

    Private Sub btnRoomRemove_Click(sender As Object, e As EventArgs) Handles btnRoomRemove.Click
        Dim intKey As Integer = fnSelectedKey(lvRoom, "ReserveRoomKey")
        If intKey = 0 Then ShowMsg("삭제할 호실을 선택하여 주세요.", MsgBoxStyle.Exclamation) : Exit Sub
        If ShowMsg("선택한 호실을 삭제하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> DialogResult.Yes Then Exit Sub
        ' A scalar result above 0 counts as deleted. A result of 0 or less is reported as the room
        ' still being used by a reserve time.
        If CInt(DBCONN.fnGetExecProcScalar(0, "CS_USER_RESERVEROOM_DELETE",
                                           New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                           New SqlParameter("@ReserveRoomKey", intKey))) > 0 Then
            ' The work log is written only after a successful delete, before the list is reloaded.
            fnAddWorking(WORK_DELETE, "[설정] 예약 호실 삭제", 0)
            update_room()
        Else
            ShowMsg("예약 시간에 사용중인 호실은 삭제할 수 없습니다.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub btnTimeAdd_Click(sender As Object, e As EventArgs) Handles btnTimeAdd.Click
        If New frmConfigReserveTimeAdd().ShowDialog() = DialogResult.OK Then update_time()
    End Sub

    Private Sub btnTimeModify_Click(sender As Object, e As EventArgs) Handles btnTimeModify.Click, lvTime.DoubleClick
        Dim intKey As Integer = fnSelectedKey(lvTime, "ReserveTimeKey")
        If intKey = 0 Then ShowMsg("수정할 예약 시간을 선택하여 주세요.", MsgBoxStyle.Exclamation) : Exit Sub
        If New frmConfigReserveTimeAdd(intKey).ShowDialog() = DialogResult.OK Then update_time()
    End Sub

    Private Sub btnTimeRemove_Click(sender As Object, e As EventArgs) Handles btnTimeRemove.Click
        Dim intKey As Integer = fnSelectedKey(lvTime, "ReserveTimeKey")
        If intKey = 0 Then ShowMsg("삭제할 예약 시간을 선택하여 주세요.", MsgBoxStyle.Exclamation) : Exit Sub
        If ShowMsg("선택한 예약 시간을 삭제하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> DialogResult.Yes Then Exit Sub
        ' Unlike the room delete, a result of 0 or less here shows no message and leaves the list
        ' unchanged.
        If CInt(DBCONN.fnGetExecProcScalar(0, "CS_USER_RESERVETIME_DELETE",
                                           New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                           New SqlParameter("@ReserveTimeKey", intKey))) > 0 Then
            fnAddWorking(WORK_DELETE, "[설정] 예약 시간 삭제", 0)
            update_time()
        End If
    End Sub
End Class
