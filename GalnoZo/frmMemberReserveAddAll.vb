' Dialog for adding many members at once to a single reservation time slot on one date, and for
' removing them from it. The constructor stores the date and slot key, and Load fills the filter
' combos and then runs three loaders: slot details, searchable members, and members already
' booked. The join and except actions call stored procedures for each selected row and then reload
' both lists. All loaders write to the shared dt, so each reads its rows right after its own
' query.
Imports RiverControl
Imports RiverControl.RcCode
Imports RiverControl.RcUserLib

Public Class frmMemberReserveAddAll : Inherits frm00ShowDialog
    ''' <summary>
    ''' Reservation date; Now is only a default, because the constructor always replaces it.
    ''' </summary>
    Private dtpReserveDate As DateTime = Now
    Private intReserveTimeKey As Integer = 0
    ''' <summary>
    ''' Member limit of the slot, read in update_reservetime and shown in the count text; it stays 0
    ''' if no slot row comes back.
    ''' </summary>
    Private intMemberCount As Integer = 0

    ''' <summary>
    ''' The date and slot key must be set here because Load runs every query with them.
    ''' </summary>
    Public Sub New(ReserveDate As DateTime, ReserveTimeKey As Integer)
        MyBase.New
        InitializeComponent()
        dtpReserveDate = ReserveDate
        intReserveTimeKey = ReserveTimeKey
    End Sub

    Private Sub frmMemberReserveAddAll_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        fnSetAutoComboMemberStatus(cboMemberStatus, "", 0)
        ' The status filter starts at an index kept in user settings, so it has to be set after
        ' the combo has been filled on the line before.
        cboMemberStatus.SelectedIndex = My.Settings.CONFIG_MEMBERINFO_STATUS
        fnSetAutoComboProduct(cboProduct, "프로그램 선택")
        fnSetAutoComboLoginUserName(cboUserName, "코치 선택")
        fnSetAutoComboGroup(cboMemberGroup, "그룹 선택")
        ' This loader has to run before update_member_join, which shows intMemberCount in the
        ' count text.
        update_reservetime()
        update_member()
        update_member_join()
    End Sub
#Region "DATA SHOW"
    Private Sub update_reservetime()
        Try
            Cursor = Cursors.WaitCursor
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_RESERVETIME_SELECT_RESERVE",
                New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                New SqlClient.SqlParameter("@ReserveDate", dtpReserveDate),
                New SqlClient.SqlParameter("@ReserveTimeKey", intReserveTimeKey))

            ' If several rows come back, each one overwrites the text boxes, so the last row's
            ' values stay on screen.
            If dt.Rows.Count > 0 Then
                For Each R As DataRow In dt.Rows
                    Me.txtReserveDate.Text = fnFormatDate(dtpReserveDate)
                    ' Shows the start and end clock times joined by a tilde, for example
                    ' 09:00~10:00.
                    Me.txtReserveTime.Text = fnFormatDateTime(R("StartDate"), "HH:mm") & "~" & fnFormatDateTime(R("EndDate"), "HH:mm")
                    Me.txtReserveRoomName.Text = R("ReserveRoomName").ToString
                    Me.txtCoachUserName.Text = R("CoachUserName").ToString
                    intMemberCount = R("MemberLimit")
                Next
            End If
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub update_member()
        Try
            Cursor = Cursors.WaitCursor

            Dim intProductGroupKey As Integer = 0
            Dim intProductKey As Integer = 0
            ' The selected combo item's PType chooses the filter: "P" sends a product key and "G"
            ' sends a product group key. Any other value, such as the placeholder, leaves both at
            ' 0.
            If cboProduct.fnGetSelectedRcCode().fnCode("PType") = "P" Then
                intProductGroupKey = 0
                intProductKey = cboProduct.fnGetSelectedKey
            ElseIf cboProduct.fnGetSelectedRcCode().fnCode("PType") = "G" Then
                intProductGroupKey = cboProduct.fnGetSelectedKey
                intProductKey = 0
            End If
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_SELECT_LIST",
                New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                New SqlClient.SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY),
                New SqlClient.SqlParameter("@MemberListTF", VARS_MEMBER_LIST_TF),
                New SqlClient.SqlParameter("@UserName", fnGetComboTextValue(cboUserName)),
                New SqlClient.SqlParameter("@MemberGroupKey", fnGetComboValue(cboMemberGroup)),
                New SqlClient.SqlParameter("@MemberStatus", fnGetComboTextValue(cboMemberStatus)),
                New SqlClient.SqlParameter("@ProductGroupKey", intProductGroupKey),
                New SqlClient.SqlParameter("@ProductKey", intProductKey),
                New SqlClient.SqlParameter("@SearchKeyword", txtSearchKeyword.Text.Replace("%", "")))

            ' BeginUpdate and the matching EndUpdate in Finally stop the list from redrawing for
            ' each added row, and EndUpdate still runs if the query throws.
            lvMember.BeginUpdate()
            lvMember.Items.Clear()
            If dt.Rows.Count > 0 Then
                For Each R As DataRow In dt.Rows
                    ' Image index is picked from Gender: 1 gives 10, 0 gives 9, and any other
                    ' value gives 0.
                    With lvMember.Items.Add("", IIf(R("Gender") = 1, 10, IIf(R("Gender") = 0, 9, 0)))
                        ' Turning off item styling lets the group cell keep its own back colour.
                        .UseItemStyleForSubItems = False
                        ' The whole row is kept in Tag, so sbMemberJoin can read MemberKey from it
                        ' later.
                        .Tag = New RcCode("", R)

                        .Text = R("MemberNo").ToString
                        .SubItems.Add(R("MemberName").ToString)
                        .SubItems.Add(R("NickName").ToString)
                        ' A GroupBackColor of 0 means no colour, so the cell keeps the default
                        ' background. Any other value is used as an ARGB colour.
                        If CInt(R("GroupBackColor")) <> 0 Then
                            .SubItems.Add(R("GroupName").ToString).BackColor = Color.FromArgb(R("GroupBackColor"))
                        Else
                            .SubItems.Add(R("GroupName").ToString)
                        End If

                        .SubItems.Add(fnGetMemberStatus(R("MemberStatus").ToString))
                        .SubItems.Add(R("UserName").ToString)
                        .SubItems.Add(RiverControl.RcUserLib.fnFormatDate(R("RegDate")))
                    End With
                Next
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            lvMember.EndUpdate()
            Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub update_member_join()
        Try
            Cursor = Cursors.WaitCursor
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_RESERVE_SELECT_LIST",
                New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                New SqlClient.SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY),
                New SqlClient.SqlParameter("@MemberListTF", VARS_MEMBER_LIST_TF),
                New SqlClient.SqlParameter("@ReserveTimeKey", intReserveTimeKey),
                New SqlClient.SqlParameter("@StartDate", dtpReserveDate.ToString("yyyy-MM-dd 00:00:00")),
                New SqlClient.SqlParameter("@EndDate", dtpReserveDate.ToString("yyyy-MM-dd 23:59:59")))
            lvMemberJoin.BeginUpdate()
            lvMemberJoin.Items.Clear()
            If dt.Rows.Count > 0 Then
                For Each R As DataRow In dt.Rows
                    With lvMemberJoin.Items.Add("", 0)
                        .UseItemStyleForSubItems = False
                        ' The row is kept in Tag, so sbMemberExcept can read MemberKey from it
                        ' later.
                        .Tag = New RcCode("", R)

                        .Text = R("MemberNo").ToString
                        .SubItems.Add(R("MemberName").ToString)
                        .SubItems.Add(R("Nickname").ToString)
                        If CInt(R("GroupBackColor")) <> 0 Then
                            .SubItems.Add(R("GroupName").ToString).BackColor = Color.FromArgb(R("GroupBackColor"))
                        Else
                            .SubItems.Add(R("GroupName").ToString)
                        End If
                        .SubItems.Add(fnGetMemberStatus(R("MemberStatus").ToString))
                        .SubItems.Add(R("UserName").ToString)
                        .SubItems.Add(fnFormatDate(R("RegDate")))

                    End With
                Next
            End If
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            lvMemberJoin.EndUpdate()
            ' Runs in Finally, so the count text is updated even after an error. It shows the
            ' booked row count, then the limit, for example 3 rows and a limit of 10 give 3명 /
            ' 10명.
            txtMemberCount.Text = RcUserLib.fnFormatComma(dt.Rows.Count) & "명 / " & RcUserLib.fnFormatComma(intMemberCount) & "명"
            Cursor = Cursors.Default
        End Try
    End Sub
#End Region

    Private Sub txtSearchKeyword_KeyEnter(sender As Object, e As EventArgs) Handles txtSearchKeyword.KeyEnter
        update_member()
    End Sub
    Private Sub btnKeywordSearch_Click(sender As Object, e As EventArgs) Handles btnKeywordSearch.Click
        update_member()
    End Sub
    Private Sub btnMemberJoin_Click(sender As Object, e As EventArgs) Handles btnMemberJoin.Click
        sbMemberJoin()
    End Sub

    Private Sub lvMember_DoubleClick(sender As Object, e As EventArgs) Handles lvMember.DoubleClick
        sbMemberJoin()
    End Sub

    ''' <summary>
    ''' Books each selected member into the slot, one insert call per row. Both lists are reloaded
    ''' only after the loop ends, and an exception partway through leaves earlier inserts in place
    ''' and skips the reload.
    ''' </summary>
    Private Sub sbMemberJoin()
        If lvMember.SelectedItems.Count = 0 Then
            ShowMsg("예약을 등록할 회원을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Try
            Cursor = Cursors.WaitCursor
            Dim intMemberKey As Integer = 0
            For Each lvItem As ListViewItem In lvMember.SelectedItems
                intMemberKey = fnCtype(lvItem.Tag).fnCode("MemberKey")
                Dim intKey As Integer = DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_RESERVE_INSERT",
                    New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                    New SqlClient.SqlParameter("@ReserveKey", 0),
                    New SqlClient.SqlParameter("@MemberKey", intMemberKey),
                    New SqlClient.SqlParameter("@ReserveStatus", "예약"),
                    New SqlClient.SqlParameter("@ReserveTimeKey", intReserveTimeKey),
                    New SqlClient.SqlParameter("@ReserveDate", dtpReserveDate),
                    New SqlClient.SqlParameter("@EtcMemo", ""))
                ' A returned key above 0 counts as a successful insert; only then is the work log
                ' entry added.
                If intKey > 0 Then
                    fnAddWorking(WORK_INSERT, "예약 등록", intMemberKey)
                End If
            Next
            update_member()
            update_member_join()
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnMemberExcept_Click(sender As Object, e As EventArgs) Handles btnMemberExcept.Click
        sbMemberExcept()
    End Sub

    Private Sub lvMemberJoin_DoubleClick(sender As Object, e As EventArgs) Handles lvMemberJoin.DoubleClick
        sbMemberExcept()
    End Sub

    ''' <summary>
    ''' Removes each selected booked member from this slot and date. Unlike sbMemberJoin, it logs
    ''' every row whatever the procedure returns, then reloads both lists.
    ''' </summary>
    Private Sub sbMemberExcept()
        If lvMemberJoin.SelectedItems.Count = 0 Then
            ShowMsg("예약에서 제외할 회원을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Try
            Cursor = Cursors.WaitCursor
            Dim intMemberKey As Integer = 0
            For Each lvItem As ListViewItem In lvMemberJoin.SelectedItems
                intMemberKey = fnCtype(lvItem.Tag).fnCode("MemberKey")
                ' The booking is found by member, slot and date, not by a reservation key, so the
                ' date must match the one used on insert.
                DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_RESERVE_DELETE_MEMBER",
                    New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                    New SqlClient.SqlParameter("@MemberKey", intMemberKey),
                    New SqlClient.SqlParameter("@ReserveTimeKey", intReserveTimeKey),
                    New SqlClient.SqlParameter("@ReserveDate", dtpReserveDate))
                fnAddWorking(WORK_DELETE, "회원 예약 삭제", intMemberKey)
            Next
            update_member()
            update_member_join()
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
End Class
