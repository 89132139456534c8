''' <summary>
''' Shows members as tiles in two panels: one built from the attending-members query, one from the
''' gone-home query. Both panels are rebuilt on load, on refresh, after a direct attendance entry,
''' or when the host calls UpdateListMember. Each tile keeps its data row in its Tag and shares one
''' context menu. A tile's MemberChange copies that row into the menu items and stores its key, and
''' a click pops the menu up at the mouse, so menu commands act on the last tile that raised
''' MemberChange. Hiding and member-info requests go to the host as events.
''' </summary>
Public Class ucAttendMember : Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Both refresh methods overwrite this field, so afterwards it holds only the rows of whichever
    ''' query ran last.
    ''' </summary>
    Dim dt As New DataTable
    Dim dtMenu As New DataTable
    ''' <summary>
    ''' Set by sbMemberSelect and read by both menu commands; stays 0 until a tile raises
    ''' MemberChange.
    ''' </summary>
    Dim intMemberKey As Integer = 0
    Dim intMemberSubjectIdx As Integer = 0

    ''' <summary>
    ''' The arrays have indices 0 to 800, and the build loops stop after 800 tiles. The count fields
    ''' record how many tiles the last rebuild created.
    ''' </summary>
    Dim miMember(800) As ucMemberItem
    Dim intMemberCount As Integer = 0
    Dim miHome(800) As ucMemberItem
    Dim intHomeCount As Integer = 0

    Dim FormLoadCompleteTF As Boolean = False

    Public Event MemberInfoView(intMemberKey As Integer)
    Public Event AttendMemberHide()

    Private Sub ucAttendMember_Load(sender As Object, e As EventArgs) Handles Me.Load
        FormLoadCompleteTF = True

        Call sbUpdateList_AttendMember()
        Call sbUpdateList_HomeMember()
    End Sub

    Public Sub UpdateListMember()
        Call sbUpdateList_AttendMember()
        Call sbUpdateList_HomeMember()
    End Sub

    Private Sub sbUpdateList_AttendMember()
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The returned rows must supply MemberKey, MemberName and PhotoTF here, plus MemberNo,
            ' NickName, Mobile and AttendDate, which sbMemberSelect reads later.
            dt = fnGetExecProcSelect(0,
                                     "CS_MEMBER_ATTEND_SELECT_NOWING",
                                     New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))


            Dim z As Integer = 0
            ' Disposing the previous tiles takes them out of the panel before new ones are added;
            ' on the first build the count is 0, so nothing is disposed.
            If intMemberCount > 0 Then
                For z = 0 To intMemberCount
                    If Not miMember(z) Is Nothing Then miMember(z).Dispose()
                Next
            End If

            z = 0
            If dt.Rows.Count() > 0 Then
                For Each dr As DataRow In dt.Rows
                    miMember(z) = New ucMemberItem(dr("MemberKey"), dr("MemberName").ToString(), dr("PhotoTF"))
                    With miMember(z)
                        .Parent = FlowLayoutPanel1
                        .ContextMenuStrip = ContextMenuStrip1
                        ' Wrapping the whole row lets sbMemberSelect fill the menu without another
                        ' query.
                        .Tag = New RiverControl.RcCode(dr("MemberName").ToString(), dr)

                        AddHandler .Click, AddressOf sbMemberClick
                        AddHandler .MemberChange, AddressOf sbMemberSelect
                    End With

                    z += 1
                    If z = 800 Then Exit For
                Next
            End If

            ' For example, 3 rows fill indices 0 to 2 and leave z at 3, so the header shows 3, and
            ' the next rebuild disposes indices 0 to 3.
            intMemberCount = z
            FolderAttendMember.Text = "    출석(" & intMemberCount & "명)"

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Works the same as the attend list but uses the gone-home procedure, miHome and
    ''' FlowLayoutPanel2, with the same context menu and handlers.
    ''' </summary>
    Private Sub sbUpdateList_HomeMember()
        Try
            Me.Cursor = Cursors.WaitCursor
            dt = fnGetExecProcSelect(0,
                                     "CS_MEMBER_ATTEND_SELECT_HOMEGO",
                                     New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))


            Dim z As Integer = 0
            If intHomeCount > 0 Then
                For z = 0 To intHomeCount
                    If Not miHome(z) Is Nothing Then miHome(z).Dispose()
                Next
            End If

            z = 0
            If dt.Rows.Count() > 0 Then
                For Each dr As DataRow In dt.Rows
                    miHome(z) = New ucMemberItem(dr("MemberKey"), dr("MemberName").ToString(), dr("PhotoTF"))
                    With miHome(z)
                        .Parent = FlowLayoutPanel2
                        .ContextMenuStrip = ContextMenuStrip1
                        .Tag = New RiverControl.RcCode(dr("MemberName").ToString(), dr)

                        AddHandler .Click, AddressOf sbMemberClick
                        AddHandler .MemberChange, AddressOf sbMemberSelect
                    End With

                    z += 1
                    If z = 800 Then Exit For
                Next
            End If

            intHomeCount = z
            FolderHomeMember.Text = "    다녀감(" & intHomeCount & "명)"

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Call sbUpdateList_AttendMember()
        Call sbUpdateList_HomeMember()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' The control never hides itself; it raises the event only when the user answers Yes.
        If (ShowMsg("출입 회원 목록을 숨기겠습니까? 환경설정 - 시스템설정에서 다시 표시할 수 있습니다.",
            MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = Windows.Forms.DialogResult.Yes) Then
            RaiseEvent AttendMemberHide()
        End If
    End Sub

    Private Sub sbMemberSelect(sender As Object, e As EventArgs)
        Try
            ' Recovers the RcCode that was put in the tile's Tag when the list was built.
            Dim rc As RiverControl.RcCode = RiverControl.RcCode.fnCtype(CType(sender, ucMemberItem).Tag)

            intMemberKey = rc.fnCodeRow("MemberKey")
            mnuMemberNo.Text = rc.fnCodeRow("MemberNo").ToString()
            mnuMemberName.Text = rc.fnCodeRow("MemberName").ToString()
            mnuNickName.Text = rc.fnCodeRow("NickName").ToString()
            mnuMobile.Text = RiverControl.RcUserLib.fnFormatPhoneNumber(rc.fnCodeRow("Mobile").ToString())
            ' Only the hour and minute of the attendance time are shown.
            mnuAttendDate.Text = RiverControl.RcUserLib.fnFormatDateTime(rc.fnCodeRow("AttendDate"), "HH:mm")


            rc = Nothing

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub sbMemberClick(sender As Object, e As EventArgs)
        Try
            ' Every tile's menu is the shared ContextMenuStrip1, shown at the screen position of
            ' the mouse.
            CType(sender, ucMemberItem).ContextMenuStrip.Show(MousePosition)

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub mnuMemberInfo_Click(sender As Object, e As EventArgs) Handles mnuMemberInfo.Click
        RaiseEvent MemberInfoView(intMemberKey)
        ' The popup opens even though the host has already been told through MemberInfoView.
        Call fnMemberPopup(ParentForm, intMemberKey)
    End Sub

    Private Sub mnuAttendDirect_Click(sender As Object, e As EventArgs) Handles mnuAttendDirect.Click
        Try
            ' Records attendance for the stored member key with type 1, an empty result and the
            ' current time. Both lists are then rebuilt so the member shows in the right panel. If
            ' the call fails, the error is reported and the refresh is skipped.
            Call fnGetExecProcScalar(0,
                                     "CS_MEMBER_ATTEND_INSERT",
                                     New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                     New SqlClient.SqlParameter("@MemberKey", intMemberKey),
                                     New SqlClient.SqlParameter("@AttendType", 1),
                                     New SqlClient.SqlParameter("@AttendResult", ""),
                                     New SqlClient.SqlParameter("@AttendDate", Now()))

            Call sbUpdateList_AttendMember()
            Call sbUpdateList_HomeMember()


        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub
End Class
