' Fills two list views from stored-procedure queries. One lists absent members by the absence
' filters, and the other lists program delay records within a date range. Both methods run the
' same sequence: show the wait cursor, query through DBREQ with the login keys and the current
' filter controls, then clear and refill the list between BeginUpdate and EndUpdate while
' reporting a percentage to BackgroundWorker1 for each row. Each call overwrites the shared field
' dt. Any exception is passed to fnErrorReport, and the Finally block always restores drawing and
' the cursor.
Imports System.Data.SqlClient
Imports RiverControl

Partial Public Class ucMemberList
    Inherits uc00UserControl

    ''' <summary>
    ''' Target list for UpdateList_MemberAbsent. Each item's Tag holds a RcCode made from its source
    ''' row.
    ''' </summary>
    Friend WithEvents lvMemberAbsent As RiverControl.RiverLsitView
    Friend WithEvents txtMemberSearch7 As RiverControl.RiverTextBox
    Friend WithEvents dtpDelayDate As RiverControl.rcDateTermSearch

    ''' <summary>
    ''' Rebuilds lvMemberAbsent from CS_MEMBER_ATTEND_SELECT_ABSENT, filtered by absence days,
    ''' group, user, age range, gender and keyword, and keeps the current member selected when that
    ''' member is still in the result.
    ''' </summary>
    Private Sub UpdateList_MemberAbsent()
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Every percent sign is removed from the keyword, so a typed % never reaches the
            ' procedure.
            dt = DBREQ.fnGetServerReqSelect("CS_MEMBER_ATTEND_SELECT_ABSENT", New SqlParameter() {New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                                                                  New SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY),
                                                                                                  New SqlParameter("@MemberListTF", VARS_MEMBER_LIST_TF),
                                                                                                  New SqlParameter("@AbsentDay", RcCode.fnGetComboValue(cboAbsentDay)),
                                                                                                  New SqlParameter("@MemberGroupKey", RcCode.fnGetComboValue(cboMemberGroup7)),
                                                                                                  New SqlParameter("@UserName", RcCode.fnGetComboTextValue(cboUserName7)),
                                                                                                  New SqlParameter("@AgeRange", RcCode.fnGetComboValue(cboAgeRange7)),
                                                                                                  New SqlParameter("@Gender", RcCode.fnGetComboValue(cboGender7)),
                                                                                                  New SqlParameter("@SearchKeyword", txtMemberSearch7.Text.Replace("%", ""))})

            ' Drawing is suspended while the items are rebuilt. The matching EndUpdate sits in
            ' Finally, so a failed query or row still resumes drawing.
            lvMemberAbsent.BeginUpdate()
            lvMemberAbsent.Items.Clear()

            ' nStep counts rows for progress. With 3 rows the reports are Floor(33.3)=33,
            ' Floor(66.6)=66 and 100.
            Dim nStep As Integer = 0
            ' An empty result leaves the list cleared and reports no progress.
            If dt.Rows.Count > 0 Then
                For Each DR As DataRow In dt.Rows
                    nStep += 1
                    BackgroundWorker1.ReportProgress(Math.Floor(nStep / dt.Rows.Count * 100))
                    ' The image index follows Gender: 1 gives 10, 0 gives 9, and anything else
                    ' gives 0. The item is created with blank text, and MemberNo is set below.
                    With lvMemberAbsent.Items.Add("", IIf(DR("Gender") = 1, 10, IIf(DR("Gender") = 0, 9, 0)))
                        ' Must be False for the per-cell ForeColor and BackColor set below to
                        ' show. Otherwise the item's own style would paint every cell.
                        .UseItemStyleForSubItems = False
                        .Tag = New RcCode("", DR)
                        .Text = DR("MemberNo").ToString

                        .SubItems.Add(DR("MemberName").ToString)
                        .SubItems.Add(DR("NickName").ToString)

                        ' A GroupBackColor of 0 leaves the group cell uncoloured. Any other value
                        ' is read as an ARGB integer for its background.
                        If CInt(DR("GroupBackColor")) <> 0 Then
                            .SubItems.Add(DR("GroupName").ToString).BackColor = Color.FromArgb(DR("GroupBackColor"))
                        Else
                            .SubItems.Add(DR("GroupName").ToString)         '그룹명
                        End If

                        ' Gender 1 shows 남 in blue, 0 shows 여 in orange-red, and any other value
                        ' shows 모름 in silver.
                        Select Case CInt(DR("Gender"))
                            Case 1
                                .SubItems.Add("남").ForeColor = Color.DodgerBlue
                            Case 0
                                .SubItems.Add("여").ForeColor = Color.OrangeRed
                            Case Else
                                .SubItems.Add("모름").ForeColor = Color.Silver
                        End Select

                        ' -1 gives an empty cell. From 0 to 50 the green shade darkens as the age
                        ' range rises.
                        Select Case CInt(DR("AgeRange"))
                            Case -1 : .SubItems.Add("")
                            Case 0 : .SubItems.Add("영유아").ForeColor = Color.FromArgb(0, 250, 50)
                            Case 10 : .SubItems.Add("10대").ForeColor = Color.FromArgb(0, 220, 50)
                            Case 20 : .SubItems.Add("20대").ForeColor = Color.FromArgb(0, 190, 50)
                            Case 30 : .SubItems.Add("30대").ForeColor = Color.FromArgb(0, 160, 50)
                            Case 40 : .SubItems.Add("40대").ForeColor = Color.FromArgb(0, 130, 50)
                            Case 50 : .SubItems.Add("50대 이상").ForeColor = Color.FromArgb(0, 100, 50)
                        End Select

                        .SubItems.Add(RcUserLib.fnFormatPhoneNumber(DR("Mobile").ToString))
                        .SubItems.Add(DR("Email").ToString)

                        .SubItems.Add(DR("ProductName").ToString)           '영업대상자에 현재 가입정보 표시
                        ' CDate raises an exception if EndDate cannot be converted. The Catch then
                        ' reports it, and the remaining rows are not added.
                        .SubItems.Add(RcUserLib.fnFormatDate(CDate(DR("EndDate"))))

                        ' A RemainCount of -1 shows 무제한 in orange-red. Other counts are
                        ' comma-formatted, so 1200 becomes 1,200.
                        If CInt(DR("RemainCount")) = -1 Then
                            .SubItems.Add("무제한").ForeColor = Color.OrangeRed
                        Else
                            .SubItems.Add(RcUserLib.fnFormatComma(DR("RemainCount").ToString))
                        End If

                        .SubItems.Add(RcUserLib.fnFormatDate(CDate(DR("AttendDate"))))

                        ' Selecting the row whose MemberKey equals intMemberKey keeps the
                        ' previously chosen member highlighted after the refresh.
                        If intMemberKey = CInt(DR("MemberKey")) Then
                            .Selected = True
                        End If

                    End With
                Next
            End If
        Catch ex As Exception
            ' The error is reported with this control's Text as context.
            fnErrorReport(Text, ex)
        Finally
            ' Runs on success and on failure alike, so the list never stays frozen and the wait
            ' cursor never sticks.
            lvMemberAbsent.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds lvMemberDelay from CS_MEMBER_PROGRAM_DELAY_SELECT_LIST for the chosen status,
    ''' group, date range and keyword.
    ''' </summary>
    Private Sub UpdateList_Delay()

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Unlike the absent list, txtDelayKeyword's text is sent unchanged.
            dt = DBREQ.fnGetServerReqSelect("CS_MEMBER_PROGRAM_DELAY_SELECT_LIST", New SqlParameter() {New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                                                                           New SqlParameter("@LoginUserKey", VARS_LOGIN_LOGINUSER_KEY),
                                                                                                           New SqlParameter("@MemberListTF", VARS_MEMBER_LIST_TF),
                                                                                                           New SqlParameter("@MemberStatus", RcCode.fnGetComboTextValue(cboMemberStatus5)),
                                                                                                           New SqlParameter("@MemberGroupKey", RcCode.fnGetComboValue(cboMemberGroup5)),
                                                                                                           New SqlParameter("@StartDate", dtpDelayDate.fnGetStartDate),
                                                                                                           New SqlParameter("@EndDate", dtpDelayDate.fnGetEndDate),
                                                                                                           New SqlParameter("@SearchKeyword", txtDelayKeyword.Text)})

            lvMemberDelay.BeginUpdate()
            lvMemberDelay.Items.Clear()

            Dim nStep As Integer = 0
            If dt.Rows.Count > 0 Then
                For Each DR As DataRow In dt.Rows
                    nStep += 1
                    BackgroundWorker1.ReportProgress(Math.Floor(nStep / dt.Rows.Count * 100))
                    ' Uses the same Gender-to-image mapping as the absent list.
                    With lvMemberDelay.Items.Add("", IIf(DR("Gender") = 1, 10, IIf(DR("Gender") = 0, 9, 0)))
                        .UseItemStyleForSubItems = False
                        .Tag = New RcCode("", DR)
                        .Text = DR("MemberNo").ToString

                        .SubItems.Add(DR("MemberName").ToString)
                        .SubItems.Add(DR("Nickname").ToString)

                        Select Case CInt(DR("Gender"))
                            Case 1
                                .SubItems.Add("남").ForeColor = Color.DodgerBlue
                            Case 0
                                .SubItems.Add("여").ForeColor = Color.OrangeRed
                            Case Else
                                .SubItems.Add("모름").ForeColor = Color.Silver
                        End Select

                        .SubItems.Add(RcUserLib.fnFormatPhoneNumber(DR("Mobile").ToString))
                        .SubItems.Add(RcUserLib.fnFormatDate(CDate(DR("RegDate"))))

                        .SubItems.Add(DR("ProductName").ToString)

                        ' A true DelayDiv is shown as 휴식 in blue, and false as 연장 in orange-red.
                        If CBool(DR("DelayDiv")) Then                                       '연기
                            .SubItems.Add("휴식").ForeColor = Color.DodgerBlue
                        Else
                            .SubItems.Add("연장").ForeColor = Color.OrangeRed
                        End If

                        .SubItems.Add(DR("DelayName").ToString)
                        ' Only rows with a true DelayDiv carry start and end dates. The other rows
                        ' get two empty cells, so DelayDays and EtcMemo stay in the same columns
                        ' for both kinds.
                        If CBool(DR("DelayDiv")) Then               '연기
                            .SubItems.Add(RcUserLib.fnFormatDate(CDate(DR("DelayStartDate"))))
                            .SubItems.Add(RcUserLib.fnFormatDate(CDate(DR("DelayEndDate"))))
                        Else                                        '연장
                            .SubItems.Add("")
                            .SubItems.Add("")
                        End If
                        ' The day count gets a 일 suffix, so 7 becomes "7일".
                        .SubItems.Add(DR("DelayDays").ToString + "일")
                        .SubItems.Add(DR("EtcMemo").ToString)

                    End With
                Next
            End If
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            ' Always resumes drawing and restores the cursor, even when the query or a row
            ' conversion fails.
            lvMemberDelay.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub


End Class
