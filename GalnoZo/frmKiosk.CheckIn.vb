' Runs the kiosk check-in flow: sbOk either starts a member lookup through sbConfirm or, when the
' temperature panel is showing, validates and saves the entered temperature. sbConfirm sends the
' typed phone or card number and password to a stored procedure. The rows it gets back either open
' a program or member selection dialog and call sbConfirm again with the chosen key, report that
' nothing matched, or fill the form-level member fields. For an entry with health checks enabled,
' the temperature panel comes first, then the questionnaire saved by btnSave_Click, and sbShowInfo
' finishes by logging the work, sending push notifications and filling the member panel. The steps
' share state through the form-level fields such as intMemberKey, intAttendKey, intAttendType and
' sngBodyTemp.
Imports RiverControl.FUNC_COMMON
Imports RiverControl.RcAttend
Imports RiverControl.RcFcm

Imports RiverControl.RcUserLib
Imports RiverControl.RiverEnum


Imports System.Data.SqlClient
Imports System.Threading
Imports System.Drawing.Text
Imports RiverControl

Imports Newtonsoft.Json


Partial Public Class frmKiosk
    Inherits frm00ShowDialog

    ''' <summary>
    ''' One button serves two stages: while the temperature panel is hidden it starts a lookup, and
    ''' while it is visible it submits the temperature for the attendance already found.
    ''' </summary>
    Private Sub sbOk()

        If Not pnlBodyTemp.Visible Then

            ' Clears the previous member's values before a new lookup so nothing stale reaches the
            ' display. Resetting sngBodyTemp to 0 makes getBodyTempText leave the temperature out
            ' of the push text.
            intMemberKey = 0
            strMemberName = ""
            strMemberStatus = ""
            strProgramName = ""
            strLockerName = ""
            strEndDate = ""
            intRemainCount = 0
            intAttendKey = 0
            intAttendType = 0
            intPaymentKey = 0
            sngBodyTemp = 0

            sbConfirm()

        Else

            If txtBodyTemp.Text.Length = 0 Then
                sbShowMessage("체온을 입력하여 주세요.")
                Return
            End If

            Dim strBodyTemp As String = txtBodyTemp.Text
            ' IsNumeric runs first so the Single conversions below cannot throw on text input.
            If Not IsNumeric(strBodyTemp) Then
                sbShowMessage("체온을 정확히 입력하여 주세요.")
                Return
            End If

            ' Accepts 35 to 40 inclusive: "36.5" passes, while "34.9" and "40.1" are rejected with
            ' the same message.
            If CType(strBodyTemp, Single) < 35 Or CType(strBodyTemp, Single) > 40 Then
                sbShowMessage("체온을 정확히 입력하여 주세요.")
                Return
            End If

            sngBodyTemp = strBodyTemp
            ' Uses the intAttendKey set by sbConfirm, because the temperature panel is only shown
            ' after a single attendance match.
            sbUpdateBodyTemp()

            ' With the questionnaire also enabled, the flow moves to that panel, and btnSave_Click
            ' calls sbShowInfo after saving the answers.
            If blnCheckCovid19TF Then
                intMessage = 10
                pnlCovid19Check.Visible = True
                pnlInputMember.Visible = False
            Else
                sbShowInfo()
            End If

        End If

    End Sub

    ''' <summary>
    ''' The first call passes 0 for both keys. The recursive calls below pass the member or program
    ''' key chosen in a selection dialog.
    ''' </summary>
    Private Sub sbConfirm(Optional MemberKey As Integer = 0, Optional ProgramKey As Integer = 0)

        ' Auth types 1 and 2 treat the input as a phone number, and 3 and 4 as a card number. With
        ' any other type no text is shown, but the voice prompt still plays and the method
        ' returns.
        If strMemberInputMobile.Length = 0 Then
            Select Case intAuthType
                Case 1, 2
                    sbShowMessage("휴대폰번호를 입력하여 주세요.")
                Case 3, 4
                    sbShowMessage("인증번호를 입력하여 주세요.")
            End Select
            sbPlayMessage(strVoiceNoInput)
            Return
        End If

        ' The password is only required when the keypad password option is on.
        If blnKeypadPwdTF And strMemberInputPwd.Length = 0 Then
            sbShowMessage("비밀번호를 입력하여 주세요.")
            Return
        End If

        Try

            Cursor = Cursors.WaitCursor

            ' For card auth, the input is moved into the card parameter and the phone field is
            ' cleared, so the procedure receives only the card number. The recursive calls restore
            ' it first.
            Dim Param_strCardNumber As String = ""
            Select Case intAuthType
                Case 1, 2
                Case 3, 4
                    Param_strCardNumber = strMemberInputMobile
                    strMemberInputMobile = ""
            End Select

            dt = DBCONN.fnGetExecProcSelect(ProcNum0,
                                            "CS_MEMBER_ATTEND_INSERT_CARD",
                                            New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                            New SqlParameter("@MemberInfoKey", MemberKey),
                                            New SqlParameter("@ProgramInfoKey", ProgramKey),
                                            New SqlParameter("@CardNumber", Param_strCardNumber),
                                            New SqlParameter("@PhoneNumber", strMemberInputMobile),
                                            New SqlParameter("@KioskPwd", strMemberInputPwd)
                                            )

            Dim blnAttendInfoTF As Boolean = False
            Dim intMemberCnt As Integer = 0
            Dim intProgramCnt As Integer = 0

            ' For each row, MemberKey > 0 means the member was identified, and ProgramCnt > 1 then
            ' asks for a program. MemberKey 0 with MemberCnt > 1 asks for a member, and AttendType
            ' -3 means already entered.
            If dt.Rows.Count > 0 Then

                For Each row As DataRow In dt.Rows
                    intMemberKey = row.Item("MemberKey")
                    intMemberCnt = row.Item("MemberCnt")
                    intProgramCnt = row.Item("ProgramCnt")
                    If intMemberKey > 0 Then
                        If intProgramCnt > 1 Then
                            intMessage = 5
                            ' Timer1 is stopped while the modal selection dialog is open and
                            ' restarted after it closes, whichever result the dialog returns.
                            Timer1.Stop()
                            sbPlayMessage(strVoiceSelectProgram)
                            Dim frmSelect As New frmKioskProgramSelect(intMemberKey)
                            If TopMost Then
                                frmSelect.TopMost = True
                            End If
                            If frmSelect.ShowDialog = DialogResult.OK Then
                                If Param_strCardNumber.Length > 0 Then strMemberInputMobile = Param_strCardNumber
                                ' The nested call does its own lookup and display. This outer call
                                ' leaves blnAttendInfoTF False, so it skips the display step at
                                ' the end.
                                sbConfirm(intMemberKey, frmSelect.fnGetProgramKey)
                            Else
                                initMemberInput()
                                sbShowMessage("회원권을 선택하여 주세요.")
                                sbPlayMessage(strVoiceNoResult)
                            End If
                            frmSelect.Dispose()
                            Timer1.Start()
                        Else
                            blnAttendInfoTF = True
                            strMemberName = row.Item("MemberName").ToString
                            strMemberStatus = row.Item("MemberStatus").ToString
                            strProgramName = row.Item("ProgramName").ToString
                            strLockerName = row.Item("LockerName").ToString
                            strEndDate = row.Item("EndDate").ToString
                            intRemainCount = row.Item("RemainCount")
                            intAttendKey = row.Item("AttendKey")
                            intAttendType = row.Item("AttendType")
                        End If
                    Else
                        If intMemberCnt > 1 Then
                            intMessage = 5
                            Timer1.Stop()
                            sbPlayMessage(strVoiceSelectMember)
                            ' The member dialog receives strMemberInputMobile, which is empty at
                            ' this point for card auth because it was cleared above.
                            Dim frmSelect As New frmKioskMemberSelect(strMemberInputMobile)
                            If TopMost Then
                                frmSelect.TopMost = True
                            End If
                            If frmSelect.ShowDialog = DialogResult.OK Then
                                If Param_strCardNumber.Length > 0 Then strMemberInputMobile = Param_strCardNumber
                                sbConfirm(frmSelect.fnGetMemberKey, 0)
                            Else
                                initMemberInput()
                                sbShowMessage("일치하는 정보가 없습니다.")
                                sbPlayMessage(strVoiceNoResult)
                            End If
                            frmSelect.Dispose()
                            Timer1.Start()
                        Else
                            If CInt(row.Item("AttendType")) = -3 Then
                                initMemberInput()
                                sbShowMessage("이미 출입 등록을 하였습니다.")
                                sbPlayMessage(strVoiceReIn)
                            Else
                                initMemberInput()
                                sbShowMessage("일치하는 정보가 없습니다.")
                                sbPlayMessage(strVoiceNoResult)
                            End If
                        End If
                    End If
                Next

            Else
                initMemberInput()
                sbShowMessage("일치하는 정보가 없습니다.")
                sbPlayMessage(strVoiceNoResult)
            End If

            ' Only a single-program match reaches this point. An entry (type 0) with either check
            ' enabled shows the temperature panel first, or the questionnaire if only that check
            ' is on. Exits and other types go straight to sbShowInfo.
            If blnAttendInfoTF Then
                If intAttendType = 0 And (blnCheckBodyTempTF Or blnCheckCovid19TF) Then
                    If blnCheckBodyTempTF Then
                        sbPlayMessage(strVoiceSelectTemp)
                        intMessage = 20
                        intInputField = 2
                        pnlBodyTemp.Visible = True
                    ElseIf blnCheckCovid19TF Then
                        intMessage = 10
                        pnlCovid19Check.Visible = True
                        pnlInputMember.Visible = False
                    End If
                Else
                    sbShowInfo()
                End If

            End If

        Catch ex As Exception
            ' Errors from the lookup go to fnErrorReport. The Finally block restores the cursor on
            ' both paths.
            fnErrorReport(Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Writes sngBodyTemp onto the attendance row identified by intAttendKey. Failures are reported
    ''' and do not stop the flow in sbOk.
    ''' </summary>
    Private Sub sbUpdateBodyTemp()

        Try

            Cursor = Cursors.WaitCursor

            DBCONN.fnGetExecProcScalar(ProcNum0,
                                       "CS_MEMBER_ATTEND_UPDATE_BODYTEMP",
                                       New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                       New SqlParameter("@AttendKey", intAttendKey),
                                       New SqlParameter("@BodyTemp", sngBodyTemp)
                                       )

        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Raises MemberAttend, then builds the on-screen text and the push text from intAttendType: 1
    ''' for exit, 0 for entry, -1 for a status notice with no push. Any other type leaves both texts
    ''' empty.
    ''' </summary>
    Private Sub sbShowInfo()
        Try

            RaiseEvent MemberAttend(intMemberKey)
            Dim strAttendMessage As String = ""
            Dim strAttendSMS As String = ""
            If intAttendType = 1 Then
                fnAddWorking(WORK_INSERT, "출입 등록(퇴장/키오스크)", intMemberKey)
                strAttendMessage = strMemberName & "님께서 " & VARS_ATTEND_OUT_NAME & "하였습니다."
                sbPlayMessage(strVoiceOut)
                ' Falls back to the entered number when the name is empty. With a temperature of
                ' 36.5, the text gets "(36.5℃)" inserted before the final verb.
                strAttendSMS = IIf(strMemberName.Length > 0, strMemberName, strMemberInputMobile) & "님이 " & Now.ToString("HH시 mm분") & "에 " & VARS_ATTEND_OUT_NAME & getBodyTempText(sngBodyTemp) & "하였습니다."
            ElseIf intAttendType = 0 Then
                fnAddWorking(WORK_INSERT, "출입 등록(입장/키오스크)", intMemberKey)
                strAttendMessage = strMemberName & "님께서 " & VARS_ATTEND_IN_NAME & "하였습니다."
                sbPlayMessage(strVoiceIn)
                strAttendSMS = IIf(strMemberName.Length > 0, strMemberName, strMemberInputMobile) & "님이 " & Now.ToString("HH시 mm분") & "에 " & VARS_ATTEND_IN_NAME & getBodyTempText(sngBodyTemp) & "하였습니다."
            ElseIf intAttendType = -1 Then
                strAttendMessage = strMemberName & "님은 " & strMemberStatus & "회원입니다."
                sbPlayMessage(strVoiceOver)
                strAttendSMS = ""
            End If
            txtAttendMessage.Text = strAttendMessage

            ' This inner Try swallows push failures, so the member panel is still filled and
            ' shown.
            Try
                If strAttendSMS.Length > 0 Then

                    ' The questionnaire flag takes priority. When both checks are enabled, the
                    ' high-temperature note is never added. With only the temperature check on,
                    ' 37.8 adds the note and 37.5 does not, because the comparison is strictly
                    ' greater.
                    If blnCheckCovid19TF Then
                        If chkAsk1Yes.SetOnOff Or chkAsk2Yes.SetOnOff Or chkAsk3Yes.SetOnOff Then
                            strAttendSMS = strAttendSMS & " (발열 또는 호흡기 유증상 출입자)"
                        End If
                    ElseIf blnCheckBodyTempTF Then
                        If sngBodyTemp > 37.5 Then
                            strAttendSMS = strAttendSMS & " (" & sngBodyTemp & "℃ 고온 출입자)"
                        End If
                    End If

                    Dim R_FCM As New rcFcm(VARS_FCM_APIKEY, VARS_FCM_SENDERID)

                    ' 1(관리자), 2(회원), 3(모두)
                    If VARS_LOGIN_USER_REGID_ADMIN.Length > 0 And (PUSH_NEWATTEND_TF = 1 Or PUSH_NEWATTEND_TF = 3) Then
                        R_FCM.SendNotify(VARS_LOGIN_USER_REGID_ADMIN, "출석 체크", strAttendSMS, Nothing)
                    End If

                    ' The member send is skipped when its registration id equals the admin one, so
                    ' the same device does not get the notice twice.
                    If VARS_LOGIN_USER_REGID.Length > 0 And VARS_LOGIN_USER_REGID_ADMIN <> VARS_LOGIN_USER_REGID And (PUSH_NEWATTEND_TF = 2 Or PUSH_NEWATTEND_TF = 3) Then
                        R_FCM.SendNotify(VARS_LOGIN_USER_REGID, "출석 체크", strAttendSMS, Nothing)
                    End If

                End If
            Catch ex As Exception

            End Try

            ' The member panel fields are filled before the panels are switched, so it appears
            ' with current data.
            update_info()
            update_info_photo()
            update_info_attend()

            pnlInputMember.Visible = False
            pnlCovid19Check.Visible = False
            pnlMemberInfo.Visible = True
            intMessage = 20

        Catch ex As Exception
            fnErrorReport(Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' A temperature of 0 means none was recorded, since sbOk resets it to 0, and it yields an
    ''' empty string. 36.5 yields "(36.5℃)".
    ''' </summary>
    Private Function getBodyTempText(sngBodyTemp As Single) As String
        If sngBodyTemp = 0 Then
            getBodyTempText = ""
        Else
            getBodyTempText = "(" & sngBodyTemp & "℃)"
        End If
    End Function

    ''' <summary>
    ''' Each of the three questions needs either Yes or No selected. Only the three Yes states are
    ''' stored, so No is saved as False.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        intMessage = 5

        If Not chkAsk1Yes.SetOnOff And Not chkAsk1No.SetOnOff Then
            sbShowMessage("1번 문항 답변을 선택하세요.")
            Return
        End If
        If Not chkAsk2Yes.SetOnOff And Not chkAsk2No.SetOnOff Then
            sbShowMessage("2번 문항 답변을 선택하세요.")
            Return
        End If
        If Not chkAsk3Yes.SetOnOff And Not chkAsk3No.SetOnOff Then
            sbShowMessage("3번 문항 답변을 선택하세요.")
            Return
        End If

        Try

            Cursor = Cursors.WaitCursor

            DBCONN.fnGetExecProcScalar(ProcNum0,
                                       "CS_MEMBER_ATTEND_UPDATE_COVID19",
                                       New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                       New SqlParameter("@AttendKey", intAttendKey),
                                       New SqlParameter("@Ask1", chkAsk1Yes.SetOnOff),
                                       New SqlParameter("@Ask2", chkAsk2Yes.SetOnOff),
                                       New SqlParameter("@Ask3", chkAsk3Yes.SetOnOff)
                                       )

            sbShowInfo()

        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' The six handlers below work in pairs and keep Yes and No exclusive for each question:
    ''' clicking one turns it on and its partner off, and also hides any pending message.
    ''' </summary>
    Private Sub chkAsk1Yes_Click(sender As Object, e As EventArgs) Handles chkAsk1Yes.Click
        sbHideMessage()
        intMessage = 5
        chkAsk1Yes.SetOnOff = True
        chkAsk1No.SetOnOff = False
    End Sub

    Private Sub chkAsk1No_Click(sender As Object, e As EventArgs) Handles chkAsk1No.Click
        sbHideMessage()
        intMessage = 5
        chkAsk1Yes.SetOnOff = False
        chkAsk1No.SetOnOff = True
    End Sub

    Private Sub chkAsk2Yes_Click(sender As Object, e As EventArgs) Handles chkAsk2Yes.Click
        sbHideMessage()
        intMessage = 5
        chkAsk2Yes.SetOnOff = True
        chkAsk2No.SetOnOff = False
    End Sub

    Private Sub chkAsk2No_Click(sender As Object, e As EventArgs) Handles chkAsk2No.Click
        sbHideMessage()
        intMessage = 5
        chkAsk2Yes.SetOnOff = False
        chkAsk2No.SetOnOff = True
    End Sub

    Private Sub chkAsk3Yes_Click(sender As Object, e As EventArgs) Handles chkAsk3Yes.Click
        sbHideMessage()
        intMessage = 5
        chkAsk3Yes.SetOnOff = True
        chkAsk3No.SetOnOff = False
    End Sub

    Private Sub chkAsk3No_Click(sender As Object, e As EventArgs) Handles chkAsk3No.Click
        sbHideMessage()
        intMessage = 5
        chkAsk3Yes.SetOnOff = False
        chkAsk3No.SetOnOff = True
    End Sub

    ''' <summary>
    ''' A DialogResult.Yes from the health dialog is taken to mean the SMS was sent, and only that
    ''' result shows the confirmation.
    ''' </summary>
    Private Sub btnShowToday_Click(sender As Object, e As EventArgs) Handles btnShowToday.Click
        Try

            intMessage = 20
            Dim frmHealth As New frmKioskTodayHealth(intMemberKey, strTodaySmsSender)
            If TopMost Then
                frmHealth.TopMost = True
            End If
            If frmHealth.ShowDialog = DialogResult.Yes Then
                sbShowMessage("운동 내용이 SMS로 발송되었습니다.")
            End If

        Catch ex As Exception
            fnErrorReport(Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Both this button and btnBackToInput return to the input screen in the same way.
    ''' </summary>
    Private Sub btnToStart_Click(sender As Object, e As EventArgs) Handles btnToStart.Click
        intMessage = 0
        initMemberInput()
    End Sub

    Private Sub btnBackToInput_Click(sender As Object, e As EventArgs) Handles btnBackToInput.Click
        intMessage = 0
        initMemberInput()
    End Sub

    ''' <summary>
    ''' Maps known status strings to spaced label text and a colour. Any other status is shown as it
    ''' is on silver.
    ''' </summary>
    Private Sub update_info()
        Try

            Select Case strMemberStatus
                Case "회원"
                    txtMemberStatus.Text = "회    원"
                    txtMemberStatus.BackColor = Color.MediumSeaGreen
                Case "신규"
                    txtMemberStatus.Text = "신    규"
                    txtMemberStatus.BackColor = Color.DodgerBlue
                Case "만기"
                    txtMemberStatus.Text = "만    기"
                    txtMemberStatus.BackColor = Color.OrangeRed
                Case "미등록"
                    txtMemberStatus.Text = "미 등 록"
                    txtMemberStatus.BackColor = Color.OrangeRed
                Case "비회원"
                    txtMemberStatus.Text = "비 회 원"
                    txtMemberStatus.BackColor = Color.Silver
                Case Else
                    txtMemberStatus.Text = strMemberStatus
                    txtMemberStatus.BackColor = Color.Silver
            End Select

            txtMemberName.Text = strMemberName
            txtProgramName.Text = strProgramName
            txtLockInfo.Text = strLockerName
            ' The remaining count takes priority over the end date: a count of 5 with an end date
            ' shows "5회 남음", and when both are empty the field is left blank.
            If strEndDate.Length = 0 And intRemainCount = 0 Then
                txtProgramInfo.Text = ""
            ElseIf intRemainCount > 0 Then
                txtProgramInfo.Text = fnFormatComma(intRemainCount) & "회 남음"
            ElseIf strEndDate.Length > 0 Then
                txtProgramInfo.Text = fnFormatDate(strEndDate)
            End If

        Catch ex As Exception
            fnErrorReport(Text, ex)
        End Try
    End Sub

End Class
