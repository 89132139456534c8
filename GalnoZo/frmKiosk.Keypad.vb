' Configures and drives the kiosk's numeric keypad for member check-in. update_config reads two
' stored-procedure result sets for the logged-in user: voice-prompt file paths, then keypad
' layout, colours, background and feature switches. It stores intAuthType, blnKeypadPwdTF and
' intActiveBoxColor, which the input handlers read later. The input handlers share one routing
' value, intInputField (0 mobile, 1 password, 2 body temperature), and three raw digit buffers.
' Each digit or delete edits the routed buffer and redraws its text box from that buffer, and
' btnConfirm passes control to sbOk. update_config should run before initMemberInput, because the
' reset reads intAuthType and intActiveBoxColor.
Imports System.Data.SqlClient
Imports RiverControl.RcUserLib

Partial Public Class frmKiosk
    Inherits frm00ShowDialog

    ''' <summary>
    ''' Loads per-user kiosk settings into form fields and controls. The shared dt field is
    ''' overwritten by each of the two queries in turn. Any exception goes to fnErrorReport, and the
    ''' Finally block restores the cursor whether or not loading fails.
    ''' </summary>
    Private Sub update_config()
        Try
            Cursor = Cursors.WaitCursor
            ' First result set holds the voice settings. Every row is applied in turn, so with
            ' several rows the last row's values win.
            dt = fnGetExecProcSelect(0, "CS_USER_ATTEND_SELECT", New SqlParameter() {New SqlParameter("@UserKey", CObj(VARS_LOGIN_USER_KEY))})
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    strVoiceIn = row("VoiceIn").ToString()
                    strVoiceOut = row("VoiceOut").ToString()
                    strVoiceOver = row("VoiceOver").ToString()
                    strVoiceReIn = row("VoiceReIn").ToString()
                    strVoiceNoInput = row("VoiceNoInput").ToString()
                    strVoiceNoResult = row("VoiceNoResult").ToString()

                    ' A numeric setting is a clip number that becomes a file path, and a
                    ' non-numeric, non-empty value is kept as it stands. For example, VoiceIn "3"
                    ' is padded to "03" and becomes StartupPath\mp3\in03.mp3. Because And (not
                    ' AndAlso) is used, IsNumeric runs even on an empty string, which is harmless
                    ' here.
                    If strVoiceIn.Length > 0 And IsNumeric(strVoiceIn) Then
                        strVoiceIn = Application.StartupPath() + "\mp3\in" + strVoiceIn.PadLeft(2, "0"c) + ".mp3"
                    End If
                    If strVoiceOut.Length > 0 And IsNumeric(strVoiceOut) Then
                        strVoiceOut = Application.StartupPath() + "\mp3\out" + strVoiceOut.PadLeft(2, "0"c) + ".mp3"
                    End If
                    If strVoiceOver.Length > 0 And IsNumeric(strVoiceOver) Then
                        strVoiceOver = Application.StartupPath() + "\mp3\over" + strVoiceOver.PadLeft(2, "0"c) + ".mp3"
                    End If
                    ' The re-entry prompt uses the same "in" file family as VoiceIn, so both
                    ' settings select from the in##.mp3 clips.
                    If strVoiceReIn.Length > 0 And IsNumeric(strVoiceReIn) Then
                        strVoiceReIn = Application.StartupPath() + "\mp3\in" + strVoiceReIn.PadLeft(2, "0"c) + ".mp3"
                    End If
                    If strVoiceNoInput.Length > 0 And IsNumeric(strVoiceNoInput) Then
                        strVoiceNoInput = Application.StartupPath() + "\mp3\noinput" + strVoiceNoInput.PadLeft(2, "0"c) + ".mp3"
                    End If
                    If strVoiceNoResult.Length > 0 And IsNumeric(strVoiceNoResult) Then
                        strVoiceNoResult = Application.StartupPath() + "\mp3\noresult" + strVoiceNoResult.PadLeft(2, "0"c) + ".mp3"
                    End If
                    ' These three flags only ever assign a path. When a flag is False, the
                    ' variable keeps whatever value it held before this call.
                    If CBool(row("VoiceSelectMemberTF")) = True Then
                        strVoiceSelectMember = Application.StartupPath() + "\mp3\selmem.mp3"
                    End If
                    If CBool(row("VoiceSelectProgramTF")) = True Then
                        strVoiceSelectProgram = Application.StartupPath() + "\mp3\selpro.mp3"
                    End If
                    If CBool(row("VoiceSelectTempTF")) = True Then
                        strVoiceSelectTemp = Application.StartupPath() + "\mp3\seltemp.mp3"
                    End If
                Next
            End If

            ' Second result set holds the kiosk appearance and behaviour settings. When it returns
            ' no rows, the Else branch at the end applies fixed defaults instead.
            dt = fnGetExecProcSelect(0, "CS_USER_KIOSK_SELECT", New SqlParameter() {New SqlParameter("@UserKey", CObj(VARS_LOGIN_USER_KEY))})
            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    txtCompanyTitle.Text = row("KioskTitle").ToString()
                    ' The one-line notice panel is shown only when the notice text is non-empty,
                    ' so clearing the setting hides the panel on the next load.
                    If row("OneLineNotice").ToString().Length > 0 Then
                        txtOneLineNotice.Text = row("OneLineNotice").ToString()
                        pnlOneLineNotice.Visible = True
                    Else
                        pnlOneLineNotice.Visible = False
                    End If

                    ' intAuthType is kept for the input handlers. It decides whether "010" is
                    ' prepended to the mobile entry, and how many digits trigger the move to the
                    ' password box. Values 1–2 label the field as a mobile number and 3–4 as an
                    ' authentication number, and any other value leaves the caption unchanged.
                    intAuthType = CInt(row("KeypadAuthType"))
                    Select Case intAuthType
                        Case 1, 2
                            txtTitlePhone.Text = "휴대폰번호"
                        Case 3, 4
                            txtTitlePhone.Text = "인증번호"
                    End Select
                    ' Only the X coordinate changes, and Y stays at its designer value. Case 1
                    ' pins both panels to the left edge. Case 3 right-aligns them as
                    ' pnlKiosk.Width minus panel width; for example, a 1080-wide kiosk and a
                    ' 400-wide panel give X = 680. Case 2 and any other value keep the designer
                    ' position.
                    Select Case CInt(row("KeypadAlign"))
                        Case 1
                            '왼쪽정렬
                            pnlInputMember.Location = New Point(0, pnlInputMember.Location.Y)
                            pnlMemberInfo.Location = New Point(0, pnlMemberInfo.Location.Y)
                        Case 2
                            '가운데정렬
                        Case 3
                            '오른쪽정렬
                            pnlInputMember.Location = New Point(pnlKiosk.Width - pnlInputMember.Width, pnlInputMember.Location.Y)
                            pnlMemberInfo.Location = New Point(pnlKiosk.Width - pnlMemberInfo.Width, pnlMemberInfo.Location.Y)
                    End Select
                    ' blnKeypadPwdTF both shows the password caption and box and allows sbNumInput
                    ' to jump automatically to the password field.
                    blnKeypadPwdTF = CBool(row("KeypadPwdTF"))
                    txtitlePwd.Visible = blnKeypadPwdTF
                    pnlMemberPwd.Visible = blnKeypadPwdTF
                    blnKeypadHiddenTF = CBool(row("KeypadHiddenTF"))
                    ' Style 1 gives dark buttons with white digits, and style 2 gives light
                    ' buttons with black digits. Each style sets normal, hover and click colours
                    ' on the ten digit keys plus btnShowToday and btnBackToInput. Any other value
                    ' leaves the current button colours untouched.
                    Select Case CInt(row("KeypadColor"))
                        Case 1
                            'RGB 42,42,42 - White
                            'RGB 139,94,208 Over
                            'RGB 104,57,178 Click
                            btnNum1.SetFlatColorNormal = Color.FromArgb(42, 42, 42)
                            btnNum1.SetFlatColorOver = Color.FromArgb(139, 94, 208)
                            btnNum1.SetFlatColorClick = Color.FromArgb(104, 57, 178)
                            btnNum1.ForeColor = Color.White

                            btnNum2.SetFlatColorNormal = Color.FromArgb(42, 42, 42)
                            btnNum2.SetFlatColorOver = Color.FromArgb(139, 94, 208)
                            btnNum2.SetFlatColorClick = Color.FromArgb(104, 57, 178)
                            btnNum2.ForeColor = Color.White

                            btnNum3.SetFlatColorNormal = Color.FromArgb(42, 42, 42)
                            btnNum3.SetFlatColorOver = Color.FromArgb(139, 94, 208)
                            btnNum3.SetFlatColorClick = Color.FromArgb(104, 57, 178)
                            btnNum3.ForeColor = Color.White

                            btnNum4.SetFlatColorNormal = Color.FromArgb(42, 42, 42)
                            btnNum4.SetFlatColorOver = Color.FromArgb(139, 94, 208)
                            btnNum4.SetFlatColorClick = Color.FromArgb(104, 57, 178)
                            btnNum4.ForeColor = Color.White

                            btnNum5.SetFlatColorNormal = Color.FromArgb(42, 42, 42)
                            btnNum5.SetFlatColorOver = Color.FromArgb(139, 94, 208)
                            btnNum5.SetFlatColorClick = Color.FromArgb(104, 57, 178)
                            btnNum5.ForeColor = Color.White

                            btnNum6.SetFlatColorNormal = Color.FromArgb(42, 42, 42)
                            btnNum6.SetFlatColorOver = Color.FromArgb(139, 94, 208)
                            btnNum6.SetFlatColorClick = Color.FromArgb(104, 57, 178)
                            btnNum6.ForeColor = Color.White

                            btnNum7.SetFlatColorNormal = Color.FromArgb(42, 42, 42)
                            btnNum7.SetFlatColorOver = Color.FromArgb(139, 94, 208)
                            btnNum7.SetFlatColorClick = Color.FromArgb(104, 57, 178)
                            btnNum7.ForeColor = Color.White

                            btnNum8.SetFlatColorNormal = Color.FromArgb(42, 42, 42)
                            btnNum8.SetFlatColorOver = Color.FromArgb(139, 94, 208)
                            btnNum8.SetFlatColorClick = Color.FromArgb(104, 57, 178)
                            btnNum8.ForeColor = Color.White

                            btnNum9.SetFlatColorNormal = Color.FromArgb(42, 42, 42)
                            btnNum9.SetFlatColorOver = Color.FromArgb(139, 94, 208)
                            btnNum9.SetFlatColorClick = Color.FromArgb(104, 57, 178)
                            btnNum9.ForeColor = Color.White

                            btnNum0.SetFlatColorNormal = Color.FromArgb(42, 42, 42)
                            btnNum0.SetFlatColorOver = Color.FromArgb(139, 94, 208)
                            btnNum0.SetFlatColorClick = Color.FromArgb(104, 57, 178)
                            btnNum0.ForeColor = Color.White

                            btnShowToday.SetFlatColorNormal = Color.FromArgb(42, 42, 42)
                            btnShowToday.SetFlatColorOver = Color.FromArgb(139, 94, 208)
                            btnShowToday.SetFlatColorClick = Color.FromArgb(104, 57, 178)
                            btnShowToday.ForeColor = Color.White

                            btnBackToInput.SetFlatColorNormal = Color.FromArgb(42, 42, 42)
                            btnBackToInput.SetFlatColorOver = Color.FromArgb(139, 94, 208)
                            btnBackToInput.SetFlatColorClick = Color.FromArgb(104, 57, 178)
                            btnBackToInput.ForeColor = Color.White
                        Case 2
                            btnNum1.SetFlatColorNormal = Color.WhiteSmoke
                            btnNum1.SetFlatColorOver = Color.FromArgb(222, 200, 255)
                            btnNum1.SetFlatColorClick = Color.FromArgb(205, 173, 255)
                            btnNum1.ForeColor = Color.Black

                            btnNum2.SetFlatColorNormal = Color.WhiteSmoke
                            btnNum2.SetFlatColorOver = Color.FromArgb(222, 200, 255)
                            btnNum2.SetFlatColorClick = Color.FromArgb(205, 173, 255)
                            btnNum2.ForeColor = Color.Black

                            btnNum3.SetFlatColorNormal = Color.WhiteSmoke
                            btnNum3.SetFlatColorOver = Color.FromArgb(222, 200, 255)
                            btnNum3.SetFlatColorClick = Color.FromArgb(205, 173, 255)
                            btnNum3.ForeColor = Color.Black

                            btnNum4.SetFlatColorNormal = Color.WhiteSmoke
                            btnNum4.SetFlatColorOver = Color.FromArgb(222, 200, 255)
                            btnNum4.SetFlatColorClick = Color.FromArgb(205, 173, 255)
                            btnNum4.ForeColor = Color.Black

                            btnNum5.SetFlatColorNormal = Color.WhiteSmoke
                            btnNum5.SetFlatColorOver = Color.FromArgb(222, 200, 255)
                            btnNum5.SetFlatColorClick = Color.FromArgb(205, 173, 255)
                            btnNum5.ForeColor = Color.Black

                            btnNum6.SetFlatColorNormal = Color.WhiteSmoke
                            btnNum6.SetFlatColorOver = Color.FromArgb(222, 200, 255)
                            btnNum6.SetFlatColorClick = Color.FromArgb(205, 173, 255)
                            btnNum6.ForeColor = Color.Black

                            btnNum7.SetFlatColorNormal = Color.WhiteSmoke
                            btnNum7.SetFlatColorOver = Color.FromArgb(222, 200, 255)
                            btnNum7.SetFlatColorClick = Color.FromArgb(205, 173, 255)
                            btnNum7.ForeColor = Color.Black

                            btnNum8.SetFlatColorNormal = Color.WhiteSmoke
                            btnNum8.SetFlatColorOver = Color.FromArgb(222, 200, 255)
                            btnNum8.SetFlatColorClick = Color.FromArgb(205, 173, 255)
                            btnNum8.ForeColor = Color.Black

                            btnNum9.SetFlatColorNormal = Color.WhiteSmoke
                            btnNum9.SetFlatColorOver = Color.FromArgb(222, 200, 255)
                            btnNum9.SetFlatColorClick = Color.FromArgb(205, 173, 255)
                            btnNum9.ForeColor = Color.Black

                            btnNum0.SetFlatColorNormal = Color.WhiteSmoke
                            btnNum0.SetFlatColorOver = Color.FromArgb(222, 200, 255)
                            btnNum0.SetFlatColorClick = Color.FromArgb(205, 173, 255)
                            btnNum0.ForeColor = Color.Black

                            btnShowToday.SetFlatColorNormal = Color.WhiteSmoke
                            btnShowToday.SetFlatColorOver = Color.FromArgb(222, 200, 255)
                            btnShowToday.SetFlatColorClick = Color.FromArgb(205, 173, 255)
                            btnShowToday.ForeColor = Color.Black

                            btnBackToInput.SetFlatColorNormal = Color.WhiteSmoke
                            btnBackToInput.SetFlatColorOver = Color.FromArgb(222, 200, 255)
                            btnBackToInput.SetFlatColorClick = Color.FromArgb(205, 173, 255)
                            btnBackToInput.ForeColor = Color.Black
                    End Select
                    ' ActiveBoxColor is a packed ARGB integer passed to the FromArgb(Integer)
                    ' overload. It is saved in intActiveBoxColor because the focus-switching
                    ' routines reapply it to whichever input box is active.
                    intActiveBoxColor = CInt(row("ActiveBoxColor"))
                    pnlMemberMobile.BackColor = Color.FromArgb(intActiveBoxColor)
                    pnlBodyTempActive.BackColor = Color.FromArgb(intActiveBoxColor)

                    ' Type 0 uses a user-supplied image file, falling back to the first built-in
                    ' background when the file is not found. Types 1–5 pick built-in images, and 8
                    ' and 9 clear the image for a solid dark-grey or light background. Unlisted
                    ' values keep the existing background.
                    Select Case CInt(row("KioskBackType"))
                        Case 0
                            If IO.File.Exists(row("KioskBackUserFile").ToString()) Then
                                pnlKiosk.BackgroundImage = Image.FromFile(row("KioskBackUserFile").ToString())
                            Else
                                pnlKiosk.BackgroundImage = My.Resources.k_back_1
                            End If
                        Case 1
                            pnlKiosk.BackgroundImage = My.Resources.k_back_1
                        Case 2
                            pnlKiosk.BackgroundImage = My.Resources.k_back_2
                        Case 3
                            pnlKiosk.BackgroundImage = My.Resources.k_back_3
                        Case 4
                            pnlKiosk.BackgroundImage = My.Resources.k_back_4
                        Case 5
                            pnlKiosk.BackgroundImage = My.Resources.k_back_5
                        Case 8
                            pnlKiosk.BackgroundImage = Nothing
                            pnlKiosk.BackColor = Color.FromArgb(64, 64, 64)
                        Case 9
                            pnlKiosk.BackgroundImage = Nothing
                            pnlKiosk.BackColor = Color.WhiteSmoke
                    End Select
                    ' The company title is always white, while ColorMainText 1 turns the other
                    ' captions white and any other value turns them black.
                    txtCompanyTitle.ForeColor = Color.White
                    If CInt(row("ColorMainText")) = 1 Then
                        'White
                        txtAttendMessage.ForeColor = Color.White
                        txtTitlePhone.ForeColor = Color.White
                        txtitlePwd.ForeColor = Color.White
                        txtTitleBodyTemp.ForeColor = Color.White
                        txtTitleBodyTempDesc.ForeColor = Color.White
                        lblQ1.ForeColor = Color.White
                        lblQ2.ForeColor = Color.White
                        lblQ3.ForeColor = Color.White
                    Else
                        'Black
                        txtAttendMessage.ForeColor = Color.Black
                        txtTitlePhone.ForeColor = Color.Black
                        txtitlePwd.ForeColor = Color.Black
                        txtTitleBodyTemp.ForeColor = Color.Black
                        txtTitleBodyTempDesc.ForeColor = Color.Black
                        lblQ1.ForeColor = Color.Black
                        lblQ2.ForeColor = Color.Black
                        lblQ3.ForeColor = Color.Black
                    End If

                    pnlTodayAttend.Visible = CBool(row("ShowAttendTF"))
                    ' The reserve button and the back-to-input button share one flag with opposite
                    ' values, so exactly one of the two is visible.
                    btnReserveAdd.Visible = CBool(row("ShowReserveTF"))
                    btnBackToInput.Visible = Not CBool(row("ShowReserveTF"))

                    blnCheckBodyTempTF = CBool(row("CheckBodyTemp"))
                    blnCheckCovid19TF = CBool(row("CheckCovid19"))
                    btnShowToday.Visible = CBool(row("ShowTodayHealthTF"))

                    ' When SMS sending is enabled, the configured sender number is used, or the
                    ' logged-in user's mobile number when that is empty. When SMS is disabled, the
                    ' sender is set to an empty string.
                    If CBool(row("UseTodaySmsTF")) = True Then
                        'SMS 보내기기능 활성화
                        strTodaySmsSender = row("SenderNumber").ToString()
                        If strTodaySmsSender.Length = 0 Then
                            strTodaySmsSender = VARS_LOGIN_USER_MOBILE
                        End If
                    Else
                        strTodaySmsSender = ""
                    End If
                Next
            Else
                '디폴트 값 처리
                txtCompanyTitle.Text = VARS_LOGIN_COMPANY_TITLE
                ' The defaults require a password and leave intAuthType, alignment, button colours
                ' and the active box colour at their current values.
                blnKeypadPwdTF = True
                blnKeypadHiddenTF = False
                pnlKiosk.BackgroundImage = My.Resources.k_back_1
                txtAttendMessage.ForeColor = Color.Black
                txtTitlePhone.ForeColor = Color.Black
                txtitlePwd.ForeColor = Color.Black
                txtTitleBodyTemp.ForeColor = Color.Black
                txtTitleBodyTempDesc.ForeColor = Color.Black
                lblQ1.ForeColor = Color.Black
                lblQ2.ForeColor = Color.Black
                lblQ3.ForeColor = Color.Black
                pnlTodayAttend.Visible = True
                btnShowToday.Visible = True
                strTodaySmsSender = ""
            End If
        Catch ex As Exception
            Call fnErrorReport(Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Resets the keypad screen for the next member. It clears all three digit buffers and their
    ''' text boxes, routes input to the mobile field and highlights it, and unticks every question
    ''' toggle. It then shows only the input panel, hiding the member info, body temperature and
    ''' health-question panels.
    ''' </summary>
    Private Sub initMemberInput()
        ' Under auth type 1 the box shows the fixed "010-" prefix, which is never stored in
        ' strMemberInputMobile. sbNumInput re-adds "010" only when formatting for display.
        If intAuthType = 1 Then
            txtMemberMobile.Text = "010-"
        Else
            txtMemberMobile.Text = ""
        End If
        txtMemberPwd.Text = ""
        txtBodyTemp.Text = ""
        strMemberInputMobile = ""
        strMemberInputPwd = ""
        strMemberInputTemp = ""
        intInputField = 0
        pnlMemberMobile.BackColor = Color.FromArgb(intActiveBoxColor)
        pnlMemberPwd.BackColor = Color.Transparent
        pnlMemberMobileBack.fnSetGradientColor = Color.Silver
        pnlMemberPwdBack.fnSetGradientColor = Color.WhiteSmoke
        txtMemberMobile.ForeColor = Color.Black
        txtMemberPwd.ForeColor = Color.Silver

        chkAsk1Yes.SetOnOff = False
        chkAsk1No.SetOnOff = False
        chkAsk2Yes.SetOnOff = False
        chkAsk2No.SetOnOff = False
        chkAsk3Yes.SetOnOff = False
        chkAsk3No.SetOnOff = False

        pnlInputMember.Visible = True
        pnlMemberInfo.Visible = False
        pnlBodyTemp.Visible = False
        pnlCovid19Check.Visible = False
        btnReserveAdd.Enabled = True
        pnlInputMember.Focus()
    End Sub

    ''' <summary>
    ''' Tapping the mobile box re-selects it, which also discards any digits already typed there.
    ''' </summary>
    Private Sub txtMemberMobile_Click(sender As Object, e As EventArgs) Handles txtMemberMobile.Click
        sbMemberMobileClick()
    End Sub

    ''' <summary>
    ''' Makes the mobile box the input target (field 0). It swaps the highlight colour, gradient and
    ''' text colour between the two boxes and restarts the mobile entry from an empty buffer. The
    ''' password buffer is left as it is.
    ''' </summary>
    Private Sub sbMemberMobileClick()
        intInputField = 0
        pnlMemberMobile.BackColor = Color.FromArgb(intActiveBoxColor)
        pnlMemberPwd.BackColor = Color.Transparent
        pnlMemberMobileBack.fnSetGradientColor = Color.Silver
        pnlMemberPwdBack.fnSetGradientColor = Color.WhiteSmoke
        txtMemberMobile.ForeColor = Color.Black
        txtMemberPwd.ForeColor = Color.Silver
        If intAuthType = 1 Then
            txtMemberMobile.Text = "010-"
        Else
            txtMemberMobile.Text = ""
        End If
        strMemberInputMobile = ""
    End Sub

    Private Sub txtMemberPwd_Click(sender As Object, e As EventArgs) Handles txtMemberPwd.Click
        sbMemberPwdClick()
    End Sub

    ''' <summary>
    ''' Makes the password box the input target (field 1), moving the highlight to it and clearing
    ''' the password buffer and display. sbNumInput calls this automatically once enough mobile
    ''' digits are typed.
    ''' </summary>
    Private Sub sbMemberPwdClick()
        intInputField = 1
        pnlMemberMobile.BackColor = Color.Transparent
        pnlMemberPwd.BackColor = Color.FromArgb(intActiveBoxColor)
        pnlMemberMobileBack.fnSetGradientColor = Color.WhiteSmoke
        pnlMemberPwdBack.fnSetGradientColor = Color.Silver
        txtMemberMobile.ForeColor = Color.Silver
        txtMemberPwd.ForeColor = Color.Black
        txtMemberPwd.Text = ""
        strMemberInputPwd = ""
    End Sub

    Private Sub btnNum1_Click(sender As Object, e As EventArgs) Handles btnNum1.Click
        sbNumInput("1")
    End Sub

    Private Sub btnNum2_Click(sender As Object, e As EventArgs) Handles btnNum2.Click
        sbNumInput("2")
    End Sub

    Private Sub btnNum3_Click(sender As Object, e As EventArgs) Handles btnNum3.Click
        sbNumInput("3")
    End Sub

    Private Sub btnNum4_Click(sender As Object, e As EventArgs) Handles btnNum4.Click
        sbNumInput("4")
    End Sub

    Private Sub btnNum5_Click(sender As Object, e As EventArgs) Handles btnNum5.Click
        sbNumInput("5")
    End Sub

    Private Sub btnNum6_Click(sender As Object, e As EventArgs) Handles btnNum6.Click
        sbNumInput("6")
    End Sub

    Private Sub btnNum7_Click(sender As Object, e As EventArgs) Handles btnNum7.Click
        sbNumInput("7")
    End Sub

    Private Sub btnNum8_Click(sender As Object, e As EventArgs) Handles btnNum8.Click
        sbNumInput("8")
    End Sub

    Private Sub btnNum9_Click(sender As Object, e As EventArgs) Handles btnNum9.Click
        sbNumInput("9")
    End Sub

    Private Sub btnNum0_Click(sender As Object, e As EventArgs) Handles btnNum0.Click
        sbNumInput("0")
    End Sub

    ''' <summary>
    ''' Central handler for every digit key. It hides any message and appends the digit to the
    ''' buffer chosen by intInputField, within that field's length limit. It then redraws the
    ''' matching text box from the buffer, so the buffers, not the text boxes, hold the real input.
    ''' </summary>
    Private Sub sbNumInput(strNum As String)
        Call sbHideMessage()
        pnlInputMember.Focus()
        ' intMessage is set back to 5 on every key press, and btnDel does the same.
        intMessage = 5
        Dim strTemp As String = ""
        If intInputField = 0 Then
            strTemp = strMemberInputMobile
        ElseIf intInputField = 1 Then
            strTemp = strMemberInputPwd
        ElseIf intInputField = 2 Then
            strTemp = strMemberInputTemp
        End If

        If intInputField = 0 Then
            ' Mobile digits are capped at 12, and further presses are ignored. Under auth type 1
            ' the buffer holds only the digits after "010", and fnFormatPhoneNumber receives "010"
            ' plus the buffer.
            If strTemp.Length < 12 Then strTemp = strTemp + strNum
            strMemberInputMobile = strTemp
            Select Case intAuthType
                Case 1
                    txtMemberMobile.Text = fnFormatPhoneNumber("010" + strMemberInputMobile)
                Case 2, 3, 4
                    txtMemberMobile.Text = strMemberInputMobile
            End Select
            ' Auto-advance fires at the exact moment the buffer reaches the length. Types 1 and 3
            ' need 8 digits (for example, 010 + 8 digits is a full mobile number), and types 2 and
            ' 4 need 4 digits. Without a password step the focus stays on the mobile field.
            If blnKeypadPwdTF = True Then
                Select Case intAuthType
                    Case 1, 3
                        If strMemberInputMobile.Length = 8 Then
                            Call sbMemberPwdClick()
                        End If
                    Case 2, 4
                        If strMemberInputMobile.Length = 4 Then
                            Call sbMemberPwdClick()
                        End If
                End Select
            End If
        ElseIf intInputField = 1 Then
            ' The password is capped at 6 digits. The display masks all but the most recent digit,
            ' so buffer "1234" shows as "●●●4".
            If strTemp.Length < 6 Then strTemp = strTemp + strNum
            strMemberInputPwd = strTemp
            If strMemberInputPwd.Length > 0 Then
                txtMemberPwd.Text = StrDup(strMemberInputPwd.Length - 1, "●") + strMemberInputPwd.Substring(strMemberInputPwd.Length - 1)
            Else
                txtMemberPwd.Text = ""
            End If
        ElseIf intInputField = 2 Then
            ' The temperature buffer inserts the decimal point itself and accepts at most three
            ' digits. Pressing 3, 6, 5 gives "3", then "36.", then "36.5". At length 4 no case
            ' matches, so further digits are ignored.
            Select Case strTemp.Length
                Case 0
                    strTemp = strTemp + strNum
                Case 1
                    strTemp = strTemp + strNum + "."
                Case 2
                    ' This case adds the point before the digit, for a two-character buffer
                    ' without a point.
                    strTemp = strTemp + "." + strNum
                Case 3
                    strTemp = strTemp + strNum
            End Select
            strMemberInputTemp = strTemp
            If strMemberInputTemp.Length > 0 Then
                txtBodyTemp.Text = strMemberInputTemp
            Else
                txtBodyTemp.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes the last character from the active buffer and redraws its box. Like digit input, it
    ''' hides the message and resets intMessage.
    ''' </summary>
    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        Call sbHideMessage()
        intMessage = 5
        If intInputField = 0 Then
            ' Deleting on an empty mobile buffer does nothing. Under auth type 1 the display then
            ' falls back to the formatted "010" prefix.
            If strMemberInputMobile.Length > 0 Then
                strMemberInputMobile = Microsoft.VisualBasic.Left(strMemberInputMobile, strMemberInputMobile.Length - 1)
            End If
            Select Case intAuthType
                Case 1
                    txtMemberMobile.Text = fnFormatPhoneNumber("010" + strMemberInputMobile)
                Case 2, 3, 4
                    txtMemberMobile.Text = strMemberInputMobile
            End Select

        ElseIf intInputField = 1 Then
            ' Delete on an already empty password moves back to the mobile field. Through
            ' sbMemberMobileClick this also clears the typed mobile digits, so the member starts
            ' over.
            If strMemberInputPwd.Length = 0 Then
                Call sbMemberMobileClick()
                Exit Sub
            End If
            If strMemberInputPwd.Length > 0 Then strMemberInputPwd = Microsoft.VisualBasic.Left(strMemberInputPwd, strMemberInputPwd.Length - 1)

            If strMemberInputPwd.Length > 0 Then
                txtMemberPwd.Text = StrDup(strMemberInputPwd.Length - 1, "●") + strMemberInputPwd.Substring(strMemberInputPwd.Length - 1)
            Else
                txtMemberPwd.Text = ""
            End If
        ElseIf intInputField = 2 Then
            ' Deletion undoes the automatic decimal point along with its digit. From "36.5", one
            ' delete gives "36.", the next removes two characters to give "3", and the next gives
            ' "". Lengths outside 1–4, including empty, leave the buffer unchanged.
            Select Case strMemberInputTemp.Length
                Case 1
                    strMemberInputTemp = Microsoft.VisualBasic.Left(strMemberInputTemp, strMemberInputTemp.Length - 1)
                Case 2
                    strMemberInputTemp = Microsoft.VisualBasic.Left(strMemberInputTemp, strMemberInputTemp.Length - 1)
                Case 3
                    strMemberInputTemp = Microsoft.VisualBasic.Left(strMemberInputTemp, strMemberInputTemp.Length - 2)
                Case 4
                    strMemberInputTemp = Microsoft.VisualBasic.Left(strMemberInputTemp, strMemberInputTemp.Length - 1)
            End Select

            If strMemberInputTemp.Length > 0 Then
                txtBodyTemp.Text = strMemberInputTemp
            Else
                txtBodyTemp.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Confirm hands the collected buffers to sbOk, which does the actual check-in processing.
    ''' </summary>
    Private Sub btnConfirm_Click(sender As Object, e As EventArgs) Handles btnConfirm.Click
        Call sbOk()
    End Sub
End Class
