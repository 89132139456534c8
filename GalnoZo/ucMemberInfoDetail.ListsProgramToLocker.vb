' Loads the detail lists for the selected member, one tab at a time, on a background worker.
' Switching tabs calls update_info_detail, which starts BackgroundWorker1, or, if a load is
' already running, flags a reload and calls CancelAsync. DoWork picks one UpdateList routine by
' the selected tab's name. Each routine runs a stored procedure through DBCONN for the logged-in
' user and intMemberKey, refills its ListView, puts the DataRow in each item's Tag and writes
' counts or totals to the tab's status strip. The routines share the dtData field and exit early
' until FORM_LOAD_COMPLETE_TF is set.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Net.FtpWebRequest
Imports RiverControl.RcUserLib
Imports RiverSchedule

Partial Public Class ucMemberInfoDetail
    Inherits System.Windows.Forms.UserControl

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged

        ' The stored data key is set back to 0 on every tab switch, before the new tab's list is
        ' requested.
        intMemberDataKey = 0

        Call update_info_detail()

    End Sub

    ' 하위 업데이트 루틴
    Private Sub update_info_detail()

        ' Nothing is queried before the form has finished loading or while no member is selected
        ' (key 0).
        If FORM_LOAD_COMPLETE_TF = False Then Exit Sub
        If intMemberKey = 0 Then Exit Sub

        ' While a load is running, this requests cancellation through CancellationPending, and the
        ' newly selected tab or member is loaded once that run completes.
        If BackgroundWorker1.IsBusy Then
            ' The flag is set before CancelAsync, so RunWorkerCompleted will see it when the
            ' current run ends. Several tab changes during one run all lead to a single reload of
            ' whichever tab is selected at that point.
            blnReloadAfterCancel = True
            BackgroundWorker1.CancelAsync()
        Else
            ' RunWorkerAsync throws if the worker is still busy, which is why it is only reached
            ' through the IsBusy check above.
            BackgroundWorker1.RunWorkerAsync()
        End If

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' When RunWorkerCompleted is raised, IsBusy already reads False, so the call below starts
        ' a fresh run instead of asking for another cancel.
        If blnReloadAfterCancel Then
            ' The flag is cleared before the reload starts, so the run it starts does not trigger
            ' yet another reload when it completes.
            blnReloadAfterCancel = False
            update_info_detail()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        ' Matches on the tab's Name. A tab that matches no case loads nothing, and its list keeps
        ' its previous contents.
        Select Case TabControl1.SelectedTab.Name
            ' 회원 정보
        Case tabMemberProgram.Name
            Call UpdateList_Member_Program()
        Case tabMemberPayment.Name
            Call UpdateList_Member_Payment()
        Case tabMemberAttend.Name
            Call UpdateList_Member_Attend()
        Case tabMemberReserve.Name
            Call UpdateList_Member_Reserve()
        Case tabMemberLocker.Name
            Call UpdateList_Member_Locker()
        Case tabMemberWear.Name
            Call UpdateList_Member_Wear()
            ' 관리
        Case tabMemberCoaching.Name
            Call UpdateList_Member_Coaching()
        Case tabMemberDelay.Name
            Call UpdateList_Member_Delay()
            ' 등록 정보
        Case tabMemberBody.Name
            Call UpdateList_Member_Body()
        Case tabMemberPoint.Name
            Call UpdateList_Member_Point()
        Case tabMemberSms.Name
            Call UpdateList_Member_Sms()
        Case tabMemberTalk.Name
            Call UpdateList_Member_Talk()
        Case tabMemberCall.Name
            Call UpdateList_Member_Call()
        End Select

    End Sub

    ' 프로그램
    Private Sub UpdateList_Member_Program()

        If FORM_LOAD_COMPLETE_TF = False Then Exit Sub

        Try

            Cursor = Cursors.WaitCursor

            ' IIf evaluates both branches, so fnGetStartDate is called even when the box is
            ' unchecked. Only the chosen value is passed: DBNull when unchecked, which leaves the
            ' range bounded by @EndDate alone.
            dtData = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_PROGRAM_SELECT",
                                                New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                New SqlParameter("@MemberKey", intMemberKey),
                                                New SqlParameter("@StartDate", IIf(chkMemberInfoProgram.Checked, dtpMemberProgramDate.fnGetStartDate, DBNull.Value)),
                                                New SqlParameter("@EndDate", dtpMemberProgramDate.fnGetEndDate))

            lvMemberInfoProgram.BeginUpdate()
            lvMemberInfoProgram.Items.Clear()

            Dim intProgress As Integer = 0
            Dim intEnd As Integer = 0

            ' With no rows the loop is skipped, the list stays empty, and the status strip shows
            ' "0건" with zero counts.
            If dtData.Rows.Count > 0 Then

                For Each drow As DataRow In dtData.Rows

                    With lvMemberInfoProgram.Items.Add("", 0)

                        .UseItemStyleForSubItems = False
                        ' Every item carries an RcCode built from its whole row, so other handlers
                        ' can reach the row's columns through the selected item.
                        .Tag = New RiverControl.RcCode("", drow)

                        ' Only "진행" and "종료" set the text, colour and counters. A row with any
                        ' other status gets an empty first column and counts only toward the
                        ' total. For example, three rows with two 진행 and one other status show 3건,
                        ' 진행 2 and 종료 0.
                        Select Case CStr(drow("ProductStatus").ToString)
                        Case "진행"
                            .Text = "진행"
                            .ForeColor = Color.MediumSeaGreen
                            intProgress += 1
                        Case "종료"
                            .Text = "종료"
                            .ForeColor = Color.OrangeRed
                            intEnd += 1
                        End Select

                        .SubItems.Add(CStr(drow("ProductName").ToString))
                        .SubItems.Add(fnFormatComma(drow("ProductPrice").ToString))
                        .SubItems.Add(fnFormatDate(drow("StartDate")))
                        .SubItems.Add(fnFormatDate(drow("EndDate")))

                        ' Unlimited passes show 무제한 in red instead of a remaining count.
                        If CBool(drow("UnlimitTF")) Then
                            .SubItems.Add("무제한").ForeColor = Color.OrangeRed
                        Else
                            .SubItems.Add(fnFormatComma(drow("RemainCount").ToString))
                        End If
                        .SubItems.Add(CStr(drow("EtcMemo").ToString))

                    End With

                Next
            End If

            stMemberInfoProgram.fnClear()
            stMemberInfoProgram.fnSetText1(CStr(dtData.Rows.Count) & "건")
            stMemberInfoProgram.fnSetText2("진행 " & fnFormatComma(intProgress.ToString))
            stMemberInfoProgram.fnSetText3("종료 " & fnFormatComma(intEnd.ToString))

        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            ' Finally ends the list update and restores the cursor whether the load succeeded or
            ' fnErrorReport handled an exception.
            lvMemberInfoProgram.EndUpdate()

            Cursor = Cursors.Default
        End Try

    End Sub

    ' 결제
    Private Sub UpdateList_Member_Payment()

        If FORM_LOAD_COMPLETE_TF = False Then Exit Sub

        Try

            Cursor = Cursors.WaitCursor

            dtData = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_PAYMENT_SELECT",
                                                New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                New SqlParameter("@MemberKey", intMemberKey),
                                                New SqlParameter("@StartDate", IIf(chkMemberPaymentDate.Checked, dtpMemberPaymentDate.fnGetStartDate, DBNull.Value)),
                                                New SqlParameter("@EndDate", dtpMemberPaymentDate.fnGetEndDate))

            lvMemberInfoPayment.BeginUpdate()
            lvMemberInfoPayment.Items.Clear()

            Dim strProductName As String = ""
            Dim lngSalePriceTotal As Long = 0
            Dim lngUnPayPriceTotal As Long = 0
            Dim lngPayPriceTotal As Long = 0

            If dtData.Rows.Count > 0 Then

                For Each drow As DataRow In dtData.Rows

                    With lvMemberInfoPayment.Items.Add("", 0)

                        .UseItemStyleForSubItems = False
                        .Tag = New RiverControl.RcCode("", drow)

                        ' CDate on a DBNull PayDate throws. The Catch then reports it, and any
                        ' items already added remain in the list.
                        .Text = fnFormatDate(CDate(drow("PayDate")))

                        ' Builds the label from product, locker and wear names, joined with "+"
                        ' only between non-empty parts. For example, "A", "L1" and "" give "A+L1",
                        ' and "", "L1" and "W" give "L1+W".
                        strProductName = CStr(drow("ProductName"))

                        If drow("LockerName").ToString.Length > 0 Then
                            If strProductName.Length > 0 Then strProductName &= "+"
                            strProductName &= drow("LockerName").ToString
                        End If

                        If drow("WearName").ToString.Length > 0 Then
                            If strProductName.Length > 0 Then strProductName &= "+"
                            strProductName &= drow("WearName").ToString
                        End If

                        ' A negative PayPrice marks the row as a refund by appending " 환불" to the
                        ' label.
                        If drow("PayPrice") < 0 Then strProductName &= " 환불"

                        .SubItems.Add(strProductName)
                        .SubItems.Add(fnFormatComma(drow("SalePrice").ToString)).ForeColor = Color.MediumSeaGreen
                        .SubItems.Add(fnFormatComma(drow("PayPrice").ToString)).ForeColor = Color.OrangeRed
                        .SubItems.Add(fnFormatComma(drow("UnPayPrice").ToString)).ForeColor = Color.DodgerBlue
                        .SubItems.Add(CStr(drow("PayMethod").ToString))
                        .SubItems.Add(CStr(drow("PayBank").ToString))
                        .SubItems.Add(CStr(drow("PaymentUserName").ToString))
                        .SubItems.Add(CStr(drow("EtcMemo").ToString))

                    End With

                    ' The totals add every row as is, so refunds lower the sum. For example,
                    ' payments of 100000 and -30000 show 합계 70,000원.
                    lngSalePriceTotal += drow("SalePrice")
                    lngUnPayPriceTotal += drow("UnPayPrice")
                    lngPayPriceTotal += drow("PayPrice")
                Next
            End If

            stMemberInfoPayment.fnClear()
            stMemberInfoPayment.fnSetText1(CStr(dtData.Rows.Count) & "건")
            stMemberInfoPayment.fnSetText2("할인 " & fnFormatComma(lngSalePriceTotal.ToString) & "원")
            stMemberInfoPayment.fnSetText3("미납 " & fnFormatComma(lngUnPayPriceTotal.ToString) & "원")
            stMemberInfoPayment.fnSetText4("합계 " & fnFormatComma(lngPayPriceTotal.ToString) & "원")

        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            lvMemberInfoPayment.EndUpdate()

            Cursor = Cursors.Default
        End Try

    End Sub

    ' 출입 정보
    Private Sub UpdateList_Member_Attend()

        If FORM_LOAD_COMPLETE_TF = False Then Exit Sub

        ' The calendar is moved to the picker's start date before the month is queried.
        calMemberAttend.fnSetDate = CDate(dtpAttendDate.fnGetStartDate)

        Try

            Cursor = Cursors.WaitCursor

            '회원 정보
            dtData = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_ATTEND_SELECT",
                                                New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                New SqlParameter("@MemberKey", intMemberKey),
                                                New SqlParameter("@AttendYear", CDate(dtpAttendDate.fnGetStartDate).Year),
                                                New SqlParameter("@AttendMonth", CDate(dtpAttendDate.fnGetEndDate).Month))

            ' The calendar is cleared and refilled with one entry per enter or exit row, placed by
            ' day of month.
            calMemberAttend.fnItemClear()

            lvMemberInfoAttend.BeginUpdate()
            lvMemberInfoAttend.Items.Clear()

            ' visit info 
            Dim intDay As Integer = 0
            Dim intEnter As Integer = 0
            Dim intExit As Integer = 0

            Dim fltBodyTemp As Single = 0

            If dtData.Rows.Count > 0 Then

                For Each drow As DataRow In dtData.Rows

                    ' data make 
                    With lvMemberInfoAttend.Items.Add("", 0)

                        .UseItemStyleForSubItems = False
                        .Tag = New RiverControl.RcCode("", drow)

                        ' The day of month is used both as the list text and as the calendar slot
                        ' for the entry.
                        intDay = CDate(drow("AttendDate")).Day
                        .Text = intDay.ToString

                        .SubItems.Add(CDate(drow("AttendDate")).ToString("HH:mm"))

                        ' Type 0 is an entry and type 1 an exit, each with its own image and
                        ' colour. Any other value adds no calendar entry and is not counted in
                        ' either total.
                        Select Case CInt(drow("AttendType"))
                        Case 0 ' 입장
                            calMemberAttend.fnItemAdd(intDay, "", 0, "입장", "입장", 0, Color.Black, Color.White)
                            .SubItems.Add("입장").ForeColor = Color.DodgerBlue
                            .ImageIndex = 0
                            intEnter += 1
                        Case 1 ' 퇴장
                            calMemberAttend.fnItemAdd(intDay, "", 0, "퇴장", "퇴장", 1, Color.Black, Color.White)
                            .SubItems.Add("퇴장").ForeColor = Color.OrangeRed
                            .ImageIndex = 1
                            intExit += 1
                        End Select

                        .SubItems.Add(drow("AttendResult").ToString).ForeColor = Color.OrangeRed

                        ' 수강권 사용
                        If CInt(drow("ProgramKey")) > 0 Then
                            .SubItems.Add(drow("ProductName").ToString)
                            If CBool(drow("UnlimitTF")) Then
                                .SubItems.Add("")
                            Else
                                .SubItems.Add(drow("UseCount").ToString & "회")
                            End If
                        Else
                            .SubItems.Add("")
                            .SubItems.Add("")
                        End If

                        ' 체온
                        fltBodyTemp = CInt(drow("BodyTemp") * 10) / 10

                        ' A temperature of 0 is shown as a blank cell instead of 00.0℃.
                        If fltBodyTemp = 0 Then
                            .SubItems.Add("")
                        Else
                            If fltBodyTemp < 37.5 Then
                                ' The format pads to two integer digits and one decimal, so 36.5
                                ' shows as "36.5℃". Values below 37.5 are green.
                                .SubItems.Add(fltBodyTemp.ToString("00.0℃")).ForeColor = Color.MediumSeaGreen
                            Else
                                .SubItems.Add(fltBodyTemp.ToString("00.0℃")).ForeColor = Color.OrangeRed
                            End If
                        End If

                        ' 체크 여부
                        If CBool(drow("Covid19CheckTF")) Then
                            .SubItems.Add("○").ForeColor = Color.MediumSeaGreen
                            If CBool(drow("Ask1")) Then
                                .SubItems.Add("○").ForeColor = Color.OrangeRed
                            Else
                                .SubItems.Add("×").ForeColor = Color.MediumSeaGreen
                            End If
                            If CBool(drow("Ask2")) Then
                                .SubItems.Add("○").ForeColor = Color.OrangeRed
                            Else
                                .SubItems.Add("×").ForeColor = Color.MediumSeaGreen
                            End If
                            If CBool(drow("Ask3")) Then
                                .SubItems.Add("○").ForeColor = Color.OrangeRed
                            Else
                                .SubItems.Add("×").ForeColor = Color.MediumSeaGreen
                            End If
                        Else
                            .SubItems.Add("×").ForeColor = Color.OrangeRed
                            .SubItems.Add("").BackColor = Color.WhiteSmoke
                            .SubItems.Add("").BackColor = Color.WhiteSmoke
                            .SubItems.Add("").BackColor = Color.WhiteSmoke
                        End If

                    End With
                Next
            End If

            stMemberInfoAttend.fnClear()
            stMemberInfoAttend.fnSetText1(CStr(dtData.Rows.Count) & "건")
            stMemberInfoAttend.fnSetText2("입장 " & fnFormatComma(intEnter.ToString) & "건")
            stMemberInfoAttend.fnSetText3("퇴장 " & fnFormatComma(intExit.ToString) & "건")

        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            lvMemberInfoAttend.EndUpdate()

            Cursor = Cursors.Default
        End Try

    End Sub

    ' 개인 레슨 예약
    Private Sub UpdateList_Member_Reserve()

        If FORM_LOAD_COMPLETE_TF = False Then Exit Sub

        Try

            Cursor = Cursors.WaitCursor

            dtData = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_RESERVE_SELECT",
                                                New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                New SqlParameter("@MemberKey", intMemberKey),
                                                New SqlParameter("@StartDate", IIf(chkMemberReserveDate.Checked, dtpMemberReserveDate.fnGetStartDate, DBNull.Value)),
                                                New SqlParameter("@EndDate", dtpMemberReserveDate.fnGetEndDate))

            lvMemberInfoReserve.BeginUpdate()
            lvMemberInfoReserve.Items.Clear()

            Dim intReserver As Integer = 0
            Dim intComplete As Integer = 0
            Dim intCancel As Integer = 0
            Dim intUnknown As Integer = 0

            If dtData.Rows.Count > 0 Then

                For Each drow As DataRow In dtData.Rows

                    With lvMemberInfoReserve.Items.Add("", 0)

                        .UseItemStyleForSubItems = False
                        .Tag = New RiverControl.RcCode("", drow)

                        ' A "예약" row is split by comparing ReserveDate with the current time. Past
                        ' dates are grey and counted as 완료, and later ones are green and counted
                        ' as 예약. So the same status can fall under different totals depending on
                        ' when the list is loaded.
                        Select Case CStr(drow("ReserveStatus").ToString)
                        Case "예약"
                            .Text = "예약"
                            If drow("ReserveDate") < Now Then
                                .ForeColor = Color.Gray
                                intComplete += 1
                            Else
                                .ForeColor = Color.MediumSeaGreen
                                intReserver += 1
                            End If

                        ' No-shows are drawn gold on black and totalled under 부도. Statuses other
                        ' than the three listed leave the text empty and count only toward the
                        ' total.
                        Case "부도"
                            .Text = "부도"
                            .ForeColor = Color.Gold
                            .BackColor = Color.Black
                            intUnknown += 1
                        Case "취소"
                            .Text = "취소"
                            .ForeColor = Color.OrangeRed
                            intCancel += 1
                        End Select

                        .SubItems.Add(fnFormatDate(drow("ReserveDate")))
                        ' The time cell joins start and end as HH:mm with "~", for example
                        ' "10:00~10:50".
                        .SubItems.Add(fnFormatDateTime(drow("StartDate"), "HH:mm") & "~" & fnFormatDateTime(drow("EndDate"), "HH:mm"))
                        .SubItems.Add(CStr(drow("ReserveRoomName").ToString))
                        .SubItems.Add(CStr(drow("CoachUserName").ToString))
                        .SubItems.Add(CStr(drow("EtcMemo").ToString))

                    End With

                Next
            End If

            stMemberInfoReserve.fnClear()
            stMemberInfoReserve.fnSetText1(CStr(dtData.Rows.Count) & "건")
            stMemberInfoReserve.fnSetText2("예약 " & fnFormatComma(intReserver.ToString) & "건")
            stMemberInfoReserve.fnSetText3("완료 " & fnFormatComma(intComplete.ToString) & "건")
            stMemberInfoReserve.fnSetText4("취소 " & fnFormatComma(intCancel.ToString) & "건")
            stMemberInfoReserve.fnSetText5("부도 " & fnFormatComma(intUnknown.ToString) & "건")

        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            lvMemberInfoReserve.EndUpdate()

            Cursor = Cursors.Default
        End Try

    End Sub

    ' 사물함
    Private Sub UpdateList_Member_Locker()
        If FORM_LOAD_COMPLETE_TF = False Then Exit Sub

        Try

            Cursor = Cursors.WaitCursor

            ' Lockers take no date filter: every locker row for the member is listed.
            dtData = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_LOCKER_SELECT",
                                                New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                                New SqlParameter("@MemberKey", intMemberKey))

            lvMemberInfoLocker.BeginUpdate()
            lvMemberInfoLocker.Items.Clear()

            If dtData.Rows.Count > 0 Then

                For Each drow As DataRow In dtData.Rows

                    With lvMemberInfoLocker.Items.Add("", 0)

                        .UseItemStyleForSubItems = False
                        .Tag = New RiverControl.RcCode("", drow)

                        .Text = CStr(drow("LockerName"))
                        .SubItems.Add(drow("LockerNumber").ToString)
                        .SubItems.Add(fnFormatComma(drow("LockerPrice").ToString))
                        .SubItems.Add(fnFormatComma(drow("LockerDeposit").ToString))
                        ' UseTF shows a green ○ when set and a red × otherwise.
                        If CBool(drow("UseTF")) Then
                            .SubItems.Add("○").ForeColor = Color.MediumSeaGreen
                        Else
                            .SubItems.Add("×").ForeColor = Color.OrangeRed
                        End If
                        ' CDate on a DBNull start or end date throws, and the Catch below reports
                        ' it.
                        .SubItems.Add(fnFormatDate(CDate(drow("StartDate"))))
                        .SubItems.Add(fnFormatDate(CDate(drow("EndDate"))))

                    End With

                Next
            End If

            ' Only the row count is shown here, with no per-status totals.
            stMemberInfoLocker.fnClear()
            stMemberInfoLocker.fnSetText1(CStr(dtData.Rows.Count) & "건")

        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            lvMemberInfoLocker.EndUpdate()

            Cursor = Cursors.Default
        End Try
    End Sub

End Class
