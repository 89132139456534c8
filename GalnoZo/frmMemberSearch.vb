' Member-search dialog that queries members by keyword, search option and member status, and fills
' a results list. It also loads a second list from a separate procedure with no keyword. Each
' keyword search saves its option and keyword to the user settings as a history string, which
' becomes up to four quick-repeat buttons. Selecting a row in lvMember stores that row's MemberKey
' and MemberName. Confirming then closes the dialog with OK so the caller can read both through
' fnGetMemberKey and fnGetMemberName.
Imports RiverControl

Public Class frmMemberSearch
    ''' <summary>
    ''' Keyword passed by the caller; when non-empty, the Load handler puts it in the text box and
    ''' runs a search straight away.
    ''' </summary>
    Dim strSeedKeyword As String = ""
    Private strMemberStatus As String = "회원"
    Private intSearchOption As Integer = 0
    ''' <summary>
    ''' Zero means no row is selected; sbMemberSelect refuses to close while it is zero.
    ''' </summary>
    Private intMemberKey As Integer = 0
    Private strMemberName As String = ""

    ''' <summary>
    ''' Builds the designer controls before storing the seed, so Load can rely on both.
    ''' </summary>
    Sub New(Optional ByVal SeedKeyword As String = "")
        MyBase.New()
        Me.InitializeComponent()

        strSeedKeyword = SeedKeyword
    End Sub

    ''' <summary>
    ''' Meant to be read after the dialog returns OK; the key and name reflect the last selection in
    ''' lvMember.
    ''' </summary>
    Function fnGetMemberKey() As Integer
        Return intMemberKey
    End Function

    Function fnGetMemberName() As String
        Return strMemberName
    End Function

    Private Sub frmMemberSearch_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Restores the last saved option by clicking its button, which also lights that button. A
        ' saved 1 maps to option 0. Any value without a case clicks nothing, so intSearchOption
        ' stays 0 and no option button is lit.
        Select Case My.Settings.CONFIG_MEMBER_SEARCH_OPTION
            Case 0, 1
                btnSearchOption0.PerformClick()
            Case 2
                btnSearchOption2.PerformClick()
            Case 3
                btnSearchOption3.PerformClick()
            Case 4
                btnSearchOption4.PerformClick()
            Case 8
                btnSearchOption8.PerformClick()
        End Select

        ' Shows the stored history before any search runs.
        update_history_button()

        If strSeedKeyword.Length > 0 Then
            txtKeyword.Text = strSeedKeyword
            UpdateList_Member()
        End If

        ' Always runs, so the second list fills whether or not a seed keyword was given.
        UpdateList_Member_New()
    End Sub

    Private Sub UpdateList_Member()
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Removes "|" and ";" because the history string uses them as separators; a keyword
            ' such as "a;b" becomes "ab" both in the box and in the query.
            txtKeyword.Text = txtKeyword.Text.Replace("|", "").Replace(";", "")

            ' Appending ";" lets the last entry match too. The check looks for the keyword alone,
            ' so a keyword already saved under any option is not added again. A new one is
            ' prepended: option 2 with "kim" on "0|lee" gives "2|kim;0|lee".
            If (My.Settings.CONFIG_MEMBER_SEARCH_HISTORY & ";").IndexOf("|" & txtKeyword.Text & ";") = -1 Then
                My.Settings.CONFIG_MEMBER_SEARCH_HISTORY = CStr(intSearchOption) & "|" & txtKeyword.Text & ";" & My.Settings.CONFIG_MEMBER_SEARCH_HISTORY
            End If

            ' The option is saved on every search, so the next Load restores it.
            My.Settings.CONFIG_MEMBER_SEARCH_OPTION = intSearchOption
            My.Settings.Save()

            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_SELECT_LIST_SEARCH", _
                                            New System.Data.SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                                            New System.Data.SqlClient.SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY), _
                                            New System.Data.SqlClient.SqlParameter("@MemberListTF", VARS_MEMBER_LIST_TF), _
                                            New System.Data.SqlClient.SqlParameter("@MemberStatus", strMemberStatus), _
                                            New System.Data.SqlClient.SqlParameter("@SearchOption", intSearchOption), _
                                            New System.Data.SqlClient.SqlParameter("@SearchKeyword", txtKeyword.Text))

            lvMember.BeginUpdate()
            lvMember.Items.Clear()

            If dt.Rows.Count > 0 Then
                For Each drow As DataRow In dt.Rows
                    ' Picks image index 10 for Gender 1, 9 for Gender 0 and 0 for anything else.
                    With lvMember.Items.Add("", IIf(drow("Gender") = 1, 10, IIf(drow("Gender") = 0, 9, 0)))
                        .UseItemStyleForSubItems = False
                        ' Keeps the whole row in the item's Tag; lvMember_SelectedIndexChanged
                        ' reads MemberKey and MemberName back from it.
                        .Tag = New RcCode("", drow)

                        .Text = drow("MemberNo").ToString
                        .SubItems.Add(drow("MemberName").ToString)
                        .SubItems.Add(drow("NickName").ToString)
                        ' A non-zero GroupBackColor is used as an ARGB value for the group cell
                        ' only; UseItemStyleForSubItems = False is what lets that one cell keep
                        ' its own colour.
                        If CInt(drow("GroupBackColor")) Then
                            .SubItems.Add(drow("GroupName").ToString).BackColor = Color.FromArgb(drow("GroupBackColor"))
                        Else
                            .SubItems.Add(drow("GroupName").ToString)
                        End If

                        .SubItems.Add(FUNC_MEMBER.fnGetMemberStatus(drow("MemberStatus").ToString))
                        .SubItems.Add(RcUserLib.fnFormatPhoneNumber(drow("Mobile").ToString))
                        .SubItems.Add(drow("UserName").ToString)
                        .SubItems.Add(RcUserLib.fnFormatDate(drow("RegDate")))
                    End With
                Next
            End If

            ' Rebuilds the buttons so a keyword just prepended shows as the first button.
            update_history_button()


        Catch ex As Exception
            fnErrorReport(Me.Text, ex)

        Finally
            ' Ends the batch update and resets the cursor even when the query or a row throws.
            lvMember.EndUpdate()
            Me.Cursor = Cursors.Default

        End Try
    End Sub
    ''' <summary>
    ''' Same column layout as UpdateList_Member but without keyword, option or status parameters,
    ''' and it writes no history. Selecting a row here does not set the member key.
    ''' </summary>
    Private Sub UpdateList_Member_New()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_SELECT_LIST_SEARCH_NEW", _
                                            New System.Data.SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                                            New System.Data.SqlClient.SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY), _
                                            New System.Data.SqlClient.SqlParameter("@MemberListTF", VARS_MEMBER_LIST_TF))

            lvMemberNew.BeginUpdate()
            lvMemberNew.Items.Clear()

            If dt.Rows.Count > 0 Then
                For Each drow As DataRow In dt.Rows
                    With lvMemberNew.Items.Add("", IIf(drow("Gender") = 1, 10, IIf(drow("Gender") = 0, 9, 0)))
                        .UseItemStyleForSubItems = False
                        .Tag = New RcCode("", drow)

                        .Text = drow("MemberNo").ToString
                        .SubItems.Add(drow("MemberName").ToString)
                        .SubItems.Add(drow("NickName").ToString)
                        If CInt(drow("GroupBackColor")) Then
                            .SubItems.Add(drow("GroupName").ToString).BackColor = Color.FromArgb(drow("GroupBackColor"))
                        Else
                            .SubItems.Add(drow("GroupName").ToString)
                        End If

                        .SubItems.Add(FUNC_MEMBER.fnGetMemberStatus(drow("MemberStatus").ToString))
                        .SubItems.Add(RcUserLib.fnFormatPhoneNumber(drow("Mobile").ToString))
                        .SubItems.Add(drow("UserName").ToString)
                        .SubItems.Add(RcUserLib.fnFormatDate(drow("RegDate")))
                    End With
                Next
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)

        Finally
            lvMemberNew.EndUpdate()
            Me.Cursor = Cursors.Default

        End Try
    End Sub
    ''' <summary>
    ''' Hides all history buttons and then shows one per stored entry, newest first, up to four. It
    ''' also writes the kept entries back, so the stored history never grows past four.
    ''' </summary>
    Private Sub update_history_button()
        Try
            btnHistory1.Visible = False
            btnHistory2.Visible = False
            btnHistory3.Visible = False
            btnHistory4.Visible = False
            btnHistoryRemove.Visible = False

            If My.Settings.CONFIG_MEMBER_SEARCH_HISTORY.Length > 0 Then
                Dim intIdx As Integer = 0
                Dim strKind As String = ""
                Dim strKeyword As String = ""
                Dim strHistory As String = ""

                ' Empty pieces from a doubled or trailing ";" are skipped and do not use up a
                ' button.
                For Each strItem As String In My.Settings.CONFIG_MEMBER_SEARCH_HISTORY.Split(";")
                    If strItem.Length > 0 Then
                        ' Each entry is "option|keyword"; the option goes into the button's Tag
                        ' and the keyword into its text.
                        strKind = strItem.Split("|"c)(0)
                        strKeyword = strItem.Split("|"c)(1)
                        strHistory &= strItem & ";"

                        Select Case intIdx
                            Case 0
                                btnHistory1.Tag = strKind
                                btnHistory1.Text = strKeyword
                                btnHistory1.Visible = True

                            Case 1
                                btnHistory2.Tag = strKind
                                btnHistory2.Text = strKeyword
                                btnHistory2.Visible = True

                            Case 2
                                btnHistory3.Tag = strKind
                                btnHistory3.Text = strKeyword
                                btnHistory3.Visible = True

                            Case 3
                                btnHistory4.Tag = strKind
                                btnHistory4.Text = strKeyword
                                btnHistory4.Visible = True
                                ' The clear button shows only once the fourth slot is filled.
                                btnHistoryRemove.Visible = True
                        End Select

                        intIdx += 1
                        ' Stops after four entries, so with five stored "0|a;0|b;0|c;0|d;0|e" only
                        ' a to d are kept and e is dropped.
                        If intIdx > 3 Then Exit For
                    End If
                Next

                ' Trims the trailing ";" so the next prepend produces exactly one separator.
                My.Settings.CONFIG_MEMBER_SEARCH_HISTORY = strHistory.TrimEnd(";")
                My.Settings.Save()
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)

        End Try
    End Sub

    Private Sub txtKeyword_KeyEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.KeyEnter
        UpdateList_Member()
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        UpdateList_Member()
    End Sub

    Private Sub btnHistory1_Click(sender As Object, e As EventArgs) Handles btnHistory1.Click, btnHistory2.Click, btnHistory3.Click, btnHistory4.Click
        ' The Tag holds the option as text; converting it and clicking the matching button
        ' restores both the option value and the button highlight before searching.
        Select Case CInt(sender.tag)
            Case 0
                btnSearchOption0.PerformClick()
            Case 1
                btnSearchOption1.PerformClick()
            Case 2
                btnSearchOption2.PerformClick()
            Case 3
                btnSearchOption3.PerformClick()
            Case 4
                btnSearchOption4.PerformClick()
            Case 8
                btnSearchOption8.PerformClick()
        End Select

        ' The keyword is already in the history, so the search that follows leaves the button
        ' order unchanged.
        txtKeyword.Text = sender.text

        UpdateList_Member()
    End Sub

    Private Sub btnHistoryRemove_Click(sender As Object, e As EventArgs) Handles btnHistoryRemove.Click
        ' Clears and saves the history; the rebuild that follows then hides every history button.
        My.Settings.CONFIG_MEMBER_SEARCH_HISTORY = ""
        My.Settings.Save()

        update_history_button()
    End Sub

    Private Sub txtKeyword_KeyDown(sender As Object, e As KeyEventArgs) Handles txtKeyword.KeyDown
        ' Down arrow moves into the results and selects the first row, which fires
        ' SelectedIndexChanged and sets the member key.
        If e.KeyCode = Keys.Down AndAlso lvMember.Items.Count > 0 Then
            lvMember.Focus()
            lvMember.Items.Item(0).Selected = True
        End If
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        sbMemberSelect()
    End Sub

    Private Sub lvMember_DoubleClick(sender As Object, e As EventArgs) Handles lvMember.DoubleClick
        sbMemberSelect()
    End Sub

    Private Sub sbMemberSelect()
        ' A key of zero means nothing is selected, so the dialog stays open with a prompt.
        If intMemberKey = 0 Then
            ShowMsg("회원을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Setting DialogResult on a modal form closes it and returns OK to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Turns off all three status buttons so the click handlers can light just one, making them act
    ''' as a single choice.
    ''' </summary>
    Private Sub sbMemberStatusOff()
        btnMemberStatus_1.SetOnOff = False
        btnMemberStatus1.SetOnOff = False
        btnMemberStatus2.SetOnOff = False
    End Sub

    Private Sub btnMemberStatus_1_Click(sender As Object, e As EventArgs) Handles btnMemberStatus_1.Click
        sbMemberStatusOff()
        btnMemberStatus_1.SetOnOff = True
        strMemberStatus = ""
    End Sub

    Private Sub btnMemberStatus1_Click(sender As Object, e As EventArgs) Handles btnMemberStatus1.Click
        sbMemberStatusOff()
        btnMemberStatus1.SetOnOff = True
        strMemberStatus = "회원"
    End Sub

    Private Sub btnMemberStatus2_Click(sender As Object, e As EventArgs) Handles btnMemberStatus2.Click
        sbMemberStatusOff()
        btnMemberStatus2.SetOnOff = True
        strMemberStatus = "만기"
    End Sub

    ''' <summary>
    ''' Clears every option button's highlight before a handler lights its own one.
    ''' </summary>
    Private Sub sbSearchOptionOff()
        btnSearchOption0.SetOnOff = False

        btnSearchOption1.SetOnOff = False
        btnSearchOption2.SetOnOff = False
        btnSearchOption3.SetOnOff = False
        btnSearchOption4.SetOnOff = False
        btnSearchOption8.SetOnOff = False
    End Sub

    ''' <summary>
    ''' Each option handler sets a fixed value of 0, 1, 2, 3, 4 or 8; the Load and history handlers
    ''' depend on these values.
    ''' </summary>
    Private Sub btnSearchOption0_Click(sender As Object, e As EventArgs) Handles btnSearchOption0.Click
        sbSearchOptionOff()
        btnSearchOption0.SetOnOff = True
        intSearchOption = 0
    End Sub

    Private Sub btnSearchOption2_Click(sender As Object, e As EventArgs) Handles btnSearchOption2.Click
        sbSearchOptionOff()
        btnSearchOption2.SetOnOff = True
        intSearchOption = 2
    End Sub

    Private Sub btnSearchOption1_Click(sender As Object, e As EventArgs) Handles btnSearchOption1.Click
        sbSearchOptionOff()
        btnSearchOption1.SetOnOff = True
        intSearchOption = 1
    End Sub

    Private Sub btnSearchOption3_Click(sender As Object, e As EventArgs) Handles btnSearchOption3.Click
        sbSearchOptionOff()
        btnSearchOption3.SetOnOff = True
        intSearchOption = 3
    End Sub

    Private Sub btnSearchOption4_Click(sender As Object, e As EventArgs) Handles btnSearchOption4.Click
        sbSearchOptionOff()
        btnSearchOption4.SetOnOff = True
        intSearchOption = 4
    End Sub

    Private Sub btnSearchOption8_Click(sender As Object, e As EventArgs) Handles btnSearchOption8.Click
        sbSearchOptionOff()
        btnSearchOption8.SetOnOff = True
        intSearchOption = 8
    End Sub

    ''' <summary>
    ''' With no selection the key and name reset, so OK is refused until a row is picked again.
    ''' </summary>
    Private Sub lvMember_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvMember.SelectedIndexChanged
        If lvMember.SelectedItems.Count = 0 Then
            intMemberKey = 0
            strMemberName = ""

        Else
            Try
                ' MemberKey and MemberName come from the row stored in the Tag when the list was
                ' filled.
                intMemberKey = RcCode.fnCtype(lvMember.SelectedItems(0).Tag).fnCodeRow("MemberKey")
                strMemberName = RcCode.fnCtype(lvMember.SelectedItems(0).Tag).fnCodeRow("MemberName")

            Catch ex As Exception
                fnErrorReport(Me.Text, ex)

            End Try

        End If
    End Sub

    Private Sub txtKeyword_GotFocus(sender As Object, e As EventArgs) Handles txtKeyword.GotFocus
        ' While the keyword box has focus, Enter runs a search.
        Me.AcceptButton = btnSearch
    End Sub

    Private Sub txtKeyword_Leave(sender As Object, e As EventArgs) Handles txtKeyword.Leave
        ' After focus leaves the box, Enter confirms the selection instead.
        Me.AcceptButton = btnOk
    End Sub
End Class
