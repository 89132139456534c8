' Shows a searchable, sortable member list beside a detail panel, and sends member actions such as
' add, modify, delete, payment and attendance through shared helper modules. A search starts in
' update_list, which reads the filter combos on the UI thread and passes their values to
' BackgroundWorkerList. The DataTable the worker returns is kept in dt and drawn by
' update_listview in pages of 200 rows, and further pages load as the user scrolls. The selected
' row's MemberKey is held in intMemberKey and pushed to UcMemberInfoDetail1. Most action handlers
' reload the list or the detail panel only when their helper reports success, and filter choices,
' search option and list width are saved to My.Settings and restored on Load.
Imports System.Data.SqlClient
Imports RiverControl

Public Class ucMemberInfo
    ''' <summary>
    ''' Holds the full query result, while lvMember may show only some of it; comparing the item
    ''' count with dt.Rows.Count tells whether more pages remain.
    ''' </summary>
    Dim dt As New DataTable
    ''' <summary>
    ''' Rebuilt from dt on every update_listview call so the current sort applies to each page.
    ''' </summary>
    Dim dv As New DataView
    ''' <summary>
    ''' Zero means no member is selected; delete and the popup check for that before acting.
    ''' </summary>
    Dim intMemberKey As Integer = 0
    ''' <summary>
    ''' One-shot keyword from the constructor or property: update_list uses it in place of the text
    ''' box for a single search and then clears it.
    ''' </summary>
    Dim strSeedKeyword As String = ""
    ''' <summary>
    ''' Position in dv of the next row update_listview will add; reset to 0 whenever lvMember is
    ''' cleared.
    ''' </summary>
    Dim intCurIndex As Integer = 0
    ''' <summary>
    ''' strSort holds a column name and strAscDsc holds " ASC" or " DESC" with a leading space, so
    ''' joining them gives a DataView sort such as "MemberName DESC"; both empty means unsorted.
    ''' </summary>
    Dim strSort As String = ""
    Dim strAscDsc As String = ""
    Public Event MemberPhoneCall(ByVal intMemberKey As Integer, ByVal strPhoneNumber As String)
    ''' <summary>
    ''' Keeps update_list from querying until Load has filled every combo, so selection changes
    ''' raised while the combos are being populated do not start searches with half-built filters.
    ''' </summary>
    Dim FORM_LOAD_COMPLETE_TF As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The key and keyword are only stored here; Load applies them, the keyword to the first query
    ''' and the key to the detail panel.
    ''' </summary>
    Public Sub New(ByVal InMemberKey As Integer, Optional ByVal SearchKeyword As String = "")
        InitializeComponent()
        intMemberKey = InMemberKey
        strSeedKeyword = SearchKeyword
    End Sub

    ''' <summary>
    ''' The setter fills the detail panel at once, but the list row is only highlighted when
    ''' update_listview next draws that member.
    ''' </summary>
    Public Property fnSetMemberKey As Integer
        Get
            Return intMemberKey
        End Get
        Set(value As Integer)
            intMemberKey = value
            UcMemberInfoDetail1.fnSetMemberKey(intMemberKey)
        End Set
    End Property

    ''' <summary>
    ''' Only stored; it takes effect on the next update_list and is cleared there.
    ''' </summary>
    Public Property fnSetSearchKeyword As String
        Get
            Return strSeedKeyword
        End Get
        Set(value As String)
            strSeedKeyword = value
        End Set
    End Property


    Private Sub ucMemberInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'cboMemberStatus 
        FUNC_COMBO.fnSetAutoComboMemberStatus(cboMemberStatus, "회원 등록 상태", 1)
        ' Restores the status selection that update_list saved last time.
        cboMemberStatus.SelectedIndex = My.Settings.CONFIG_MEMBERINFO_STATUS
        'cboProduct 
        FUNC_COMBO.fnSetAutoComboProduct(cboProduct, "프로그램 선택")
        'cboUserName 
        FUNC_COMBO.fnSetAutoComboLoginUserName(cboUserName, "코치 선택")
        'cboMemberGroup
        FUNC_COMBO.fnSetAutoComboGroup(cboMemberGroup, "그룹 선택")

        ' The codes run 0, 1, 3, 4, 2, 5, 6, 7 while the saved setting is the list position, so
        ' reordering these lines would change which option a saved index restores.
        cboSearchOption.Items.Add(New RiverControl.RcCode("통합 검색", 0))
        cboSearchOption.Items.Add(New RiverControl.RcCode("이름", 1))
        cboSearchOption.Items.Add(New RiverControl.RcCode("별명", 3))
        cboSearchOption.Items.Add(New RiverControl.RcCode("전화번호", 4))
        cboSearchOption.Items.Add(New RiverControl.RcCode("회원번호", 2))
        cboSearchOption.Items.Add(New RiverControl.RcCode("회사", 5))
        cboSearchOption.Items.Add(New RiverControl.RcCode("메모", 6))
        cboSearchOption.Items.Add(New RiverControl.RcCode("기타정보", 7))
        cboSearchOption.SelectedIndex = My.Settings.CONFIG_MEMBERINFO_SEARCHOPT

        ' Restores the panel width saved by Splitter1_SplitterMoved, keeping the current height.
        pnlListSize.Size = New Size(My.Settings.CONFIG_MEMBERINFO_LIST_SIZE, pnlListSize.Size.Height)

        ' Column order and widths are applied before any rows exist, so every page is drawn into
        ' the user's layout.
        fnSetListViewColumnItem()
        If VARS.VAR_ETC1_NAME.Length > 0 Then chEtcInfo1.Text = VARS.VAR_ETC1_NAME
        If VARS.VAR_ETC2_NAME.Length > 0 Then chEtcInfo2.Text = VARS.VAR_ETC2_NAME

        btnMemberAdd.Enabled = VARS.VARS_PERMIT_MEMBER_ADD_TF
        btnMemberModify.Enabled = VARS.VARS_PERMIT_MEMBER_ADD_TF
        btnMemberRemove.Enabled = VARS.VARS_PERMIT_MEMBER_REMOVE_TF
        btnSmsSend.Enabled = VARS.VARS_SMS_TF

        ' The flag is raised only after all combos are filled, and then a single update_list runs
        ' the first query.
        FORM_LOAD_COMPLETE_TF = True
        update_list()
        ' The list loads asynchronously, so the detail panel is filled now rather than waiting for
        ' the member's row to appear.
        If intMemberKey > 0 Then
            UcMemberInfoDetail1.fnSetMemberKey(intMemberKey)
        End If
    End Sub

    Public Sub fnCallRefresh()
        update_list()
    End Sub

    Public Sub fnCallMemberInfoPopup()
        If intMemberKey > 0 Then FUNC_MEMBER.fnMemberPopup(Me.ParentForm, intMemberKey)
    End Sub

    ''' <summary>
    ''' Walks through a series of modal hints. Each step highlights a group of buttons with
    ''' fnHelpButton, shows the message near them at y 44, and removes the highlight after the
    ''' dialog closes. One frmHelp instance is reused for every step and disposed at the end.
    ''' </summary>
    Public Sub fnCallTutorialMode()
        Dim frmHelp As New frmTutorialMessage()
        btnMemberAdd.fnHelpButton = True
        btnMemberModify.fnHelpButton = True
        btnMemberRemove.fnHelpButton = True
        frmHelp.fnSetMessage("이 버튼은 새로운 회원을 등록하고, 선택한 회원을 수정, 삭제할 수 있습니다.")
        frmHelp.Location = Me.PointToScreen(New Point(160, 44))
        frmHelp.ShowDialog()
        btnMemberAdd.fnHelpButton = False
        btnMemberModify.fnHelpButton = False
        btnMemberRemove.fnHelpButton = False

        btnProgramAdd.fnHelpButton = True
        btnPaymentAdd.fnHelpButton = True
        btnMemberAttend.fnHelpButton = True
        btnMemberReserve.fnHelpButton = True
        btnMemberRefund.fnHelpButton = True
        btnDelayAdd.fnHelpButton = True
        btnMemberBodyAdd.fnHelpButton = True
        btnMemberPointAdd.fnHelpButton = True
        frmHelp.fnSetMessage("이 버튼들은 회원을 선택하고, 선택한 회원에게 프로그램을 등록하거나 납부 처리, 출입 등의 정보를 등록하는 작업을 합니다.")
        frmHelp.Location = Me.PointToScreen(New Point(416, 44))
        frmHelp.ShowDialog()
        btnProgramAdd.fnHelpButton = False
        btnPaymentAdd.fnHelpButton = False
        btnMemberAttend.fnHelpButton = False
        btnMemberReserve.fnHelpButton = False
        btnMemberRefund.fnHelpButton = False
        btnDelayAdd.fnHelpButton = False
        btnMemberBodyAdd.fnHelpButton = False
        btnMemberPointAdd.fnHelpButton = False

        ' The SMS and add steps run only when the button is visible and enabled, so users without
        ' that permission skip them.
        If btnSmsSend.Visible And btnSmsSend.Enabled Then
            btnSmsSend.fnHelpButton = True
            frmHelp.fnSetMessage("엔트로FIT의 모든 창에서 [메시지] 버튼을 클릭하면, 해당 리스트의 회원에게 메시지를 보낼 수 있습니다.")
            frmHelp.Location = Me.PointToScreen(New Point(btnSmsSend.Location.X, 44))
            frmHelp.ShowDialog()
            btnSmsSend.fnHelpButton = False
        End If

        btnExcel.fnHelpButton = True
        frmHelp.fnSetMessage("엔트로FIT의 모든 창에서 [엑셀] 버튼을 클릭하면, 해당 리스트를 엑셀 파일로 저장할 수 있습니다." & vbCrLf & "예를 들어 주소록에서 엑셀로 저장시 주소 정보가 저장되며, 예약 목록에서 저장시 예약 정보가 엑셀 파일로 저장됩니다.")
        frmHelp.Location = Me.PointToScreen(New Point(btnExcel.Location.X, 44))
        frmHelp.ShowDialog()
        btnExcel.fnHelpButton = False

        btnMemberInfoPopup.fnHelpButton = True
        frmHelp.fnSetMessage("이 버튼은 회원이 표시되는 모든 창에서 있으며, [회원정보] 버튼을 클릭하면, 회원 정보를 새 창으로 표시합니다. 어떤 화면에서든 이 버튼을 클릭하여 회원 정보를 팝업으로 확인할 수가 있습니다.")
        frmHelp.Location = Me.PointToScreen(New Point(btnMemberInfoPopup.Location.X, 44))
        frmHelp.ShowDialog()
        btnMemberInfoPopup.fnHelpButton = False

        If btnMemberAdd.Visible And btnMemberAdd.Enabled Then
            btnMemberAdd.fnHelpButton = True
            frmHelp.fnSetMessage("이제 회원 등록 버튼을 클릭하여, 새로운 회원을 등록해 보겠습니다.")
            frmHelp.Location = Me.PointToScreen(New Point(btnMemberAdd.Location.X, 44))
            frmHelp.ShowDialog()
            btnMemberAdd.fnHelpButton = False
            ' The tutorial ends by starting the add-member flow as if the button had been clicked.
            btnMemberAdd.PerformClick()
        End If
        frmHelp.Dispose()

    End Sub

    Private Sub update_list()
        If FORM_LOAD_COMPLETE_TF = False Then Exit Sub

        ' While a query is running, a new request is dropped without notice, and any pending seed
        ' keyword stays for the next call.
        If BackgroundWorkerList.IsBusy <> True Then
            Try
                ' Settings are saved in their own Try so a save failure does not stop the search.
                My.Settings.CONFIG_MEMBERINFO_STATUS = cboMemberStatus.SelectedIndex
                My.Settings.CONFIG_MEMBERINFO_SEARCHOPT = cboSearchOption.SelectedIndex
                My.Settings.Save()
            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(Me.Text, ex)
            End Try

            Try
                Me.Cursor = Cursors.WaitCursor
                If strSeedKeyword.Length = 0 Then strSeedKeyword = txtSearchKeyword.Text
                '상품 정보 선택 및 코드 정의 추가
                Dim intProductGroupKey As Integer = 0   '상품그룹
                Dim intProductKey As Integer = 0        '상품
                ' Product combo entries carry a PType code: "P" passes the item as a product key
                ' and "G" as a product group key; any other entry, such as the prompt item, leaves
                ' both at 0.
                If cboProduct.fnGetSelectedRcCode.fnCode("PType") = "P" Then           '상품으로 선택됨.
                    intProductGroupKey = 0
                    intProductKey = cboProduct.fnGetSelectedKey
                ElseIf cboProduct.fnGetSelectedRcCode.fnCode("PType") = "G" Then    '상품그룹으로 선택됨.
                    intProductGroupKey = cboProduct.fnGetSelectedKey
                    intProductKey = 0
                End If

                ' The values are gathered here because the worker thread must not touch controls.
                ' DoWork reads them by position 0 to 5, so this order must match it, and %
                ' characters are removed from the keyword first.
                BackgroundWorkerList.RunWorkerAsync(New Object() {
                    RcCode.fnGetComboTextValue(cboUserName),
                    RcCode.fnGetComboValue(cboMemberGroup),
                    RcCode.fnGetComboTextValue(cboMemberStatus),
                    intProductGroupKey,
                    intProductKey,
                    strSeedKeyword.Replace("%", "")})
                strSeedKeyword = ""
            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(Me.Text, ex)
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub BackgroundWorker2_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerList.DoWork
        ' Runs off the UI thread, so it uses only the values passed in from update_list.
        Dim args As Object() = CType(e.Argument, Object())
        ' The login context comes from VARS, and the returned DataTable becomes e.Result; any
        ' exception here reaches RunWorkerCompleted as e.Error.
        e.Result = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_SELECT_LIST", New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
            New SqlParameter("@LoginUserKey", VARS.VARS_LOGIN_LOGINUSER_KEY),
            New SqlParameter("@MemberListTF", VARS.VARS_MEMBER_LIST_TF),
            New SqlParameter("@UserName", args(0)),
            New SqlParameter("@MemberGroupKey", args(1)),
            New SqlParameter("@MemberStatus", args(2)),
            New SqlParameter("@ProductGroupKey", args(3)),
            New SqlParameter("@ProductKey", args(4)),
            New SqlParameter("@SearchKeyword", args(5))
        )
    End Sub

    Private Sub BackgroundWorkerList_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerList.RunWorkerCompleted
        ' On failure the old dt and list stay as they were, and the cursor is reset here because
        ' update_listview, which normally resets it, is not reached.
        If e.Error IsNot Nothing Then
            FUNC_COMMON.fnErrorReport(Me.Text, e.Error)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' The list is rebuilt after the worker finishes, from the dt it returned.
        dt = CType(e.Result, DataTable)
        ' A new result replaces dt entirely, so paging restarts from row 0 on a cleared list.
        intCurIndex = 0
        lvMember.Items.Clear()
        update_listview()
    End Sub

    ''' <summary>
    ''' Appends rows starting at intCurIndex and stops after 200 unless blnLoadAllTF is set. With
    ''' 450 rows, successive calls add rows 0–199, 200–399 and 400–449. Existing items are kept, so
    ''' callers that change the order must clear the list first.
    ''' </summary>
    Private Sub update_listview(Optional blnLoadAllTF As Boolean = False)
        Try
            Me.Cursor = Cursors.WaitCursor
            Me.lvMember.BeginUpdate()
            Dim intCount As Integer = 0
            Dim intCounter As Integer = 0
            Dim strPayDate As String = ""

            ' The view is rebuilt with the same sort each call, so later pages continue the order
            ' of earlier ones as long as dt and the sort are unchanged.
            dv = New DataView(dt)
            dv.Sort = strSort & strAscDsc
            If dv.Count > 0 Then
                For intCount = intCurIndex To dv.Count - 1
                    Dim drv As DataRowView = dv.Item(intCount)
                    ' Image index from Gender: 1 gives 10, 0 gives 9, anything else 0.
                    Dim li As Object = lvMember.Items.Add("", IIf(drv("Gender") = 1, 10, IIf(drv("Gender") = 0, 9, 0)))
                    ' Per-subitem colours set below only show when this is False.
                    li.UseItemStyleForSubItems = False
                    ' The tag wraps the DataRow; lvMember_SelectedIndexChanged reads MemberKey
                    ' back from it.
                    li.Tag = New RcCode("", drv.Row)
                    li.Text = drv("MemberNo").ToString
                    ' Sub-items are positional, so fields are added in column order, and a branch
                    ' with nothing to show adds an empty string to keep later columns aligned.
                    With li.SubItems
                        .Add(drv("MemberName").ToString)
                        .Add(drv("NickName").ToString)
                        .Add(FUNC_MEMBER.fnGetMemberStatus(drv("MemberStatus").ToString))

                        ' A GroupBackColor of 0 means no colour; any other value is used as an
                        ' ARGB background for the group cell.
                        If CInt(drv("GroupBackColor")) <> 0 Then
                            .Add(drv("GroupName").ToString).BackColor = Color.FromArgb(CInt(drv("GroupBackColor")))
                        Else
                            .Add(drv("GroupName").ToString)
                        End If

                        Select Case CInt(drv("Gender"))
                            Case 1
                                .Add("남").ForeColor = Color.DodgerBlue
                            Case 0
                                .Add("여").ForeColor = Color.OrangeRed
                            Case Else
                                .Add("모름").ForeColor = Color.Silver
                        End Select

                        ' AgeRange is a decade bucket: -1 is blank, 0 to 80 get a label whose
                        ' green falls by 20 per step, and any other value is shown as the number
                        ' itself.
                        Select Case CInt(drv("AgeRange"))
                            Case Is = -1
                                .Add("")
                            Case Is = 0
                                .Add("영유아").ForeColor = Color.FromArgb(0, 250, 50)
                            Case Is = 10
                                .Add("10대").ForeColor = Color.FromArgb(0, 230, 50)
                            Case Is = 20
                                .Add("20대").ForeColor = Color.FromArgb(0, 210, 50)
                            Case Is = 30
                                .Add("30대").ForeColor = Color.FromArgb(0, 190, 50)
                            Case Is = 40
                                .Add("40대").ForeColor = Color.FromArgb(0, 170, 50)
                            Case Is = 50
                                .Add("50대").ForeColor = Color.FromArgb(0, 150, 50)
                            Case Is = 60
                                .Add("60대").ForeColor = Color.FromArgb(0, 130, 50)
                            Case Is = 70
                                .Add("70대").ForeColor = Color.FromArgb(0, 110, 50)
                            Case Is = 80
                                .Add("80대").ForeColor = Color.FromArgb(0, 90, 50)
                            Case Else
                                .Add(CInt(drv("AgeRange"))).ForeColor = Color.FromArgb(0, 70, 50)
                        End Select

                        .Add(RcUserLib.fnFormatPhoneNumber(drv("Mobile").ToString))
                        .Add(RcUserLib.fnFormatPhoneNumber(drv("TelNum").ToString))
                        .Add(drv("MemberAddr").ToString)
                        .Add(drv("EtcInfo1").ToString)
                        .Add(drv("EtcInfo2").ToString)
                        .Add(drv("CompanyTitle").ToString)
                        .Add(drv("JobPart").ToString)
                        .Add(drv("JobPosition").ToString)
                        ' The product colour is applied only when a product name exists.
                        If drv("ProductName").ToString.Length > 0 Then
                            .Add(drv("ProductName").ToString).ForeColor = Color.FromArgb(CInt(drv("ProductColor")))
                        Else
                            .Add("")
                        End If

                        ' A null EndDate means no product period, and the Else branch adds two
                        ' blanks for the end date and remaining count columns.
                        If drv("EndDate") IsNot DBNull.Value Then
                            strPayDate = RcUserLib.fnFormatDate(CDate(drv("EndDate")))
                            '진행(녹색), 종료(주황)
                            If drv("ProductStatus").ToString = "진행" Then
                                .Add(strPayDate).ForeColor = Color.MediumSeaGreen
                            ElseIf drv("ProductStatus").ToString = "종료" Then
                                .Add(strPayDate).ForeColor = Color.OrangeRed
                            Else
                                .Add(strPayDate)
                            End If
                            '무제한
                            If CBool(drv("UnlimitTF")) Then
                                .Add("무제한").ForeColor = Color.OrangeRed
                            Else
                                ' A count of 0 or less shows blank.
                                If CInt(drv("RemainCount")) > 0 Then
                                    .Add(drv("RemainCount"))
                                Else
                                    .Add("")
                                End If
                            End If

                        Else
                            .Add("")
                            .Add("")
                        End If


                        ' AttendType -1 shows blank; 0 and 1 get different prefixes and colours,
                        ' followed by the time of AttendDate.
                        If CInt(drv("AttendType")) = -1 Then
                            .Add("")
                        Else
                            Select Case CInt(drv("AttendType"))
                                Case 0
                                    .Add("입" & RcUserLib.fnFormatTime(CDate(drv("AttendDate")))).ForeColor = Color.DodgerBlue
                                Case 1
                                    .Add("출" & RcUserLib.fnFormatTime(CDate(drv("AttendDate")))).ForeColor = Color.OrangeRed
                            End Select
                        End If

                        .Add(RcUserLib.fnFormatComma(drv("MemberPoint").ToString))
                        ' Trim drops the separator when one part is empty, and Replace collapses a
                        ' double space; for example "" and "12" give " 12", which becomes "12".
                        .Add((drv("CarName").ToString & " " & drv("CarNumber").ToString).Trim.Replace("  ", " "))
                        .Add(RcUserLib.fnFormatDate(CDate(drv("RegDate"))))
                    End With

                    ' The current member is reselected and scrolled into view when its row is
                    ' drawn, including on later pages.
                    If intMemberKey = CInt(drv("MemberKey")) Then
                        li.Selected = True
                        li.EnsureVisible()
                    End If

                    li = Nothing
                    ' Advanced in load-all mode too, so sbLoadMoreList and the Excel check see how
                    ' many rows are already drawn.
                    intCurIndex += 1
                    If blnLoadAllTF = False Then
                        intCounter += 1
                        ' Page size of 200 rows for normal loading.
                        If intCounter = 200 Then Exit For
                    End If
                Next
            End If

            ' Shows the total number of rows returned, not the number drawn so far.
            txtMemberCount.Text = RcUserLib.fnFormatComma(CStr(dt.Rows.Count)) & "명"
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            ' In Finally so that an exception partway through a row cannot leave the list frozen
            ' in BeginUpdate or keep the wait cursor.
            Me.lvMember.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub lvMember_MouseWheel(sender As Object, e As MouseEventArgs) Handles lvMember.MouseWheel
        sbLoadMoreList()
    End Sub

    Private Sub lvMember_ItemMouseHover(sender As Object, e As ListViewItemMouseHoverEventArgs) Handles lvMember.ItemMouseHover
        sbLoadMoreList()
    End Sub

    Private Sub lvMember_KeyUp(sender As Object, e As KeyEventArgs) Handles lvMember.KeyUp
        If e.KeyCode = Keys.Next Or e.KeyCode = Keys.Down Then
            sbLoadMoreList()
        ElseIf e.KeyData = Keys.Delete Then
            sbMemberDel()
        End If
    End Sub

    ''' <summary>
    ''' Called on wheel, hover, Down and PageDown. It loads the next page when the top visible item
    ''' is within about one screen of the last drawn item, using height/12 as the number of visible
    ''' rows. Example: with 200 items and a height of 600, the limit is 50, so a page loads once
    ''' TopItem.Index passes 150.
    ''' </summary>
    Private Sub sbLoadMoreList()
        If lvMember.Items.Count < dt.Rows.Count Then
            If lvMember.TopItem.Index > lvMember.Items.Count - CInt(lvMember.Size.Height / 12) Then
                update_listview()
            End If
        End If
    End Sub

    Private Sub lvMember_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lvMember.ColumnClick
        ' Sorting only redraws from dt without a new query, so the list is emptied and paging
        ' restarts from the first row in the new order.
        intCurIndex = 0
        lvMember.Items.Clear()

        ' Column tags carry a two-character prefix before the field name; four names differ from
        ' the result's columns and are mapped to them.
        Dim strColumn As String = lvMember.Columns(e.Column).Tag.ToString.Substring(2)
        If strColumn = "PayDate" Then strColumn = "EndDate"
        If strColumn = "Point" Then strColumn = "MemberPoint"
        If strColumn = "MemberGroup" Then strColumn = "GroupName"
        If strColumn = "Attend" Then strColumn = "AttendDate"

        ' Clicking the same column toggles direction and a new column starts ascending; for
        ' example, two clicks on MemberName give "MemberName ASC" and then "MemberName DESC".
        If strSort = strColumn Then
            Select Case strAscDsc.Trim
                Case "", "ASC"
                    strAscDsc = " DESC"
                Case Else
                    strAscDsc = " ASC"
            End Select
        Else
            strSort = strColumn
            strAscDsc = " ASC"
        End If
        update_listview()
    End Sub

    ''' <summary>
    ''' Changing the group runs the query again with the new filter.
    ''' </summary>
    Private Sub cboMemberLevel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMemberGroup.SelectedIndexChanged
        update_list()
    End Sub

    Private Sub txtSearchKeyword_KeyEnter(sender As Object, e As EventArgs) Handles txtSearchKeyword.KeyEnter
        update_list()
    End Sub

    Private Sub btnKeywordSearch_Click(sender As Object, e As EventArgs) Handles btnKeywordSearch.Click
        update_list()
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        ' Clearing the box makes the refresh search without the typed keyword, though a pending
        ' seed keyword still applies.
        txtSearchKeyword.Text = ""
        update_list()
    End Sub

    Private Sub btnMemberInfoPopup_Click(sender As Object, e As EventArgs) Handles btnMemberInfoPopup.Click
        FUNC_MEMBER.fnMemberPopup(Me.ParentForm, intMemberKey)
    End Sub

    ''' <summary>
    ''' The list is reloaded only when the helper reports that a member was added.
    ''' </summary>
    Private Sub btnMemberAdd_Click(sender As Object, e As EventArgs) Handles btnMemberAdd.Click
        If FUNC_MEMBER.fnMemberAdd("") Then update_list()
    End Sub

    Private Sub btnMemberModify_Click(sender As Object, e As EventArgs) Handles btnMemberModify.Click
        sbMemberModify()
    End Sub

    Private Sub lvMember_DoubleClick(sender As Object, e As EventArgs) Handles lvMember.DoubleClick
        sbMemberModify()
    End Sub

    ''' <summary>
    ''' Shared by the button and by double-clicking a row; the list is reloaded only when the edit
    ''' succeeds.
    ''' </summary>
    Private Sub sbMemberModify()
        If FUNC_MEMBER.fnMemberModify(Me.ParentForm, intMemberKey) Then update_list()
    End Sub

    Private Sub btnMemberRemove_Click(sender As Object, e As EventArgs) Handles btnMemberRemove.Click
        sbMemberDel()
    End Sub

    ''' <summary>
    ''' Also reached with the Delete key from the list.
    ''' </summary>
    Private Sub sbMemberDel()
        If intMemberKey = 0 Then
            FUNC_MSGBOX.ShowMsg("삭제할 고객을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Any answer other than No goes ahead with the deletion.
        If FUNC_MSGBOX.ShowMsg("선택한 고객을 삭제하시겠습니까? 삭제된 데이터는 복구할 수 없습니다." & vbCrLf & "(마지막 확인 질문입니다.)", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> DialogResult.No Then
            ' In test mode the member with key 1 cannot be deleted.
            If VARS.VARS_LOGIN_TEST_MODE_TF = True Then
                If intMemberKey = 1 Then
                    FUNC_MSGBOX.ShowMsg("선택한 테스트용 회원 정보는 삭제할 수 없습니다.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If
            Try
                If FUNC_MEMBER.fnMemberRemove(intMemberKey) Then
                    FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_DELETE, "회원 삭제(" & UcMemberInfoDetail1.fnGetMemberName() & ")", 0)
                    ' The key is cleared before the reload so the deleted member is not reselected
                    ' when rows are drawn.
                    intMemberKey = 0
                    update_list()
                    UcMemberInfoDetail1.fnSetMemberKey(0)
                End If
            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Program and payment changes reload both the list and the detail panel, while the handlers
    ''' below reload only the detail panel, leaving list columns as they were until the next search.
    ''' </summary>
    Private Sub btnProgramAdd_Click(sender As Object, e As EventArgs) Handles btnProgramAdd.Click
        If FUNC_MEMBER.fnMemberProgramAdd(intMemberKey) Then
            update_list()
            UcMemberInfoDetail1.fnSetMemberKey(intMemberKey)
        End If
    End Sub

    Private Sub btnPaymentAdd_Click(sender As Object, e As EventArgs) Handles btnPaymentAdd.Click
        If FUNC_MEMBER.fnMemberPaymentAdd(intMemberKey) Then
            update_list()
            UcMemberInfoDetail1.fnSetMemberKey(intMemberKey)
        End If
    End Sub

    Private Sub btnMemberAttend_Click(sender As Object, e As EventArgs) Handles btnMemberAttend.Click
        If FUNC_ATTEND.fnMemberAttendAdd(intMemberKey, 0, 0) Then UcMemberInfoDetail1.fnSetMemberKey(intMemberKey)
    End Sub


    Private Sub btnMemberReserve_Click(sender As Object, e As EventArgs) Handles btnMemberReserve.Click
        If FUNC_RESERVE.fnMemberReserveAdd(intMemberKey) Then UcMemberInfoDetail1.fnSetMemberKey(intMemberKey)
    End Sub

    Private Sub btnMemberRefund_Click(sender As Object, e As EventArgs) Handles btnMemberRefund.Click
        If FUNC_MEMBER.fnMemberRefundAdd(intMemberKey) Then UcMemberInfoDetail1.fnSetMemberKey(intMemberKey)
    End Sub

    Private Sub btnDelayAdd_Click(sender As Object, e As EventArgs) Handles btnDelayAdd.Click
        If FUNC_DELAY.fnMemberDelayAdd(intMemberKey, 0) Then UcMemberInfoDetail1.fnSetMemberKey(intMemberKey)
    End Sub

    Private Sub btnBodyAdd_Click(sender As Object, e As EventArgs) Handles btnMemberBodyAdd.Click
        If FUNC_BODY.fnMemberBodyAdd(intMemberKey, 0) Then UcMemberInfoDetail1.fnSetMemberKey(intMemberKey)
    End Sub

    Private Sub btnMemberPointAdd_Click(sender As Object, e As EventArgs) Handles btnMemberPointAdd.Click
        If FUNC_POINT.fnMemberPointAdd(intMemberKey, 0) Then UcMemberInfoDetail1.fnSetMemberKey(intMemberKey)
    End Sub

    Private Sub btnSmsSend_Click(sender As Object, e As EventArgs) Handles btnSmsSend.Click
        ' The list view itself is passed, so the helper works from the rows currently shown.
        FUNC_MEMBER.fnMemberSmsSend(Me.ParentForm, lvMember, False)
    End Sub

    Private Sub btnMemberAuth_Click(sender As Object, e As EventArgs) Handles btnMemberAuth.Click
        FUNC_MEMBER.fnMemberAuth(Me.ParentForm, intMemberKey)
    End Sub

    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        ' The export uses the rows drawn in lvMember: if pages remain, the user is offered a full
        ' load, and declining exports only the rows already drawn.
        If lvMember.Items.Count < dt.Rows.Count Then
            If FUNC_MSGBOX.ShowMsg("목록에 모든 회원을 불러옵니다. 회원 수에 따라서 수분의 시간이 소요될 수 있습니다." & vbCrLf & "계속하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = DialogResult.Yes Then
                update_listview(True)
            End If
        End If
        RcExcel.fnExcelOutput(lvMember, "회원정보", My.Settings.CONFIG_EXCEL_CODEPAGE)
        FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "회원 정보 엑셀 변환", 0)
    End Sub

    Private Sub btnMemberExcelAdd_Click(sender As Object, e As EventArgs) Handles btnMemberExcelAdd.Click
        sbMemberExcelAdd()
    End Sub

    Private Sub txtMemberExcelAdd_Click(sender As Object, e As EventArgs) Handles txtMemberExcelAdd.Click
        sbMemberExcelAdd()
    End Sub

    ''' <summary>
    ''' The list is reloaded only when the import dialog returns OK.
    ''' </summary>
    Private Sub sbMemberExcelAdd()
        Try
            Using frmAddByExcel As New frmMemberAddByExcel("")
                If frmAddByExcel.ShowDialog = DialogResult.OK Then
                    update_list()
                End If
            End Using
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnListColumnModify_Click(sender As Object, e As EventArgs) Handles btnListColumnModify.Click
        sbListColumnModify()
    End Sub

    Private Sub txtListColumnModify_Click(sender As Object, e As EventArgs) Handles txtListColumnModify.Click
        sbListColumnModify()
    End Sub

    ''' <summary>
    ''' The column layout is reapplied only when the layout dialog returns OK.
    ''' </summary>
    Private Sub sbListColumnModify()
        Try
            Using frmColumnModify As New frmListColumnModify
                If frmColumnModify.ShowDialog = DialogResult.OK Then
                    fnSetListViewColumnItem()
                End If
            End Using
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the user's saved layout. Each layout row is matched to a column by Tag and given the
    ''' row's position as DisplayIndex. A column is hidden by setting its width to 0, and a stored
    ''' width is restored only for a column that is currently at 0, so widths the user resized by
    ''' hand are kept.
    ''' </summary>
    Private Sub fnSetListViewColumnItem()
        Dim intOrder As Integer = 0
        Try
            Me.Cursor = Cursors.WaitCursor
            ' This local dt shadows the field, so the member data stays untouched.
            Dim dt As DataTable = DBCONN.fnGetExecProcSelect(0, "CS_VITAMIN_LISTCOLUMN_USERSET_SELECT",
                New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY))
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    For Each Column As ColumnHeader In lvMember.Columns
                        If Column.Tag.ToString = row("ColumnName").ToString Then
                            ' A column already placed at a lower position than the current order
                            ' is left where it is.
                            If Column.DisplayIndex < intOrder Then Exit For
                            Column.DisplayIndex = intOrder
                            If CBool(row("ViewTF")) = False Then
                                Column.Width = 0
                                Exit For
                            ElseIf Column.Width = 0 Then
                                Column.Width = CInt(row("ColumnWidth"))
                            End If
                            Exit For
                        End If
                    Next
                    ' The order advances for every layout row, even when no column matched it.
                    intOrder += 1
                Next
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.lvMember.Refresh()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' With no selection, the key and the detail panel are cleared; otherwise the key comes from
    ''' the RcCode row stored in the item's Tag.
    ''' </summary>
    Private Sub lvMember_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMember.SelectedIndexChanged
        If lvMember.SelectedItems.Count = 0 Then
            UcMemberInfoDetail1.fnSetMemberKey(0)
            intMemberKey = 0
            Exit Sub
        End If
        Try
            intMemberKey = CInt(RcCode.fnCtype(lvMember.SelectedItems(0).Tag).fnCodeRow.Item("MemberKey"))
            UcMemberInfoDetail1.fnSetMemberKey(intMemberKey)
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub Splitter1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles Splitter1.SplitterMoved
        My.Settings.CONFIG_MEMBERINFO_LIST_SIZE = pnlListSize.Size.Width
        My.Settings.Save()
    End Sub
End Class
