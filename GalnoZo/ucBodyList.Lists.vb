' Fills four displays of the body-management control from database queries: the member list, the
' selected member's body records, a chart of those records and a body-measurement search list. It
' also routes the register tab's buttons and inputs to a refresh. Each list method runs a stored
' procedure through fnGetExecProcSelect into the shared dt field, then clears and refills its
' ListView between BeginUpdate and EndUpdate. Every item's Tag holds its source DataRow wrapped in
' RcCode. UpdateList_MemberBody finishes by calling UpdateList_Chart, which reads those Tags back
' from lvMemberBody, so the chart must be built after that list is filled. Errors go to
' fnErrorReport, and the cursor is reset in Finally.
Imports System.Data.SqlClient
Imports GalnoZo.FUNC_BODY
Imports GalnoZo.FUNC_COMMON
Imports GalnoZo.FUNC_MEMBER
Imports GalnoZo.FUNC_USER
Imports RiverControl
Imports RiverControl.RcUserLib
Partial Public Class ucBodyList
    Inherits uc00UserControl

    '====================================================================================================
    '== 리스트
    '====================================================================================================

    Private Sub UpdateList_Member()
        '----------------------------------------------------------------------------------------------------
        ' 작성일: 2017 - 05 - 02
        ' 설  명: 회원 목록을 동기화 한다.
        '----------------------------------------------------------------------------------------------------
        Dim intPrevMemberKey, intCount As Integer

        Try
            Cursor = Cursors.WaitCursor
            '자료가져오기
            dt = fnGetExecProcSelect(
                    0, '예외사항 자동처리
                    "CS_MEMBER_SELECT_LIST", ' Stored Procedure명
                        New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                        New SqlParameter("@LoginUserKey", VARS.VARS_LOGIN_LOGINUSER_KEY),
                        New SqlParameter("@MemberListTF", VARS.VARS_MEMBER_LIST_TF),
                        New SqlParameter("@MemberGroupKey", RcCode.fnGetComboValue(cboMemberGroup)),
                        New SqlParameter("@MemberStatus", RcCode.fnGetComboTextValue(cboMemberStatus)),
                        New SqlParameter("@SearchKeyword", txtSearchKeyword.Text)
                    )

            With lvMember
                .BeginUpdate()
                .Items.Clear()

                ' intPrevMemberKey starts at -1 so the first row always produces an item. After
                ' that, a row is skipped when its MemberKey equals the previous row's. Only
                ' adjacent duplicates are collapsed, so the same member appearing in separate runs
                ' of rows yields one item per run.
                intPrevMemberKey = -1
                intCount = 0
                If dt.Rows.Count > 0 Then
                    For Each dr As DataRow In dt.Rows
                        'ProgressBar에 나타나는 값을 변경하는
                        intCount += 1
                        ' Progress counts every row, including skipped duplicates, so it reaches
                        ' 100 on the last row. For example, row 3 of 8 reports Floor(3 / 8 * 100)
                        ' = Floor(37.5) = 37.
                        BackgroundWorker1.ReportProgress(CInt(Math.Floor(intCount / dt.Rows.Count * 100)))

                        '데이터 변환
                        If intPrevMemberKey <> CInt(dr("MemberKey")) Then
                            ' The image index comes from Gender: 1 gives 10, 0 gives 9, and any
                            ' other value gives 0. The item text starts empty and is replaced by
                            ' MemberNo below.
                            With .Items.Add("", IIf(dr("Gender") = 1, 10, IIf(dr("Gender") = 0, 9, 0)))
                                ' Turning off item-wide styling lets the group column keep its own
                                ' BackColor instead of inheriting the row's.
                                .UseItemStyleForSubItems = False
                                ' The whole row is kept on the item, so code that works from the
                                ' selection can read any column without another query.
                                .Tag = New RcCode("", dr)

                                .Text = dr("MemberNo").ToString()
                                .SubItems.Add(dr("MemberName").ToString())
                                .SubItems.Add(dr("NickName").ToString())
                                .SubItems.Add(fnGetMemberStatus(dr("MemberStatus").ToString()))

                                ' A GroupBackColor of 0 means the group has no colour and the cell
                                ' keeps the default background. Any other value is used directly
                                ' as a packed ARGB integer.
                                If CInt(dr("GroupBackColor")) <> 0 Then
                                    .SubItems.Add(dr("GroupName").ToString()).BackColor = Color.FromArgb(CInt(dr("GroupBackColor")))
                                Else
                                    .SubItems.Add(dr("GroupName").ToString())
                                End If

                                .SubItems.Add(fnFormatPhoneNumber(dr("Mobile").ToString()))
                                .SubItems.Add(fnFormatDate(dr("BodyCheckDay")))
                                .SubItems.Add(dr("UserName").ToString())

                                ' After a refresh, the member whose key is in intMemberKey is
                                ' selected again and scrolled into view, so the current selection
                                ' survives the reload.
                                If intMemberKey = CInt(dr("MemberKey")) Then
                                    .Selected = True
                                    .EnsureVisible()
                                End If

                            End With
                            ' Remembering this key is what lets the next row with the same
                            ' MemberKey be skipped.
                            intPrevMemberKey = dr("MemberKey")
                        End If
                    Next
                End If
            End With
        Catch Err As Exception
            fnErrorReport(Text, Err)
        Finally
            ' EndUpdate sits in Finally so the list resumes painting even when the query or a row
            ' conversion throws.
            lvMember.EndUpdate()
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Loads the body records of the member in intMemberKey, limited to the start and end dates of
    ''' dtpMemberBodyDate, into lvMemberBody. It then rebuilds the chart from that list.
    ''' </summary>
    Private Sub UpdateList_MemberBody()
        '----------------------------------------------------------------------------------------------------
        ' 작성일: 2017 - 05 - 02
        ' 설  명: 회원별 신체기록 정보를 동기화 한다.
        '----------------------------------------------------------------------------------------------------
        Try
            Cursor = Cursors.WaitCursor
            '자료가져오기
            dt = fnGetExecProcSelect(
                    0, '예외사항 자동처리
                    "CS_MEMBER_BODY_SELECT", ' Stored Procedure명
                        New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                        New SqlParameter("@LoginUserKey", VARS.VARS_LOGIN_LOGINUSER_KEY),
                        New SqlParameter("@MemberListTF", VARS.VARS_MEMBER_LIST_TF),
                        New SqlParameter("@MemberKey", intMemberKey),
                        New SqlParameter("@StartDate", dtpMemberBodyDate.fnGetStartDate()),
                        New SqlParameter("@EndDate", dtpMemberBodyDate.fnGetEndDate())
                    )

            With lvMemberBody
                .BeginUpdate()
                .Items.Clear()

                If dt.Rows.Count > 0 Then
                    For Each dr As DataRow In dt.Rows
                        '데이터 변환
                        With .Items.Add("", 0)
                            .UseItemStyleForSubItems = False
                            .Tag = New RcCode("", dr)

                            ' Column order must match the lvMemberBody headers: the registration
                            ' date goes in the item text, followed by the measurements in a fixed
                            ' order.
                            .Text = fnFormatDate(dr("RegDate"))
                            .SubItems.Add(dr("BodyCoaching").ToString())
                            .SubItems.Add(dr("Width").ToString())
                            .SubItems.Add(dr("Weight").ToString())
                            .SubItems.Add(dr("SkeletalMuscleMass").ToString())
                            .SubItems.Add(dr("BodyFatMass").ToString())
                            .SubItems.Add(dr("TotalBodyWater").ToString())
                            .SubItems.Add(dr("FatFreeMass").ToString())
                            .SubItems.Add(dr("Protein").ToString())
                            .SubItems.Add(dr("Mineral").ToString())
                            .SubItems.Add(dr("BMI").ToString())
                            .SubItems.Add(dr("PercentBodyFat").ToString())
                            .SubItems.Add(dr("WaistHipRatio").ToString())
                            .SubItems.Add(dr("BasalMetabolicRatio").ToString())
                            .SubItems.Add(dr("ViscaeralFat").ToString())
                            .SubItems.Add(dr("FitnessScore").ToString())
                            .SubItems.Add(dr("CoachUserName").ToString())
                        End With
                    Next
                End If
            End With
        Catch Err As Exception
            fnErrorReport(Text, Err)
        Finally
            lvMemberBody.EndUpdate()
            Cursor = Cursors.Default
        End Try

        ' This call sits outside the Try, so the chart is rebuilt from whatever the list holds,
        ' even when the query failed and left it empty or partly filled.
        UpdateList_Chart()
    End Sub

    ''' <summary>
    ''' Plots up to three series from the rows stored in lvMemberBody's Tags. The value of each
    ''' chart-type combo names the row column to plot, and its text becomes the legend caption.
    ''' </summary>
    Private Sub UpdateList_Chart()
        '----------------------------------------------------------------------------------------------------
        ' 작성일: 2017 - 05 - 02
        ' 설  명: 회원별 신체기록 정보를 차르트에 동기화 한다.
        '----------------------------------------------------------------------------------------------------
        If lvMemberBody.Items.Count = 0 Then
            ' When the list is empty, all points are cleared and the method returns before the
            ' legend step, so legend captions keep their previous text.
            chartBody.Series("Series1").Points.Clear()
            chartBody.Series("Series2").Points.Clear()
            chartBody.Series("Series3").Points.Clear()
            Exit Sub
        End If

        Try
            Cursor = Cursors.WaitCursor
            chartBody.Series("Series1").Points.Clear()
            chartBody.Series("Series2").Points.Clear()
            chartBody.Series("Series3").Points.Clear()

            ' An empty combo value switches its series off: the legend is blanked here, and the
            ' loop below adds no points for it.
            If RcCode.fnGetComboValue(cboChartType1).Length > 0 Then
                chartBody.Series("Series1").LegendText = cboChartType1.Text
            Else
                chartBody.Series("Series1").LegendText = ""
            End If

            If RcCode.fnGetComboValue(cboChartType2).Length > 0 Then
                chartBody.Series("Series2").LegendText = cboChartType2.Text
            Else
                chartBody.Series("Series2").LegendText = ""
            End If

            If RcCode.fnGetComboValue(cboChartType3).Length > 0 Then
                chartBody.Series("Series3").LegendText = cboChartType3.Text
            Else
                chartBody.Series("Series3").LegendText = ""
            End If

            ' Points follow list order, which is the order the stored procedure returned the rows.
            ' Each X value is a text label, so records sharing a month and day become separate
            ' points with identical labels.
            For Each lvItem As ListViewItem In lvMemberBody.Items
                With RcCode.fnCtype(lvItem.Tag)
                    If RcCode.fnGetComboValue(cboChartType1).Length > 0 Then
                        ' The escaped slash in "MM\/dd" forces a literal '/' regardless of the
                        ' culture's date separator, so 2 May becomes "05/02". The chosen column is
                        ' converted to Single. A value that cannot convert ends the loop in Catch,
                        ' and points already added stay on the chart.
                        chartBody.Series("Series1").Points.AddXY(
                        CDate(.fnCode("RegDate")).ToString("MM" & "\/" & "dd"),
                        CType(.fnCode(RcCode.fnGetComboValue(cboChartType1)), Single))
                    End If

                    If RcCode.fnGetComboValue(cboChartType2).Length > 0 Then
                        chartBody.Series("Series2").Points.AddXY(
                        CDate(.fnCode("RegDate")).ToString("MM" & "\/" & "dd"),
                        CType(.fnCode(RcCode.fnGetComboValue(cboChartType2)), Single))
                    End If

                    If RcCode.fnGetComboValue(cboChartType3).Length > 0 Then
                        chartBody.Series("Series3").Points.AddXY(
                        CDate(.fnCode("RegDate")).ToString("MM" & "\/" & "dd"),
                        CType(.fnCode(RcCode.fnGetComboValue(cboChartType3)), Single))
                    End If

                End With
            Next

        Catch Err As Exception
            fnErrorReport(Text, Err)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Searches body records across members using the status, group, date-range and keyword inputs
    ''' of the search tab. It calls the same procedure as UpdateList_MemberBody but passes these
    ''' filters instead of a member key.
    ''' </summary>
    Private Sub UpdateList_Body()
        '----------------------------------------------------------------------------------------------------
        ' 작성일: 2017 - 05 - 02
        ' 설  명: 신체 계측 조회 자료를 동기화 한다.
        '----------------------------------------------------------------------------------------------------
        Dim intCount As Integer

        Try
            Cursor = Cursors.WaitCursor
            dt = fnGetExecProcSelect(
                    0, '예외사항 자동처리
                    "CS_MEMBER_BODY_SELECT", ' Stored Procedure명
                        New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                        New SqlParameter("@LoginUserKey", VARS.VARS_LOGIN_LOGINUSER_KEY),
                        New SqlParameter("@MemberListTF", VARS.VARS_MEMBER_LIST_TF),
                        New SqlParameter("@MemberStatus", RcCode.fnGetComboTextValue(cboMemberStatus3)),
                        New SqlParameter("@MemberGroupKey", RcCode.fnGetComboValue(cboMemberGroup2)),
                        New SqlParameter("@StartDate", dtpBodyDate.fnGetStartDate()),
                        New SqlParameter("@EndDate", dtpBodyDate.fnGetEndDate()),
                        New SqlParameter("@SearchKeyword", txtSearchKeyword3.Text)
                    )

            With lvBody
                .BeginUpdate()
                .Items.Clear()

                intCount = 0
                If dt.Rows.Count > 0 Then
                    For Each dr As DataRow In dt.Rows
                        intCount += 1
                        ' Progress uses the same per-row percentage as the member list; here every
                        ' row adds an item.
                        BackgroundWorker1.ReportProgress(CInt(Math.Floor(intCount / dt.Rows.Count * 100)))

                        ' The gender icon mapping matches the member list: 1 gives 10, 0 gives 9,
                        ' and anything else gives 0.
                        With .Items.Add("", IIf(dr("Gender") = 1, 10, IIf(dr("Gender") = 0, 9, 0)))
                            .UseItemStyleForSubItems = False
                            .Tag = New RcCode("", dr)

                            .Text = dr("MemberNo").ToString()

                            .SubItems.Add(dr("MemberName").ToString())
                            .SubItems.Add(dr("Nickname").ToString())
                            ' The gender column shows text plus a colour: 0 is "여" in OrangeRed, 1
                            ' is "남" in DodgerBlue, and any other value is "모름" in Silver. The
                            ' per-subitem colour only shows because UseItemStyleForSubItems is
                            ' off.
                            Select Case CInt(dr("Gender"))
                                Case 0
                                    .SubItems.Add("여").ForeColor = Color.OrangeRed
                                Case 1
                                    .SubItems.Add("남").ForeColor = Color.DodgerBlue
                                Case Else
                                    .SubItems.Add("모름").ForeColor = Color.Silver
                            End Select
                            .SubItems.Add(fnFormatPhoneNumber(dr("Mobile").ToString()))

                            ' This list adds RegDate and BodyMemo as columns, because its rows
                            ' span many members and dates.
                            .SubItems.Add(fnFormatDate(dr("RegDate")))

                            .SubItems.Add(dr("BodyCoaching").ToString())
                            .SubItems.Add(dr("BodyMemo").ToString())
                            .SubItems.Add(dr("Width").ToString())
                            .SubItems.Add(dr("Weight").ToString())
                            .SubItems.Add(dr("SkeletalMuscleMass").ToString())
                            .SubItems.Add(dr("BodyFatMass").ToString())
                            .SubItems.Add(dr("TotalBodyWater").ToString())
                            .SubItems.Add(dr("FatFreeMass").ToString())
                            .SubItems.Add(dr("Protein").ToString())
                            .SubItems.Add(dr("Mineral").ToString())
                            .SubItems.Add(dr("BMI").ToString())
                            .SubItems.Add(dr("PercentBodyFat").ToString())
                            .SubItems.Add(dr("WaistHipRatio").ToString())
                            .SubItems.Add(dr("BasalMetabolicRatio").ToString())
                            .SubItems.Add(dr("ViscaeralFat").ToString())
                            .SubItems.Add(dr("FitnessScore").ToString())
                            .SubItems.Add(dr("CoachUserName").ToString())
                        End With
                    Next
                End If
            End With
        Catch Err As Exception
            fnErrorReport(Text, Err)
        Finally
            lvBody.EndUpdate()
            Cursor = Cursors.Default
        End Try
    End Sub

#Region "tabBodyRegister"

    ''' <summary>
    ''' The refresh button, the date-range change, Enter in the keyword box and the search button
    ''' all go through update_list.
    ''' </summary>
    Private Sub btnMemberBodyRefresh_Click(sender As Object, e As EventArgs) Handles btnMemberBodyRefresh.Click
        update_list()
    End Sub

    Private Sub dtpMemberBodyDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpMemberBodyDate.DateValueChanged
        update_list()
    End Sub

    Private Sub txtSearchKeyword_KeyEnter(sender As Object, e As EventArgs) Handles txtSearchKeyword.KeyEnter
        update_list()
    End Sub

    Private Sub btnSearchKeyword_Click(sender As Object, e As EventArgs) Handles btnSearchKeyword.Click
        update_list()
    End Sub

    Private Sub btnMemberBodyAdd_Click(sender As Object, e As EventArgs) Handles btnMemberBodyAdd.Click
        ' The list is refreshed only when fnMemberBodyAdd returns True. It receives the current
        ' intMemberKey and 0.
        If fnMemberBodyAdd(intMemberKey, 0) Then
            update_list()
        End If
    End Sub

    Private Sub btnMemberBodyModify_Click(sender As Object, e As EventArgs) Handles btnMemberBodyModify.Click
        ' The modify button and a double-click on a body record share sbBodyModify, so both behave
        ' the same way.
        sbBodyModify()
    End Sub

    Private Sub lvMemberBody_DoubleClick(sender As Object, e As EventArgs) Handles lvMemberBody.DoubleClick
        sbBodyModify()
    End Sub

#End Region

End Class
