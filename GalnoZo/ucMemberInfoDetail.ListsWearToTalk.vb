' Loads several per-member history lists into this detail control's list views: wear items,
' coaching, extension/rest, body notes, the point ledger, and SMS and talk messages. Each
' UpdateList_Member_* method follows the same path: once FORM_LOAD_COMPLETE_TF is set, it runs one
' stored procedure keyed by the logged-in user key and intMemberKey, stores the rows in the shared
' dtData field, rebuilds its list view row by row, and writes counts and sums into the matching
' status control. The delay, body and point lists send a start date only when their check box is
' on, while the SMS and talk lists query a single year-month taken from their picker. Errors go to
' fnErrorReport, and every method restores its list view and the cursor in Finally.
Imports RiverControl

Partial Public Class ucMemberInfoDetail
    Inherits System.Windows.Forms.UserControl

#Region " *** 회원착용 *** "
    '***************************************************************************************************
    ' 기능: UpdateList_Member_Wear
    ' 개요: 회원 착용 정보 조회
    ' History : 2018-07-24
    '***************************************************************************************************
    Private Sub UpdateList_Member_Wear()
        ' The whole method is skipped until FORM_LOAD_COMPLETE_TF is true, so calls made while the
        ' control is still loading leave the list and its status bar untouched.
        If FORM_LOAD_COMPLETE_TF Then
            Try
                Cursor = Cursors.WaitCursor
                ' Only the user key and the member key are passed, so this list has no date
                ' filter. The result replaces dtData, which the other list methods also overwrite,
                ' so after any of them runs it holds that list's rows.
                dtData = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_WEAR_SELECT", New SqlClient.SqlParameter() _
                                                            {New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY) _
                                                             , New SqlClient.SqlParameter("@MemberKey", intMemberKey) _
                                                            })


                ' BeginUpdate suspends repainting while the list is cleared and refilled; the
                ' matching EndUpdate sits in Finally so it runs even when a row fails or Catch
                ' leaves with Exit Sub.
                lvMemberInfoWear.BeginUpdate()
                lvMemberInfoWear.Items.Clear()

                If dtData.Rows.Count > 0 Then
                    For Each dRow As DataRow In dtData.Rows
                        ' The item is added with empty text and image index 0, and its text is set
                        ' from the row just below.
                        Dim lvItem As ListViewItem = lvMemberInfoWear.Items.Add("", 0)
                        ' Turning this off lets each sub-item keep its own ForeColor; with it on,
                        ' the green or orange used for the UseTF mark would be replaced by the
                        ' item's style.
                        lvItem.UseItemStyleForSubItems = False
                        lvItem.Tag = New RcCode("", dRow)

                        lvItem.Text = dRow.Item("WearName")
                        ' Price and deposit are turned to text before fnFormatComma gets them, and
                        ' a DBNull value becomes an empty string at this step.
                        lvItem.SubItems.Add(RcUserLib.fnFormatComma(dRow.Item("WearPrice").ToString))
                        lvItem.SubItems.Add(RcUserLib.fnFormatComma(dRow.Item("WearDeposit").ToString))

                        ' UseTF is used directly as a Boolean: true shows a green ○ and false an
                        ' orange ×. A DBNull value cannot convert to Boolean, so such a row raises
                        ' an exception that the Catch below reports.
                        If dRow.Item("UseTF") Then
                            lvItem.SubItems.Add("○").ForeColor = Color.MediumSeaGreen
                        Else
                            lvItem.SubItems.Add("×").ForeColor = Color.OrangeRed
                        End If

                        lvItem.SubItems.Add(RcUserLib.fnFormatDate(dRow.Item("StartDate")))
                        lvItem.SubItems.Add(RcUserLib.fnFormatDate(dRow.Item("EndDate")))

                        ' Clearing the variable only drops the local reference; the item stays in
                        ' the list view.
                        lvItem = Nothing
                    Next
                End If

                ' The status bar is written only after every row was added, so an exception in the
                ' loop leaves the previous counts in place while the list shows only the rows
                ' added so far.
                stMemberInfoWear.fnClear()

                ' The row count is shown with the 건 unit, so 3 rows give "3건".
                stMemberInfoWear.fnSetText1(dtData.Rows.Count & "건")

            Catch ex As Exception
                ' Exit Sub after reporting still runs the Finally block, so EndUpdate and the
                ' cursor reset happen on the error path too.
                fnErrorReport(Me.Text, ex) : Exit Sub
            Finally
                lvMemberInfoWear.EndUpdate()
                Cursor = Cursors.Default
            End Try
        Else
            Exit Sub
        End If

    End Sub
#End Region

#Region " *** 코칭 *** "
    '***************************************************************************************************
    ' 기능: UpdateList_Member_Coaching
    ' 개요: 회원 코칭 정보
    ' History : 2018-07-24
    '***************************************************************************************************
    Private Sub UpdateList_Member_Coaching()
        ' Same guard as the wear list: nothing is loaded before FORM_LOAD_COMPLETE_TF is set.
        If FORM_LOAD_COMPLETE_TF Then
            Try
                Cursor = Cursors.WaitCursor
                ' As with the wear query, only the user key and member key are passed, so the
                ' coaching list has no date range.
                dtData = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_COACHING_SELECT", New SqlClient.SqlParameter() _
                                                            {New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY) _
                                                             , New SqlClient.SqlParameter("@MemberKey", intMemberKey) _
                                                            })


                lvMemberInfoCoaching.BeginUpdate()
                lvMemberInfoCoaching.Items.Clear()

                If dtData.Rows.Count > 0 Then
                    For Each dRow As DataRow In dtData.Rows
                        Dim lvItem As ListViewItem = lvMemberInfoCoaching.Items.Add("", 0)
                        lvItem.UseItemStyleForSubItems = False
                        lvItem.Tag = New RcCode("", dRow)

                        ' Day and step are shown with their units, so CoachDay 12 and CoachStep 3
                        ' give "12일" and "3단계"; a DBNull value turns into an empty string, leaving
                        ' only the unit.
                        lvItem.Text = dRow.Item("CoachDay").ToString & "일"
                        lvItem.SubItems.Add(dRow.Item("CoachStep").ToString & "단계")
                        lvItem.SubItems.Add(dRow.Item("HealthPlan").ToString)
                        lvItem.SubItems.Add(dRow.Item("HealthIntensity").ToString)
                    Next
                End If

                stMemberInfoCoaching.fnClear()

                ' Coaching reports only its row count; no sums are kept for this list.
                stMemberInfoCoaching.fnSetText1(dtData.Rows.Count & "건")


            Catch ex As Exception
                fnErrorReport(Me.Text, ex) : Exit Sub
            Finally
                lvMemberInfoCoaching.EndUpdate()
                Cursor = Cursors.Default
            End Try
        Else
            Exit Sub
        End If

    End Sub
#End Region

#Region " *** 연장/휴식 정보 *** "
    '***************************************************************************************************
    ' 기능: UpdateList_Member_Delay
    ' 개요: 회원 연장/휴식 정보 조회
    ' History : 2018-07-24
    '***************************************************************************************************
    Private Sub UpdateList_Member_Delay()
        If FORM_LOAD_COMPLETE_TF Then
            Try
                Cursor = Cursors.WaitCursor
                ' The start date is sent only when chkMemberDelayDate is checked; otherwise
                ' @StartDate is DBNull, while @EndDate always comes from the picker. IIf evaluates
                ' both branches, so fnGetStartDate is called even when the box is unchecked.
                dtData = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_PROGRAM_DELAY_SELECT", New SqlClient.SqlParameter() _
                                                            {New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY) _
                                                             , New SqlClient.SqlParameter("@MemberKey", intMemberKey) _
                                                             , New SqlClient.SqlParameter("@StartDate", IIf(chkMemberDelayDate.Checked, dtpMemberDelayDate.fnGetStartDate(), DBNull.Value)) _
                                                             , New SqlClient.SqlParameter("@EndDate", dtpMemberDelayDate.fnGetEndDate()) _
                                                            })


                lvMemberInfoDelay.BeginUpdate()
                lvMemberInfoDelay.Items.Clear()
                ' Two running totals of DelayDays are kept: intDelayDays for rows labelled 휴식 and
                ' intPostponeDays for rows labelled 연장.
                Dim intDelayDays As Integer = 0
                Dim intPostponeDays As Integer = 0

                If dtData.Rows.Count > 0 Then
                    For Each dRow As DataRow In dtData.Rows
                        Dim lvItem As ListViewItem = lvMemberInfoDelay.Items.Add("", 0)
                        lvItem.UseItemStyleForSubItems = False
                        lvItem.Tag = New RcCode("", dRow)

                        lvItem.Text = RcUserLib.fnFormatDate(dRow.Item("RegDate"))

                        lvItem.SubItems.Add(dRow.Item("ProductName").ToString)

                        ' DelayDiv true marks a 휴식 row in blue and false marks a 연장 row in orange;
                        ' the row's DelayDays is added to the matching total through a late-bound
                        ' addition of the column value.
                        If dRow.Item("DelayDiv") Then
                            lvItem.SubItems.Add("휴식").ForeColor = Color.DodgerBlue
                            intDelayDays += dRow.Item("DelayDays")

                        Else
                            lvItem.SubItems.Add("연장").ForeColor = Color.OrangeRed
                            intPostponeDays += dRow.Item("DelayDays")

                        End If

                        lvItem.SubItems.Add(dRow.Item("DelayName").ToString)
                        ' DelayDays appears on each row with the 일 unit, besides being summed into
                        ' the totals.
                        lvItem.SubItems.Add(dRow.Item("DelayDays").ToString & "일")
                        lvItem.SubItems.Add(dRow.Item("EtcMemo").ToString)

                        lvItem = Nothing
                    Next
                End If

                stMemberInfoDelay.fnClear()

                ' For rows with DelayDiv and DelayDays of (True, 5), (False, 10) and (True, 3),
                ' the bar shows "3건", "휴식 8일" and "연장 10일".
                stMemberInfoDelay.fnSetText1(dtData.Rows.Count & "건")
                stMemberInfoDelay.fnSetText2("휴식 " & intDelayDays & "일")
                stMemberInfoDelay.fnSetText3("연장 " & intPostponeDays & "일")


            Catch ex As Exception
                fnErrorReport(Me.Text, ex) : Exit Sub
            Finally
                lvMemberInfoDelay.EndUpdate()
                Cursor = Cursors.Default
            End Try
        Else
            Exit Sub
        End If

    End Sub
#End Region

#Region " *** 바디 정보 *** "
    '***************************************************************************************************
    ' 기능: UpdateList_Member_Body
    ' 개요: 회원 바디 정보
    ' History : 2018-07-24
    '***************************************************************************************************
    Private Sub UpdateList_Member_Body()
        If FORM_LOAD_COMPLETE_TF Then
            Try
                Cursor = Cursors.WaitCursor
                ' Date handling matches the delay list: @StartDate is DBNull unless
                ' chkMemberBodyDate is checked, and @EndDate always comes from dtpMemberBodyDate.
                dtData = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_BODY_SELECT", New SqlClient.SqlParameter() _
                                                            {New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY) _
                                                             , New SqlClient.SqlParameter("@MemberKey", intMemberKey) _
                                                             , New SqlClient.SqlParameter("@StartDate", IIf(chkMemberBodyDate.Checked, dtpMemberBodyDate.fnGetStartDate(), DBNull.Value)) _
                                                             , New SqlClient.SqlParameter("@EndDate", dtpMemberBodyDate.fnGetEndDate()) _
                                                        })
                lvMemberInfoBody.BeginUpdate()
                lvMemberInfoBody.Items.Clear()

                If dtData.Rows.Count > 0 Then
                    For Each dRow As DataRow In dtData.Rows
                        Dim lvItem As ListViewItem = lvMemberInfoBody.Items.Add("", 0)
                        lvItem.UseItemStyleForSubItems = False
                        lvItem.Tag = New RcCode("", dRow)

                        ' The first column is the registration date passed through fnFormatDate;
                        ' the coaching text, memo and coach name follow as plain strings.
                        lvItem.Text = RcUserLib.fnFormatDate(dRow.Item("RegDate"))
                        lvItem.SubItems.Add(dRow.Item("BodyCoaching").ToString)
                        lvItem.SubItems.Add(dRow.Item("BodyMemo").ToString)
                        lvItem.SubItems.Add(dRow.Item("CoachUserName").ToString)
                    Next
                End If

                stMemberInfoBody.fnClear()
                ' The body list reports only its row count.
                stMemberInfoBody.fnSetText1(dtData.Rows.Count & "건")

            Catch ex As Exception
                fnErrorReport(Me.Text, ex) : Exit Sub
            Finally
                lvMemberInfoBody.EndUpdate()
                Cursor = Cursors.Default
            End Try
        Else
            Exit Sub
        End If
    End Sub
#End Region

#Region " *** 회원 포인트 적립 정보 *** "
    '***************************************************************************************************
    ' 기능: UpdateList_Member_Point
    ' 개요: 회원 포인트 적립 정보
    ' History : 2018-07-27
    '***************************************************************************************************
    Private Sub UpdateList_Member_Point()
        If FORM_LOAD_COMPLETE_TF Then
            Try
                Cursor = Cursors.WaitCursor
                ' chkMemberInfoPoint and dtpMemberInfoPoint work the same way here: without the
                ' check box, only the end date limits the query.
                dtData = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_POINT_SELECT", New SqlClient.SqlParameter() _
                                                            {New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY) _
                                                             , New SqlClient.SqlParameter("@MemberKey", intMemberKey) _
                                                             , New SqlClient.SqlParameter("@StartDate", IIf(chkMemberInfoPoint.Checked, dtpMemberInfoPoint.fnGetStartDate(), DBNull.Value)) _
                                                             , New SqlClient.SqlParameter("@EndDate", dtpMemberInfoPoint.fnGetEndDate()) _
                                                        })
                lvMemberInfoPoint.BeginUpdate()
                lvMemberInfoPoint.Items.Clear()

                ' The counts are Integer, while the two point sums are declared Long despite their
                ' int prefix.
                Dim intPlusCount As Integer = 0
                Dim intPlusPoint As Long = 0
                Dim intMinusCount As Integer = 0
                Dim intMinusPoint As Long = 0

                If dtData.Rows.Count > 0 Then
                    For Each dRow As DataRow In dtData.Rows
                        Dim lvItem As ListViewItem = lvMemberInfoPoint.Items.Add("", 0)
                        lvItem.UseItemStyleForSubItems = False
                        lvItem.Tag = New RcCode("", dRow)

                        lvItem.Text = RcUserLib.fnFormatDate(dRow.Item("RegDate"))

                        ' MemberPoint is read with CInt for the sign test: zero shows 초기화 in green
                        ' and is counted in neither group, a positive value shows 적립 and a
                        ' negative value shows 차감. The three branches cover every integer, so each
                        ' row gets exactly one label.
                        If CInt(dRow.Item("MemberPoint")) = 0 Then
                            lvItem.SubItems.Add("초기화").ForeColor = Color.MediumSeaGreen
                        ElseIf CInt(dRow.Item("MemberPoint")) > 0 Then
                            lvItem.SubItems.Add("적립").ForeColor = Color.OrangeRed
                            intPlusCount += 1
                            ' Positive rows add their value to intPlusPoint; negative rows are
                            ' multiplied by -1 below, so intMinusPoint grows as a positive total.
                            intPlusPoint += dRow.Item("MemberPoint")
                        ElseIf CInt(dRow.Item("MemberPoint")) < 0 Then
                            lvItem.SubItems.Add("차감").ForeColor = Color.DodgerBlue
                            intMinusCount += 1
                            intMinusPoint += dRow.Item("MemberPoint") * -1
                        End If

                        lvItem.SubItems.Add(dRow.Item("PointDepositTitle").ToString)
                        ' This column gets the raw signed value, unlike the two sums, which are
                        ' both kept positive.
                        lvItem.SubItems.Add(RcUserLib.fnFormatComma(dRow.Item("MemberPoint").ToString))
                        lvItem.SubItems.Add(dRow.Item("EtcMemo").ToString)

                        lvItem = Nothing
                    Next
                End If

                stMemberInfoPoint.fnClear()

                ' For MemberPoint values 100, -30, 0 and 50, the bar shows "4건", "적립 2건", "합계
                ' 150점", "차감 1건" and "합계 30점"; the zero row counts only in the first total.
                stMemberInfoPoint.fnSetText1(dtData.Rows.Count & "건")
                stMemberInfoPoint.fnSetText2("적립 " & RcUserLib.fnFormatComma(intPlusCount.ToString) & "건")
                stMemberInfoPoint.fnSetText3("합계 " & RcUserLib.fnFormatComma(intPlusPoint.ToString) & "점")
                stMemberInfoPoint.fnSetText4("차감 " & RcUserLib.fnFormatComma(intMinusCount.ToString) & "건")
                stMemberInfoPoint.fnSetText5("합계 " & RcUserLib.fnFormatComma(intMinusPoint.ToString) & "점")

            Catch ex As Exception
                fnErrorReport(Me.Text, ex) : Exit Sub
            Finally
                lvMemberInfoPoint.EndUpdate()
                Cursor = Cursors.Default
            End Try
        Else
            Exit Sub
        End If
    End Sub
#End Region

#Region " *** 문자 예약/전송 정보 *** "
    '***************************************************************************************************
    ' 기능: UpdateList_Member_Sms
    ' 개요: 문자 예약/전송 정보
    ' History : 2018-07-26
    '***************************************************************************************************
    Private Sub UpdateList_Member_Sms()
        If FORM_LOAD_COMPLETE_TF Then
            Try
                Cursor = Cursors.WaitCursor
                ' The first argument is 2 here instead of 0, and the procedure name carries a
                ' database prefix, CO_SMS..SP_TRAN_SEL, which SQL Server resolves in that
                ' database's default schema. @ProgramCode is the fixed text GalnoZo. @SendDate is
                ' only the six-digit year and month of the picker's start date, so any day picked
                ' in a month returns the same messages, and no check box turns this filter off.
                dtData = DBCONN.fnGetExecProcSelect(2, "CO_SMS..SP_TRAN_SEL", New SqlClient.SqlParameter() _
                                                            {New SqlClient.SqlParameter("@ProgramCode", "GalnoZo") _
                                                             , New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY) _
                                                             , New SqlClient.SqlParameter("@MemberKey", intMemberKey) _
                                                             , New SqlClient.SqlParameter("@SendDate", CType(dtpMemberSmsDate.fnGetStartDate, Date).ToString("yyyyMM")) _
                                                             , New SqlClient.SqlParameter("@Keyword", "") _
                                                        })

                lvMemberInfoSms.BeginUpdate()
                lvMemberInfoSms.Items.Clear()

                ' The If below sets isBook again for every row, so its value never carries over
                ' from the previous message.
                Dim isBook As Boolean = False
                Dim intRCnt As Integer = 0 '예약수
                Dim intTCnt As Integer = 0 '전송수
                Dim intSCnt As Integer = 0 '성공
                Dim intFCnt As Integer = 0 '실패
                If dtData.Rows.Count > 0 Then
                    For Each dRow As DataRow In dtData.Rows
                        Dim lvItem As ListViewItem = lvMemberInfoSms.Items.Add("", 0)
                        lvItem.UseItemStyleForSubItems = False
                        lvItem.Tag = New RcCode("", dRow)

                        ' A SendDate later than the current local time counts as scheduled. Now is
                        ' read again for each row, so a message near the current minute can move
                        ' between groups from one refresh to the next.
                        If CDate(dRow.Item("SendDate")) > Now Then
                            isBook = True
                            lvItem.Text = "예약"
                        Else
                            isBook = False
                            ' Past messages show only day and time, for example "05일 14:30",
                            ' because the query is already limited to one month.
                            lvItem.Text = CDate(dRow.Item("SendDate")).ToString("dd일 HH:mm")
                        End If

                        ' SendDiv S means SMS; any other value shows LMS when file1 is empty and
                        ' MMS otherwise. A DBNull file1 converts to an empty string and so shows
                        ' LMS.
                        If dRow.Item("SendDiv").ToString = "S" Then
                            lvItem.SubItems.Add("SMS")
                        Else
                            If dRow.Item("file1").ToString.Length = 0 Then
                                lvItem.SubItems.Add("LMS")
                            Else
                                lvItem.SubItems.Add("MMS")
                            End If
                        End If

                        ' Scheduled rows show their send time in blue and count only toward 예약;
                        ' their Result is not read.
                        If isBook Then
                            lvItem.SubItems.Add(CDate(dRow.Item("SendDate")).ToString("MM-dd HH:mm")).ForeColor = Color.DodgerBlue
                            intRCnt += 1
                        Else
                            ' Result is compared as text: "-1" counts as 전송중, "6" or "1000" as 성공,
                            ' and anything else, including an empty value, as 실패.
                            Select Case dRow.Item("Result").ToString
                                Case "-1"
                                    lvItem.SubItems.Add("전송중").ForeColor = Color.DodgerBlue
                                    intTCnt += 1

                                Case "6", "1000"
                                    lvItem.SubItems.Add("성공").ForeColor = Color.MediumSeaGreen
                                    intSCnt += 1

                                Case Else
                                    lvItem.SubItems.Add("실패").ForeColor = Color.OrangeRed
                                    intFCnt += 1

                            End Select
                        End If

                        lvItem.SubItems.Add(dRow.Item("Message").ToString)

                        lvItem = Nothing
                    Next
                End If

                stMemberInfoSms.fnClear()
                ' Each row lands in exactly one of 예약, 전송, 성공 or 실패, so the four counts always add
                ' up to the total in fnSetText1.
                stMemberInfoSms.fnSetText1(dtData.Rows.Count & "건")
                stMemberInfoSms.fnSetText2("예약 " & RcUserLib.fnFormatComma(intRCnt.ToString) & "건")
                stMemberInfoSms.fnSetText3("전송 " & RcUserLib.fnFormatComma(intTCnt.ToString) & "건")
                stMemberInfoSms.fnSetText4("성공 " & RcUserLib.fnFormatComma(intSCnt.ToString) & "건")
                stMemberInfoSms.fnSetText5("실패 " & RcUserLib.fnFormatComma(intFCnt.ToString) & "건")

            Catch ex As Exception
                fnErrorReport(Me.Text, ex) : Exit Sub
            Finally
                lvMemberInfoSms.EndUpdate()
                Cursor = Cursors.Default
            End Try
        Else
            Exit Sub
        End If
    End Sub
#End Region

#Region " *** 톡, 친구톡 예약/전송 정보 *** "
    '***************************************************************************************************
    ' 기능: UpdateList_Member_Talk
    ' 개요: 톡, 친구톡 예약/전송 정보
    ' History : 2018-07-26
    '***************************************************************************************************
    Private Sub UpdateList_Member_Talk()
        If FORM_LOAD_COMPLETE_TF Then
            Try
                Cursor = Cursors.WaitCursor
                ' The call has the same shape as the SMS list, but it runs SP_TALK_SEL, takes the
                ' year-month from dtpMemberInfoTalk, and adds @SendingViewTF set to True.
                dtData = DBCONN.fnGetExecProcSelect(2, "CO_SMS..SP_TALK_SEL", New SqlClient.SqlParameter() _
                                                            {New SqlClient.SqlParameter("@ProgramCode", "GalnoZo") _
                                                             , New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY) _
                                                             , New SqlClient.SqlParameter("@MemberKey", intMemberKey) _
                                                             , New SqlClient.SqlParameter("@SendDate", CType(dtpMemberInfoTalk.fnGetStartDate, Date).ToString("yyyyMM")) _
                                                             , New SqlClient.SqlParameter("@Keyword", "") _
                                                             , New SqlClient.SqlParameter("@SendingViewTF", True) _
                                                        })

                lvMemberInfoTalk.BeginUpdate()
                lvMemberInfoTalk.Items.Clear()

                Dim isBook As Boolean = False
                Dim intRCnt As Integer = 0 '예약수
                Dim intTCnt As Integer = 0 '전송수
                Dim intSCnt As Integer = 0 '성공
                Dim intFCnt As Integer = 0 '실패
                If dtData.Rows.Count > 0 Then
                    For Each dRow As DataRow In dtData.Rows
                        Dim lvItem As ListViewItem = lvMemberInfoTalk.Items.Add("", 0)
                        lvItem.UseItemStyleForSubItems = False
                        lvItem.Tag = New RcCode("", dRow)

                        ' Scheduling works as in the SMS list: a future SendDate means 예약, and
                        ' isBook is set again for each row.
                        If CDate(dRow.Item("SendDate")) > Now Then
                            isBook = True
                            lvItem.Text = "예약"
                        Else
                            isBook = False
                            lvItem.Text = CDate(dRow.Item("SendDate")).ToString("dd일 HH:mm")
                        End If

                        ' MsgType 1008 shows 알림톡 and 1009 shows 친구톡; any other value adds no
                        ' sub-item for this column.
                        Select Case dRow.Item("MsgType").ToString
                            Case "1008"
                                lvItem.SubItems.Add("알림톡").ForeColor = Color.DodgerBlue
                            Case "1009"
                                lvItem.SubItems.Add("친구톡").ForeColor = Color.MediumSeaGreen
                        End Select

                        ' Status text and counters follow the same rules as the SMS list, so the
                        ' four counts again add up to the row count.
                        If isBook Then
                            lvItem.SubItems.Add(CDate(dRow.Item("SendDate")).ToString("MM-dd HH:mm")).ForeColor = Color.DodgerBlue
                            intRCnt += 1
                        Else
                            Select Case dRow.Item("Result").ToString
                                Case "-1"
                                    lvItem.SubItems.Add("전송중").ForeColor = Color.DodgerBlue
                                    intTCnt += 1

                                Case "6", "1000"
                                    lvItem.SubItems.Add("성공").ForeColor = Color.MediumSeaGreen
                                    intSCnt += 1

                                Case Else
                                    lvItem.SubItems.Add("실패").ForeColor = Color.OrangeRed
                                    intFCnt += 1

                            End Select
                        End If

                        lvItem.SubItems.Add(dRow.Item("Message").ToString)

                        ' TalkStatus resms shows 문자재전송 in green; every other value adds an empty
                        ' sub-item, so the column is still filled.
                        Select Case dRow.Item("TalkStatus").ToString
                            Case "resms"
                                lvItem.SubItems.Add("문자재전송").ForeColor = Color.MediumSeaGreen
                            Case Else
                                lvItem.SubItems.Add("")
                        End Select

                        lvItem = Nothing
                    Next
                End If

                ' The talk summary uses the same five slots and wording as the SMS summary.
                stMemberInfoTalk.fnClear()
                stMemberInfoTalk.fnSetText1(dtData.Rows.Count & "건")
                stMemberInfoTalk.fnSetText2("예약 " & RcUserLib.fnFormatComma(intRCnt.ToString) & "건")
                stMemberInfoTalk.fnSetText3("전송 " & RcUserLib.fnFormatComma(intTCnt.ToString) & "건")
                stMemberInfoTalk.fnSetText4("성공 " & RcUserLib.fnFormatComma(intSCnt.ToString) & "건")
                stMemberInfoTalk.fnSetText5("실패 " & RcUserLib.fnFormatComma(intFCnt.ToString) & "건")

            Catch ex As Exception
                fnErrorReport(Me.Text, ex) : Exit Sub
            Finally
                lvMemberInfoTalk.EndUpdate()
                Cursor = Cursors.Default
            End Try
        Else
            Exit Sub
        End If
    End Sub
#End Region

End Class
