' Catalog settings dialog: a menu list of four entries, tagged A to D, decides which of four
' panels is visible, and each panel loads its own data through stored procedures keyed by the
' logged-in user. The notification flags are kept in application settings, while the agreement
' text, background images and member list come from the database. The field intKey holds the key
' of the row selected in either the background or the member list. Selection handlers write it,
' the reload methods use it to re-select the same row after a refresh, and the edit, delete and
' reorder buttons read it. The OK button saves the agreement text and notification flags together,
' while background edits are saved as soon as each action runs.
Imports System.Data.SqlClient
Imports RiverControl

Public Class frmConfigCatalog
    ''' <summary>
    ''' Tag ("A" to "D") of the menu entry whose panel is currently shown.
    ''' </summary>
    Private strCurrentMenuIndex As String = ""
    ''' <summary>
    ''' Position in lvConfig selected on load; 0 is the first entry, tag "A".
    ''' </summary>
    Private intDisplayIndex As Integer = 0
    ''' <summary>
    ''' Tag passed by the caller to open a specific panel on load; empty leaves the first panel
    ''' showing.
    ''' </summary>
    Private strSeedMenu As String = ""
    ''' <summary>
    ''' Key of the selected background or member row, with 0 meaning none. It is reset on every
    ''' panel switch, so a key from one list never carries into the other.
    ''' </summary>
    Private intKey As Integer = 0

    Public Sub New(Optional SeedMenu As String = "")

        Call InitializeComponent()
        strSeedMenu = SeedMenu
    End Sub

    Private Sub frmConfigCatalog_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Cursor = Cursors.WaitCursor

            ' The tags, not the captions or positions, are what lvConfig_SelectedIndexChanged and
            ' ViewPnlConfig match on.
            lvConfig.Items.Add("기본 설정", 0).Tag = "A"
            lvConfig.Items.Add("배경화면 설정", 0).Tag = "B"
            lvConfig.Items.Add("이용약관 설정", 0).Tag = "C"
            lvConfig.Items.Add("회원서명 관리", 0).Tag = "D"
        Catch ex As Exception
            Call fnErrorReport(Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        ' These calls sit outside the Try, so they still run if adding a menu item fails.
        Call update_combo()
        Call update_info()

        ' Selecting the item raises lvConfig_SelectedIndexChanged, which makes the matching panel
        ' visible.
        lvConfig.Items(intDisplayIndex).Selected = True

        If strSeedMenu.Length > 0 Then
            Call ViewPnlConfig(strSeedMenu)
        End If
    End Sub

    Private Sub update_combo()
        Try

        Catch ex As Exception
            Call fnErrorReport(Text, ex)
        End Try
    End Sub

    Private Sub lvConfig_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lvConfig.SelectedIndexChanged
        ' The event also fires when an item is deselected, leaving nothing selected; that case is
        ' ignored.
        If lvConfig.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Try
            strCurrentMenuIndex = lvConfig.SelectedItems(0).Tag.ToString()
            ' Clears any key left from the other list before that panel's list reloads.
            intKey = 0

            ' Hide every panel first so exactly one stays visible after the Select Case; an
            ' unknown tag leaves all four hidden.
            pnlMain.Visible = False
            pnlAppBackground.Visible = False
            pnlAgreement.Visible = False
            pnlMemberSign.Visible = False

            Select Case strCurrentMenuIndex
                Case "A"
                    pnlMain.Visible = True
                Case "B"
                    pnlAppBackground.Visible = True
                    ' Background and member lists are fetched only when their panel is opened, not
                    ' on form load.
                    Call update_BackImg()
                Case "C"
                    pnlAgreement.Visible = True
                Case "D"
                    pnlMemberSign.Visible = True
                    Call update_MemberList()
            End Select
        Catch ex As Exception
            Call fnErrorReport(Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Marks the first menu item whose tag equals ItemIndex as selected, which raises the selection
    ''' handler; when no tag matches, nothing changes.
    ''' </summary>
    Private Sub ViewPnlConfig(ItemIndex As String)
        For Each itemX As ListViewItem In lvConfig.Items
            If itemX.Tag.ToString() = ItemIndex Then
                itemX.Selected = True
                Exit Sub
            End If
        Next
    End Sub

    Private Sub update_info()
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Setting chkMemRegNotifyTF runs its CheckedChanged handler when the value changes,
            ' which may clear and disable the alarm box before the next line sets it.
            chkMemRegNotifyTF.Checked = My.Settings.CONFIG_MEMREG_NOTIFY_TF
            chkMemRegNotifyAlarmTF.Checked = My.Settings.CONFIG_MEMREG_NOTIFY_ALARM_TF

            dt = fnGetExecProcSelect(0, "CS_APP_POINT_AGREEMENT_SELECT", New SqlParameter() {
                                                    New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
                                                })

            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    ' DefaultTF true means the stored default text is used, so the edit box is
                    ' checked only when it is false; changing it also toggles the text boxes'
                    ' ReadOnly through chkUseEditAgreementTF_CheckedChanged.
                    chkUseEditAgreementTF.Checked = Not CBool(row("DefaultTF"))

                    ' When several rows come back, the last row's values are the ones left in the
                    ' boxes.
                    txtAgreement.Text = row("MemberAgreement")
                    txtPolicy.Text = row("MemberPolicy")
                Next
            End If
        Catch ex As Exception
            Call fnErrorReport(Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the background list from the database and re-selects the row whose BackImgKey equals
    ''' intKey, so a refresh after add, edit or reorder keeps the selection.
    ''' </summary>
    Private Sub update_BackImg()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = fnGetExecProcSelect(0, "CS_APP_CATALOG_BACKIMG_SELECT", New SqlParameter() {
                                                                    New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
                                                                })

            lvBackImg.BeginUpdate()
            lvBackImg.Items.Clear()

            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    Dim item As ListViewItem

                    item = lvBackImg.Items.Add("", 0)
                    item.UseItemStyleForSubItems = False
                    ' The whole row is wrapped in the tag; the selection and reorder handlers read
                    ' BackImgKey back from it through RcCode.fnCtype and fnCodeRow.
                    item.Tag = New RiverControl.RcCode("", row)
                    item.Text = row("BackImgName").ToString()

                    ' UseItemStyleForSubItems was turned off above so this sub-item's own colour
                    ' is shown.
                    If CBool(row("UseTF")) Then
                        item.SubItems.Add("○").ForeColor = Color.MediumSeaGreen
                    Else
                        item.SubItems.Add("×").ForeColor = Color.OrangeRed
                    End If

                    ' With intKey 0, no key matches, so nothing is selected after a delete or
                    ' panel switch.
                    If intKey = CInt(row("BackImgKey")) Then
                        item.Selected = True
                        item.EnsureVisible()
                    End If

                    item = Nothing
                Next
            End If
        Catch ex As Exception
            Call fnErrorReport(Text, ex)
        Finally
            ' Runs in Finally so the list and cursor are restored even when the query or a row
            ' conversion throws.
            lvBackImg.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Same reload pattern as update_BackImg, keyed on MemberKey, with phone number and
    ''' registration date formatted by RcUserLib.
    ''' </summary>
    Private Sub update_MemberList()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = fnGetExecProcSelect(0, "CS_MEMBER_SELECT_LIST_CATALOG", New SqlParameter() {
                                                                    New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
                                                                })

            lvMember.BeginUpdate()
            lvMember.Items.Clear()

            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    Dim item As ListViewItem

                    item = lvMember.Items.Add("", 0)
                    item.UseItemStyleForSubItems = False
                    item.Tag = New RiverControl.RcCode("", row)
                    item.Text = row("MemberNo").ToString()

                    If row("MemberName").ToString().Length > 0 Then
                        ' Rows whose MemberKey is -1 keep their name but are shown in light gray.
                        item.SubItems.Add(row("MemberName").ToString()).ForeColor = IIf(row("MemberKey") = -1, Color.LightGray, Color.Black)
                    ElseIf row("MemberName").ToString().Length = 0 Then
                        ' An empty name gets a placeholder caption, also in light gray.
                        item.SubItems.Add("(모름)").ForeColor = Color.LightGray
                    End If

                    item.SubItems.Add(RcUserLib.fnFormatPhoneNumber(row("Mobile").ToString()))
                    item.SubItems.Add(RcUserLib.fnFormatDate(row("RegDate").ToString()))

                    If intKey = CInt(row("MemberKey")) Then
                        item.Selected = True
                        item.EnsureVisible()
                    End If

                    item = Nothing
                Next
            End If
        Catch ex As Exception
            Call fnErrorReport(Text, ex)
        Finally
            lvMember.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnOk_Click(sender As System.Object, e As System.EventArgs) Handles btnOk.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            ' The checkbox means "edit the text", so its inverse is sent as UseDefaultTF. Only a
            ' scalar result of exactly 1 counts as success; any other value leaves settings
            ' unsaved and the dialog open without a message.
            If CInt(fnGetExecProcScalar(0, "CS_APP_POINT_AGREEMENT_INSERT", New SqlParameter() {
                                              New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                              New SqlParameter("@UseDefaultTF", Not chkUseEditAgreementTF.Checked),
                                              New SqlParameter("@MemberAgreement", txtAgreement.Text),
                                              New SqlParameter("@MemberPolicy", txtPolicy.Text)
                                          })) = 1 Then
                ' Local notification flags are saved only after the database write succeeds, so
                ' both are kept together.
                My.Settings.CONFIG_MEMREG_NOTIFY_TF = chkMemRegNotifyTF.Checked
                My.Settings.CONFIG_MEMREG_NOTIFY_ALARM_TF = chkMemRegNotifyAlarmTF.Checked
                My.Settings.Save()

                Call fnAddWorking(WORK_RUN, "[설정] 카다로그 설정 변경", 0)

                Call ShowMsg("설정 정보가 변경되었습니다.", MsgBoxStyle.Information)

                ' Setting DialogResult on a modally shown form closes it and returns OK to the
                ' caller.
                DialogResult = Windows.Forms.DialogResult.OK
            End If

        Catch ex As System.Exception
            Call fnErrorReport(Text, ex)
            ' The Finally block still restores the cursor after this Exit Sub.
            Exit Sub
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnTinkleAppPointView_Click(sender As System.Object, e As System.EventArgs) Handles btnVitaminAppCatalogView.Click
        Call RcUserLib.fnShowWebPage("https://play.google.com/store/apps/details?id=kr.zensatec.galnozo.catalog")
    End Sub

    Private Sub btnBackImgAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnBackImgAdd.Click
        Try
            ' Key 0 opens the add form in create mode; the list reloads only when that form
            ' returns OK.
            Dim frm As New frmConfigCatalogAppBackImgAdd(0)
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Call update_BackImg()
            End If
        Catch ex As System.Exception
            Call fnErrorReport(Text, ex)
        End Try
    End Sub

    Private Sub btnBackImgModify_Click(sender As System.Object, e As System.EventArgs) Handles btnBackImgModify.Click
        Call sbBackImgModify()
    End Sub

    Private Sub lvBackImg_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lvBackImg.DoubleClick
        Call sbBackImgModify()
    End Sub

    ''' <summary>
    ''' Shared by the modify button and a double-click on the list; the selected key is handed to
    ''' the same add form, putting it in edit mode.
    ''' </summary>
    Private Sub sbBackImgModify()
        ' Both conditions are checked: a non-zero intKey alone is not enough if the list currently
        ' has no selection.
        If intKey = 0 Or lvBackImg.SelectedItems.Count = 0 Then
            Call ShowMsg("수정할 배경을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim frm As New frmConfigCatalogAppBackImgAdd(intKey)
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Call update_BackImg()
            End If
        Catch ex As System.Exception
            Call fnErrorReport(Text, ex)
        End Try
    End Sub

    Private Sub btnBackImgRemove_Click(sender As System.Object, e As System.EventArgs) Handles btnBackImgRemove.Click
        If intKey = 0 Or lvBackImg.SelectedItems.Count = 0 Then
            Call ShowMsg("삭제할 배경을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Answering No cancels before any database call.
        If ShowMsg("선택한 배경을 삭제하시겠습니까?" & vbCrLf &
                   "(마지막 확인 질문입니다.)", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Any positive result counts as a successful delete; zero or less shows the generic
            ' error message.
            If CInt(fnGetExecProcScalar(0, "CS_APP_CATALOG_BACKIMG_DELETE", New SqlParameter() {
                                            New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New SqlParameter("@BackImgKey", intKey)
                                              })) > 0 Then
                ' Reset before reloading so update_BackImg does not try to re-select the removed
                ' row.
                intKey = 0

                Call fnAddWorking(WORK_DELETE, "[설정] 카다로그앱 배경 삭제", 0)

                Call ShowMsg("선택한 배경이 삭제되었습니다.", MsgBoxStyle.Information)

                Call update_BackImg()
            Else
                Call ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.",
                             MsgBoxStyle.Exclamation)
            End If
        Catch ex As System.Exception
            Call fnErrorReport(Text, ex)
            Exit Sub
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnBackImgUp_Click(sender As System.Object, e As System.EventArgs) Handles btnBackImgUp.Click
        If intKey = 0 Or lvBackImg.SelectedItems.Count = 0 Then
            Call ShowMsg("순서를 변경할 배경을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim intKey2 As Integer = 0

            ' The top row cannot move up, so nothing happens for index 0, with no message.
            If lvBackImg.SelectedItems(0).Index > 0 Then
                ' Example: keys [5, 9, 12] with 9 selected at index 1 give intKey2 = 5; after the
                ' swap and reload, row 9 is re-selected at index 0 because intKey is still 9.
                intKey2 = RcCode.fnCtype(lvBackImg.Items(lvBackImg.SelectedItems(0).Index - 1).Tag).fnCodeRow("BackImgKey")

                Call fnGetExecProcScalar(0, "CS_APP_CATALOG_BACKIMG_UPDATE_SWAP", New SqlParameter() {
                                                New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                New SqlParameter("@Key1", intKey),
                                                New SqlParameter("@Key2", intKey2)}
                                             )

                ' The swap result is not checked; the list is reloaded regardless.
                Call update_BackImg()
            End If
        Catch ex As System.Exception
            Call fnErrorReport(Text, ex)
            Exit Sub
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnBackImgDown_Click(sender As System.Object, e As System.EventArgs) Handles btnBackImgDown.Click
        If intKey = 0 Or lvBackImg.SelectedItems.Count = 0 Then
            Call ShowMsg("순서를 변경할 배경을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim intKey2 As Integer = 0

            ' The last row cannot move down; mirrors the Up handler using the row below.
            If lvBackImg.SelectedItems(0).Index < (lvBackImg.Items.Count - 1) Then
                intKey2 = RcCode.fnCtype(lvBackImg.Items(lvBackImg.SelectedItems(0).Index + 1).Tag).fnCodeRow("BackImgKey")

                Call fnGetExecProcScalar(0, "CS_APP_CATALOG_BACKIMG_UPDATE_SWAP", New SqlParameter() {
                                                New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                New SqlParameter("@Key1", intKey),
                                                New SqlParameter("@Key2", intKey2)}
                                             )

                Call update_BackImg()
            End If
        Catch ex As System.Exception
            Call fnErrorReport(Text, ex)
            Exit Sub
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Keeps intKey in step with the background list; an empty selection sets it to 0, which the
    ''' edit, delete and reorder handlers test.
    ''' </summary>
    Private Sub lvBackImg_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lvBackImg.SelectedIndexChanged
        If lvBackImg.SelectedItems.Count = 0 Then
            intKey = 0
            Exit Sub
        End If

        Try
            intKey = RcCode.fnCtype(lvBackImg.SelectedItems(0).Tag).fnCodeRow("BackImgKey")
        Catch ex As System.Exception
            Call fnErrorReport(Text, ex)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Keeps intKey in step with the member list and shows that member's signature image, clearing
    ''' it when nothing is selected.
    ''' </summary>
    Private Sub lvMember_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lvMember.SelectedIndexChanged
        If lvMember.SelectedItems.Count = 0 Then
            intKey = 0
            pnlSignImage.BackgroundImage = Nothing

            Exit Sub
        End If

        Try
            intKey = RcCode.fnCtype(lvMember.SelectedItems(0).Tag).fnCodeRow("MemberKey")

            ' Members with key 0 or below, such as the -1 rows, get no image request.
            If intKey > 0 Then
                ' The path uses the user key mod 10 as a folder, then the user key, then the
                ' member key. Example: user 1234 and member 57 give the segments
                ' 4/1234/sign_57.jpg.
                Dim strUrl As String = "http://www.signimages.example/Service/VitaminFIT/sign/" & (VARS_LOGIN_USER_KEY Mod 10) & "/" & VARS_LOGIN_USER_KEY & "/" & "sign_" & intKey & ".jpg"

                pnlSignImage.BackgroundImage = RcUserLib.fnGetUrlImage(strUrl)
            Else
                pnlSignImage.BackgroundImage = Nothing
            End If
        Catch ex As System.Exception
            Call fnErrorReport(Text, ex)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' The alarm option depends on notification: turning notification off also unchecks and
    ''' disables the alarm.
    ''' </summary>
    Private Sub chkMemRegNotifyTF_CheckedChanged() Handles chkMemRegNotifyTF.CheckedChanged
        If chkMemRegNotifyTF.Checked Then
            chkMemRegNotifyAlarmTF.Enabled = True
        Else
            chkMemRegNotifyAlarmTF.Checked = False
            chkMemRegNotifyAlarmTF.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The agreement and policy boxes are editable only while the custom-text option is checked.
    ''' </summary>
    Private Sub chkUseEditAgreementTF_CheckedChanged() Handles chkUseEditAgreementTF.CheckedChanged
        txtAgreement.ReadOnly = Not chkUseEditAgreementTF.Checked
        txtPolicy.ReadOnly = Not chkUseEditAgreementTF.Checked
    End Sub

End Class
