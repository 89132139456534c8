' Fills the member-status tabs with list views and charts loaded from stored procedures. Every
' refresh routine follows the same steps: it sets a wait cursor, runs one procedure through DBCONN
' into the dt field, clears the target list or chart series, rebuilds it row by row, reports any
' exception through FUNC_COMMON.fnErrorReport and restores the cursor in Finally. Every call
' passes the login user key from VARS, and four also pass the login-user key and member-list flag;
' year or month filters come from the start date of each tab's date picker. The reason and channel
' routines list entries, and their chart routines take a key and plot twelve monthly counts for
' the chosen year. The handlers for the new-member and expired-member tabs refresh through
' update_list, open member popups, send SMS, export to Excel with a work-log entry, or print.
Imports System.Data.SqlClient
Imports RiverControl

Partial Public Class ucStatusMember
    Inherits uc00UserControl


    '[함수] 재등록 회원
    Private Sub UpdateList_MemberReReg()
        ' Lists members returned for the year and month of dtpMemberReReg's start date, one row
        ' per record, with member, group, contact, payment, product and remaining-count columns.
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Every refresh routine assigns dt, so it holds whichever result set was loaded last.
            ' If this query throws, control jumps to Catch before the clear below, and the old
            ' rows stay visible.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_SELECT_LIST_REREG",
                   New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                   New SqlParameter("@LoginUserKey", VARS.VARS_LOGIN_LOGINUSER_KEY),
                   New SqlParameter("@MemberListTF", VARS.VARS_MEMBER_LIST_TF),
                   New SqlParameter("@RegDateYear", CDate(dtpMemberReReg.fnGetStartDate).Year),
                   New SqlParameter("@RegDateMonth", CDate(dtpMemberReReg.fnGetStartDate).Month)
                   )

            'list clear
            lvStatusMemberReReg.BeginUpdate()
            ' BeginUpdate suspends repainting until the EndUpdate in Finally. Finally runs even
            ' when a row conversion throws partway, so the rows already added remain visible.
            lvStatusMemberReReg.Items.Clear()

            ' An empty result leaves the list cleared.
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    ' The image index comes from Gender: 1 gives 10, 0 gives 9, and any other
                    ' value gives 0. The same codes drive the gender column further down.
                    With lvStatusMemberReReg.Items.Add("", IIf(dr("Gender") = 1, 10, IIf(dr("Gender") = 0, 9, 0)))
                        ' Per-subitem BackColor and ForeColor only take effect when
                        ' UseItemStyleForSubItems is False. Otherwise the item's own style
                        ' overrides the group and gender colours set below.
                        .UseItemStyleForSubItems = False
                        ' The whole DataRow is kept in Tag, wrapped in RcCode, so the row stays
                        ' attached to its item.
                        .Tag = New RcCode("", dr)
                        ' Subitems are added in a fixed order: number, name, nickname, group,
                        ' gender, mobile, birth date, pay date, product, start, end, remaining.
                        ' This order must match the list's column headers.
                        .Text = dr("MemberNo").ToString
                        .SubItems.Add(dr("MemberName").ToString)
                        .SubItems.Add(dr("NickName").ToString)
                        ' GroupBackColor is a packed ARGB integer passed to Color.FromArgb. A
                        ' value of 0 means no colour, so the cell keeps the default background.
                        If CInt(dr("GroupBackColor")) <> 0 Then
                            .SubItems.Add(dr("GroupName").ToString).BackColor = Drawing.Color.FromArgb(CInt(dr("GroupBackColor")))
                        Else
                            .SubItems.Add(dr("GroupName").ToString)
                        End If
                        ' Gender text is 남 for 1 in DodgerBlue, 여 for 0 in OrangeRed, and 모름 in
                        ' Silver for any other value.
                        Select Case CInt(dr("Gender"))
                            Case 1 '남자
                                .SubItems.Add("남").ForeColor = Drawing.Color.DodgerBlue
                            Case 0 '여자
                                .SubItems.Add("여").ForeColor = Drawing.Color.OrangeRed
                            Case Else
                                .SubItems.Add("모름").ForeColor = Drawing.Color.Silver
                        End Select
                        .SubItems.Add(RcUserLib.fnFormatPhoneNumber(dr("Mobile").ToString))
                        ' The birth date is shown only when BirthYear is above 0. Month and day
                        ' are padded to two digits, so 1990, 3 and 7 become "1990-03-07".
                        If CInt(dr("BirthYear")) > 0 Then
                            .SubItems.Add(dr("BirthYear").ToString & "-" & dr("BirthMonth").ToString.PadLeft(2, "0"c) & "-" & dr("BirthDay").ToString.PadLeft(2, "0"c))
                        Else
                            .SubItems.Add("")
                        End If
                        .SubItems.Add(RcUserLib.fnFormatDate(dr("PayDate"))) '납부일
                        .SubItems.Add(dr("ProductName").ToString) '수강상품
                        .SubItems.Add(RcUserLib.fnFormatDate(dr("StartDate"))) '시작일
                        .SubItems.Add(RcUserLib.fnFormatDate(dr("EndDate"))) '종료일
                        ' A RemainCount of -1 is shown as 무제한 in OrangeRed. Any other count is
                        ' formatted with fnFormatComma.
                        If CInt(dr("RemainCount")) = -1 Then
                            .SubItems.Add("무제한").ForeColor = Drawing.Color.OrangeRed
                        Else
                            .SubItems.Add(RcUserLib.fnFormatComma(dr("RemainCount").ToString)) '잔여횟수
                        End If
                    End With
                Next
            End If

        Catch ex As Exception
            ' Errors are reported with the control's Text as context, and are not rethrown.
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            lvStatusMemberReReg.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try

    End Sub


    '[함수] 월별 회원
    Private Sub UpdateList_MemberMonthly()
        ' Loads per-month totals for the year of dtpMonthlyDate. MemberAll is plotted as Series1
        ' and MemberNew as Series2 of Chart3, and each month is listed with its change from the
        ' previous row.
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_MEMBERSTATUS_SELECT",
                 New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                 New SqlParameter("@RegYear", CDate(dtpMonthlyDate.fnGetStartDate).Year)
                 )

            'list clear
            lvMemberMonthly.BeginUpdate()
            lvMemberMonthly.Items.Clear()
            ' Both series are cleared together with the list, so the chart and the list show the
            ' same result set.
            Chart3.Series("Series1").Points.Clear()
            Chart3.Series("Series2").Points.Clear()

            ' The previous values start at 0, so the first row's change equals its own count.
            Dim intMemberAllPre As Integer = 0 '이전개월회원
            Dim intMemberNewPre As Integer = 0 '이전개월신규
            Dim intMemberAllDiff As Integer = 0 '이전개월대비 증감
            Dim intMemberNewDiff As Integer = 0 '이전개월대비 증감
            ' Each change is measured against the previous row, not the previous calendar month.
            ' For rows Jan 10, Feb 12 and Mar 9, the list shows ▲ 10, ▲ 2 and ▼ 3. If a month is
            ' missing, the comparison skips over it.
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows

                    Chart3.Series("Series1").Points.AddXY(CInt(dr("RegMonth")), dr("MemberAll"))
                    Chart3.Series("Series2").Points.AddXY(CInt(dr("RegMonth")), dr("MemberNew"))

                    With lvMemberMonthly.Items.Add("", 0)
                        .UseItemStyleForSubItems = False
                        .Tag = New RcCode("", dr)
                        .Text = dr("RegMonth").ToString & "월"

                        '이전개월대비 증감 계산
                        intMemberAllDiff = CInt(dr("MemberAll")) - intMemberAllPre
                        ' Both differences must be computed before the previous values are
                        ' overwritten on the next lines. After that, the previous values hold this
                        ' row's counts, which are then displayed.
                        intMemberNewDiff = CInt(dr("MemberNew")) - intMemberNewPre

                        intMemberAllPre = dr("MemberAll")
                        intMemberNewPre = dr("MemberNew")

                        'List 출력
                        .SubItems.Add(intMemberAllPre.ToString)
                        ' A zero change shows "-" in Gray. An increase shows ▲ in OrangeRed, and a
                        ' decrease shows ▼ with the absolute value in DodgerBlue.
                        If intMemberAllDiff = 0 Then
                            .SubItems.Add("-").ForeColor = Drawing.Color.Gray
                        ElseIf intMemberAllDiff > 0 Then
                            .SubItems.Add("▲ " & intMemberAllDiff).ForeColor = Drawing.Color.OrangeRed
                        Else
                            .SubItems.Add("▼ " & Math.Abs(intMemberAllDiff)).ForeColor = Drawing.Color.DodgerBlue
                        End If
                        .SubItems.Add(intMemberNewPre.ToString)
                        If intMemberNewDiff = 0 Then
                            .SubItems.Add("-").ForeColor = Drawing.Color.Gray
                        ElseIf intMemberNewDiff > 0 Then
                            .SubItems.Add("▲ " & intMemberNewDiff).ForeColor = Drawing.Color.OrangeRed
                        Else
                            .SubItems.Add("▼ " & Math.Abs(intMemberNewDiff)).ForeColor = Drawing.Color.DodgerBlue
                        End If
                        ' RegDate is shown as raw ToString output, unlike the dates in the
                        ' re-registration list, which go through fnFormatDate.
                        .SubItems.Add(dr("RegDate").ToString)
                    End With
                Next
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            lvMemberMonthly.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    '[함수] 성별/연령 분포
    Private Sub UpdateList_MemberPie()
        ' Fills two charts: gender counts in Chart1 and age-band counts in Chart2.
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_SELECT_DISTRIBUTION",
                 New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                 New SqlParameter("@LoginUserKey", VARS.VARS_LOGIN_LOGINUSER_KEY),
                 New SqlParameter("@MemberListTF", VARS.VARS_MEMBER_LIST_TF)
                 )

            'chart clear
            Chart1.Series("Series1").Points.Clear()
            Chart2.Series("Series1").Points.Clear()

            If dt.Rows.Count > 0 Then
                ' Points are appended for every row. A result with more than one row would repeat
                ' the labels with additional points.
                For Each dr As DataRow In dt.Rows

                    Chart1.Series("Series1").Points.AddXY("남", CInt(dr("ManCount")))
                    Chart1.Series("Series1").Points.AddXY("여", CInt(dr("WomanCount")))

                    Chart2.Series("Series1").Points.AddXY("영유아", CInt(dr("Age0")))
                    Chart2.Series("Series1").Points.AddXY("10대", CInt(dr("Age10")))
                    Chart2.Series("Series1").Points.AddXY("20대", CInt(dr("Age20")))
                    Chart2.Series("Series1").Points.AddXY("30대", CInt(dr("Age30")))
                    Chart2.Series("Series1").Points.AddXY("40대", CInt(dr("Age40")))
                    Chart2.Series("Series1").Points.AddXY("50대 이상", CInt(dr("Age50")))
                    Chart2.Series("Series1").Points.AddXY("미입력", CInt(dr("AgeEtc")))

                Next
            End If


        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            ' This routine has no list view, so Finally only resets the cursor.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    '[함수] 등록사유
    Private Sub UpdateList_RegReason()
        ' Fills lvRegReason with one item per reason, showing the reason text and keeping the row
        ' in Tag.
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_REGREASON_SELECT",
                 New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY)
                 )

            'list clear
            lvRegReason.BeginUpdate()
            lvRegReason.Items.Clear()

            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    With lvRegReason.Items.Add("", 0)
                        .UseItemStyleForSubItems = False
                        .Tag = New RcCode("", dr)
                        .Text = dr("RegReason").ToString
                    End With
                Next
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            lvRegReason.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    '[함수] 등록사유 - 차트
    Private Sub UpdateList_RegReason_Chart(ByVal intRegReasonKey As Integer)
        ' Plots monthly registration counts for one reason key in the year of dtpRegReason.
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_REGREASON_SELECT_STATUS",
                 New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                 New SqlParameter("@LoginUserKey", VARS.VARS_LOGIN_LOGINUSER_KEY),
                 New SqlParameter("@MemberListTF", VARS.VARS_MEMBER_LIST_TF),
                 New SqlParameter("@RegYear", CDate(dtpRegReason.fnGetStartDate).Year),
                 New SqlParameter("@RegReasonKey", intRegReasonKey)
                 )

            'chart clear
            chartRegReason.Series("Series1").Points.Clear()
            ' Twelve zero points are added first, so months without rows still plot as 0. Point
            ' index im - 1 then corresponds to month im.
            For im As Integer = 1 To 12
                chartRegReason.Series("Series1").Points.AddXY(im, 0)
            Next

            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    ' RegMonth selects the point at RegMonth - 1. For example, RegMonth 3 with
                    ' RegCount 5 sets the third point to 5. A month outside 1–12 throws; Catch
                    ' reports it, and the points already set stay.
                    chartRegReason.Series("Series1").Points(CInt(dr("RegMonth")) - 1).SetValueY(CInt(dr("RegCount")))
                Next
            End If


        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    '[함수] 광고채널
    Private Sub UpdateList_AdverChannel()
        ' Fills lvAdverChannel with one item per channel, showing the channel text and keeping the
        ' row in Tag.
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_ADVERCHANNEL_SELECT",
                 New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY)
                 )

            'list clear
            lvAdverChannel.BeginUpdate()
            lvAdverChannel.Items.Clear()

            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    With lvAdverChannel.Items.Add("", 0)
                        .UseItemStyleForSubItems = False
                        .Tag = New RcCode("", dr)
                        .Text = dr("AdverChannel").ToString
                    End With
                Next
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            lvAdverChannel.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    '[함수] 광고채널 - 차트
    Private Sub UpdateList_AdverChannel_Chart(ByVal intAdverChannelKey As Integer)
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Filters by channel key and the year of dtpAdverChannel, with the same user
            ' parameters as the reason chart.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_ADVERCHANNEL_SELECT_STATUS",
                 New SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                 New SqlParameter("@LoginUserKey", VARS.VARS_LOGIN_LOGINUSER_KEY),
                 New SqlParameter("@MemberListTF", VARS.VARS_MEMBER_LIST_TF),
                 New SqlParameter("@RegYear", CDate(dtpAdverChannel.fnGetStartDate).Year),
                 New SqlParameter("@AdverChannelKey", intAdverChannelKey)
                 )

            'chart clear
            chartAdverChannel.Series("Series1").Points.Clear()
            ' Uses the same pre-filled twelve-point layout as the reason chart, so month m maps to
            ' index m - 1.
            For im As Integer = 1 To 12
                chartAdverChannel.Series("Series1").Points.AddXY(im, 0)
            Next

            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    ' A RegMonth outside 1–12 throws here and is reported by Catch.
                    chartAdverChannel.Series("Series1").Points(CInt(dr("RegMonth")) - 1).SetValueY(CInt(dr("RegCount")))
                Next
            End If


        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#Region "신규 회원 등록 현황"

    ''' <summary>
    ''' A date change and the refresh button both reload through update_list.
    ''' </summary>
    Private Sub dtpMemberDate_DateValueChanged(sender As Object, e As System.EventArgs) Handles dtpMemberDate.DateValueChanged
        update_list()
    End Sub
    Private Sub btnMemberRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnMemberRefresh.Click
        update_list()
    End Sub
    Private Sub btnMemberInfoPopup_Click(sender As System.Object, e As System.EventArgs) Handles btnMemberInfoPopup.Click
        ' Opens the popup for the current value of intMemberKey; the handler does not read the
        ' list selection itself.
        FUNC_MEMBER.fnMemberPopup(Me.ParentForm, intMemberKey)
    End Sub
    Private Sub btnMemberSms_Click(sender As System.Object, e As System.EventArgs) Handles btnMemberSms.Click
        ' Passes the whole list lvStatusMemberNew to the SMS routine.
        FUNC_MEMBER.fnMemberSmsSend(Me.ParentForm, lvStatusMemberNew, False)
    End Sub
    Private Sub btnMemberExcel_Click(sender As Object, e As EventArgs) Handles btnMemberExcel.Click
        ' Exports with the code page from settings. The work-log entry is written after the export
        ' call returns.
        RcExcel.fnExcelOutput(lvStatusMemberNew, "신규회원", My.Settings.CONFIG_EXCEL_CODEPAGE)
        FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "신규 회원 엑셀 변환", 0)
    End Sub
    Private Sub btnMemberPrint_Click(sender As Object, e As EventArgs) Handles btnMemberPrint.Click
        '- 부가정보
        Dim strPrintExtraDesc1 As String = ""
        ' Trim and then TrimEnd("/") strip a trailing separator. Because the starting value is
        ' empty, the result stays empty.
        strPrintExtraDesc1 = strPrintExtraDesc1.Trim.TrimEnd("/")

        ' The summary text is the item count followed by 명. The date text comes from the picker's
        ' print date, and the title comes from the login company.
        Dim objPrint As RcPrintV2 = New RcPrintV2(lvStatusMemberNew, "신규회원", dtpMemberDate.fnGetPrintDate, strPrintExtraDesc1,
                                                  "", lvStatusMemberNew.Items.Count & "명", VARS.VARS_LOGIN_COMPANY_TITLE, True)

        objPrint.sbPrintDocument()
    End Sub

#End Region

#Region "만기 회원 현황"
    Private Sub dtpSecedeDate_DateValueChanged(sender As Object, e As EventArgs) Handles dtpSecedeDate.DateValueChanged
        ' Reloads through the same update_list used by the new-member tab.
        update_list()
    End Sub
    Private Sub btnSecedeRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnSecedeRefresh.Click
        update_list()
    End Sub
    Private Sub btnMemberInfoPopupSecede_Click(sender As System.Object, e As System.EventArgs) Handles btnMemberInfoPopupSecede.Click
        ' Uses the same intMemberKey as the new-member popup button.
        FUNC_MEMBER.fnMemberPopup(Me.ParentForm, intMemberKey)
    End Sub

    Private Sub btnSecedeSms_Click(sender As System.Object, e As System.EventArgs) Handles btnSecedeSms.Click
        ' Passes the whole list lvStatusMemberSecede to the SMS routine.
        FUNC_MEMBER.fnMemberSmsSend(Me.ParentForm, lvStatusMemberSecede, False)
    End Sub
    Private Sub btnSecedeExcel_Click(sender As Object, e As EventArgs) Handles btnSecedeExcel.Click
        ' Exports with the same code-page setting as the new-member export, then logs the action.
        RcExcel.fnExcelOutput(lvStatusMemberSecede, "만기회원", My.Settings.CONFIG_EXCEL_CODEPAGE)
        FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "만기 회원 엑셀 변환", 0)
    End Sub
    Private Sub btnSecedePrint_Click(sender As Object, e As EventArgs) Handles btnSecedePrint.Click
        '- 부가정보
        Dim strPrintExtraDesc1 As String = ""
        ' As in the new-member print, the empty description stays empty after trimming.
        strPrintExtraDesc1 = strPrintExtraDesc1.Trim.TrimEnd("/")

        ' Prints lvStatusMemberSecede with its item count and dtpSecedeDate's print date.
        Dim objPrint As RcPrintV2 = New RcPrintV2(lvStatusMemberSecede, "만기회원", dtpSecedeDate.fnGetPrintDate, strPrintExtraDesc1,
                                                  "", lvStatusMemberSecede.Items.Count & "명", VARS.VARS_LOGIN_COMPANY_TITLE, True)

        objPrint.sbPrintDocument()
    End Sub

#End Region

End Class
