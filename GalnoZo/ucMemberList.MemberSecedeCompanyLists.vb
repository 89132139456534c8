Imports System.Data.SqlClient
Imports RiverControl

Partial Public Class ucMemberList
    Inherits uc00UserControl

    ''' <summary>
    ''' [일괄 수정] 회원 목록. Runs on the worker thread like its siblings and reports progress per row.
    ''' </summary>
    Private Sub UpdateList_MemberList()
        ' Each loader in this file works the same way: it queries into the shared dt field, then
        ' clears and refills one list view between BeginUpdate and EndUpdate, reporting progress
        ' per row. If any row throws, the rows added before it stay in the list.
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Every '%' is stripped from the typed keyword before it is sent, so 'a%b' reaches the
            ' procedure as 'ab'. Each combo filter is passed as its selected value or text.
            dt = DBREQ.fnGetServerReqSelect("CS_MEMBER_SELECT_LIST_DETAIL",
                                            New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY),
                                            New SqlParameter("@MemberListTF", VARS_MEMBER_LIST_TF),
                                            New SqlParameter("@MemberStatus", RcCode.fnGetComboTextValue(cboMemberStatus)),
                                            New SqlParameter("@MemberGroupKey", RcCode.fnGetComboValue(cboMemberGroup)),
                                            New SqlParameter("@UserName", RcCode.fnGetComboTextValue(cboUserName)),
                                            New SqlParameter("@AgeRange", RcCode.fnGetComboValue(cboAgeRange)),
                                            New SqlParameter("@Gender", RcCode.fnGetComboValue(cboGender)),
                                            New SqlParameter("@SearchKeyword", txtMemberSearch.Text.Replace("%", "")))

            ' EndUpdate sits in Finally, so the list redraws again even when a row throws part way
            ' through.
            lvMember.BeginUpdate()
            lvMember.Items.Clear()
            Dim nStep As Integer = 0
            For Each DR As DataRow In dt.Rows
                nStep += 1
                ' Progress is the row position scaled to 0-100 and floored: with 3 rows the steps
                ' are 33, 66 and 100. An empty result never enters the loop, so there is no
                ' division by zero.
                BackgroundWorker1.ReportProgress(Math.Floor(nStep / dt.Rows.Count * 100))
                ' Image index: Gender 1 gives 10, 0 gives 9, any other value gives 0.
                With lvMember.Items.Add("", IIf(DR("Gender") = 1, 10, IIf(DR("Gender") = 0, 9, 0)))
                    .UseItemStyleForSubItems = False
                    ' The whole row is kept on the item, so the bulk-action handlers can read
                    ' fields such as MemberKey back through RcCode.fnCtype(Tag).
                    .Tag = New RcCode("", DR)
                    .Text = DR("MemberNo").ToString
                    .SubItems.Add(DR("MemberName").ToString)
                    .SubItems.Add(DR("NickName").ToString)
                    ' The last item in Items is the one just added, the With target. The helper
                    ' inserts the group, gender and age cells at this point, so they sit between
                    ' NickName and Mobile; moving this call shifts every later column.
                    sbAddGroupGenderAge(lvMember.Items(lvMember.Items.Count - 1), DR)
                    .SubItems.Add(RcUserLib.fnFormatPhoneNumber(DR("Mobile").ToString))
                    .SubItems.Add(RcUserLib.fnFormatPhoneNumber(DR("TelNum").ToString))
                    .SubItems.Add(RcUserLib.fnFormatPhoneNumber(DR("FaxNum").ToString))
                    .SubItems.Add(DR("MemberAddr").ToString)
                    .SubItems.Add(DR("Email").ToString)
                    .SubItems.Add(DR("Homepage").ToString)
                    ' A null birth year, month or day makes CInt throw, which ends the fill at
                    ' this row while the earlier rows stay shown.
                    .SubItems.Add(RcUserLib.fnFormatBirthday(CInt(DR("BirthYear")), CInt(DR("BirthMonth")), CInt(DR("BirthDay")), False))
                    .SubItems.Add(DR("EtcInfo1").ToString)
                    .SubItems.Add(DR("EtcInfo2").ToString)
                    .SubItems.Add(RcUserLib.fnFormatComma(DR("MemberPoint").ToString))
                    ' CDate likewise throws on a null RegDate.
                    .SubItems.Add(RcUserLib.fnFormatDate(CDate(DR("RegDate"))))
                    .SubItems.Add(DR("EtcMemo").ToString)
                    ' Re-selects the member held in intMemberKey so that a reload keeps the user's
                    ' selection. Any row whose MemberKey matches is selected.
                    If intMemberKey = CInt(DR("MemberKey")) Then .Selected = True
                End With
            Next
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            lvMember.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' [만기 예정] members whose program ends within cboWillDay days or has at most cboWillCount
    ''' sessions left.
    ''' </summary>
    Private Sub UpdateList_MemberSecede()
        Try
            Me.Cursor = Cursors.WaitCursor
            ' WillDay and WillCount are sent as the combos' selected values. The other filters
            ' come from this tab's controls with the '1' suffix, not from the member tab's
            ' controls.
            dt = DBREQ.fnGetServerReqSelect("CS_MEMBER_SELECT_LIST_WILLSECEDE",
                                            New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY),
                                            New SqlParameter("@MemberListTF", VARS_MEMBER_LIST_TF),
                                            New SqlParameter("@WillDay", RcCode.fnGetComboValue(cboWillDay)),
                                            New SqlParameter("@WillCount", RcCode.fnGetComboValue(cboWillCount)),
                                            New SqlParameter("@MemberGroupKey", RcCode.fnGetComboValue(cboMemberGroup1)),
                                            New SqlParameter("@UserName", RcCode.fnGetComboTextValue(cboUserName1)),
                                            New SqlParameter("@AgeRange", RcCode.fnGetComboValue(cboAgeRange1)),
                                            New SqlParameter("@Gender", RcCode.fnGetComboValue(cboGender1)),
                                            New SqlParameter("@SearchKeyword", txtMemberSearch1.Text.Replace("%", "")))

            lvMemberSecede.BeginUpdate()
            lvMemberSecede.Items.Clear()
            Dim nStep As Integer = 0
            For Each DR As DataRow In dt.Rows
                nStep += 1
                BackgroundWorker1.ReportProgress(Math.Floor(nStep / dt.Rows.Count * 100))
                ' Columns as the tab lays them out: gender image, 이름, 휴대폰, 프로그램, 종료일, 잔여횟수, 그룹.
                With lvMemberSecede.Items.Add("", IIf(DR("Gender") = 1, 10, IIf(DR("Gender") = 0, 9, 0)))
                    .UseItemStyleForSubItems = False
                    .Tag = New RcCode("", DR)
                    .SubItems.Add(DR("MemberName").ToString)
                    .SubItems.Add(RcUserLib.fnFormatPhoneNumber(DR("Mobile").ToString))
                    .SubItems.Add(DR("ProductName").ToString)
                    ' A null EndDate makes CDate throw, which stops the fill at this row.
                    .SubItems.Add(RcUserLib.fnFormatDate(CDate(DR("EndDate"))))
                    ' A RemainCount of -1 is shown as '무제한' in orange red. Any other count,
                    ' including 0, is shown as a number through fnFormatComma.
                    If CInt(DR("RemainCount")) = -1 Then
                        .SubItems.Add("무제한").ForeColor = Color.OrangeRed
                    Else
                        .SubItems.Add(RcUserLib.fnFormatComma(DR("RemainCount").ToString))
                    End If
                    ' A GroupBackColor of 0 leaves the cell unpainted. Any other value is used as
                    ' a packed ARGB integer behind the group name, which shows only because
                    ' UseItemStyleForSubItems was turned off above.
                    If CInt(DR("GroupBackColor")) <> 0 Then
                        .SubItems.Add(DR("GroupName").ToString).BackColor = Color.FromArgb(DR("GroupBackColor"))
                    Else
                        .SubItems.Add(DR("GroupName").ToString)
                    End If
                    ' Restores the selection the same way as the member list, keyed on
                    ' intMemberKey.
                    If intMemberKey = CInt(DR("MemberKey")) Then .Selected = True
                End With
            Next
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            lvMemberSecede.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' [직장 정보] members with their job and company details.
    ''' </summary>
    Private Sub UpdateList_Company()
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The search text here comes from txtSearchKeyword, again with '%' removed before
            ' sending.
            dt = DBREQ.fnGetServerReqSelect("CS_MEMBER_SELECT_LIST_COMPANY",
                                            New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY),
                                            New SqlParameter("@MemberListTF", VARS_MEMBER_LIST_TF),
                                            New SqlParameter("@MemberStatus", RcCode.fnGetComboTextValue(cboMemberStatus2)),
                                            New SqlParameter("@MemberGroupKey", RcCode.fnGetComboValue(cboMemberGroup3)),
                                            New SqlParameter("@SearchKeyword", txtSearchKeyword.Text.Replace("%", "")))

            lvMemberCompany.BeginUpdate()
            lvMemberCompany.Items.Clear()
            Dim nStep As Integer = 0
            For Each DR As DataRow In dt.Rows
                nStep += 1
                BackgroundWorker1.ReportProgress(Math.Floor(nStep / dt.Rows.Count * 100))
                ' Unlike the member list, this view writes the gender cell inline and has no group
                ' or age-range cells.
                With lvMemberCompany.Items.Add("", IIf(DR("Gender") = 1, 10, IIf(DR("Gender") = 0, 9, 0)))
                    .UseItemStyleForSubItems = False
                    .Tag = New RcCode("", DR)
                    .Text = DR("MemberNo").ToString
                    .SubItems.Add(DR("MemberName").ToString)
                    .SubItems.Add(DR("NickName").ToString)
                    ' The gender text matches the image choice: 1 is 남, 0 is 여, any other value is
                    ' 모름 in silver.
                    Select Case CInt(DR("Gender"))
                        Case 1 : .SubItems.Add("남").ForeColor = Color.DodgerBlue
                        Case 0 : .SubItems.Add("여").ForeColor = Color.OrangeRed
                        Case Else : .SubItems.Add("모름").ForeColor = Color.Silver
                    End Select
                    .SubItems.Add(DR("JobName").ToString)
                    .SubItems.Add(DR("CompanyTitle").ToString)
                    .SubItems.Add(DR("JobPart").ToString)
                    .SubItems.Add(DR("JobPosition").ToString)
                    .SubItems.Add(RcUserLib.fnFormatPhoneNumber(DR("CompanyTel").ToString))
                    .SubItems.Add(RcUserLib.fnFormatPhoneNumber(DR("CompanyFax").ToString))
                    .SubItems.Add(DR("CompanyAddr").ToString)
                    If intMemberKey = CInt(DR("MemberKey")) Then .Selected = True
                End With
            Next
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            lvMemberCompany.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Group, gender and age-range cells, in that column order, as the absent list writes them.
    ''' </summary>
    Private Sub sbAddGroupGenderAge(item As ListViewItem, DR As DataRow)
        ' Uses the same colour rule as the expiring list: 0 leaves the group cell plain, and any
        ' other value becomes its ARGB background.
        If CInt(DR("GroupBackColor")) <> 0 Then
            item.SubItems.Add(DR("GroupName").ToString).BackColor = Color.FromArgb(DR("GroupBackColor"))
        Else
            item.SubItems.Add(DR("GroupName").ToString)
        End If
        ' Each Select adds exactly one cell, even for unrecognised values, so the columns after
        ' these three stay aligned.
        Select Case CInt(DR("Gender"))
            Case 1 : item.SubItems.Add("남").ForeColor = Color.DodgerBlue
            Case 0 : item.SubItems.Add("여").ForeColor = Color.OrangeRed
            Case Else : item.SubItems.Add("모름").ForeColor = Color.Silver
        End Select
        ' Age ranges go up in decade steps. The green channel drops by 30 per step, from 250 at 0
        ' to 100 at 50, so older ranges look darker. Any other value, such as 60, gets an empty
        ' cell.
        Select Case CInt(DR("AgeRange"))
            Case 0 : item.SubItems.Add("영유아").ForeColor = Color.FromArgb(0, 250, 50)
            Case 10 : item.SubItems.Add("10대").ForeColor = Color.FromArgb(0, 220, 50)
            Case 20 : item.SubItems.Add("20대").ForeColor = Color.FromArgb(0, 190, 50)
            Case 30 : item.SubItems.Add("30대").ForeColor = Color.FromArgb(0, 160, 50)
            Case 40 : item.SubItems.Add("40대").ForeColor = Color.FromArgb(0, 130, 50)
            Case 50 : item.SubItems.Add("50대 이상").ForeColor = Color.FromArgb(0, 100, 50)
            Case Else : item.SubItems.Add("")
        End Select
    End Sub
End Class
