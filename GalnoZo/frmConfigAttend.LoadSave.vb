' Settings dialog for the attendance, kiosk, voice and attend-app features, split between
' machine-local My.Settings values and per-user database rows keyed by VARS_LOGIN_USER_KEY. On
' load, the list view gets one item per panel, update_combo fills every combo with its keyed
' choices, and update_info then sets those combos from My.Settings and three stored-procedure
' SELECTs, so the combos must be filled before any value is applied. Pressing OK validates the
' inputs, saves My.Settings, then runs three UPDATE procedures; the kiosk and app updates run only
' when the first returns a positive value. When the app logo was picked or removed, blnNewAttachTF
' routes completion through sbDocUpdate, which uploads or deletes the logo on the FTP server
' before the dialog closes.
Imports FluentFTP
Imports KTPCBizLib
Imports RiverControl
Imports RiverControl.RcCode
Imports RiverControl.FUNC_COMMON
Imports RiverControl.FUNC_MSGBOX

Partial Public Class frmConfigAttend
    Inherits frm00ShowDialog

    ''' <summary>
    ''' Keeps the optional panel tag (A, K, C, V or P) that the Load handler selects after the
    ''' defaults are applied; the empty default leaves the initial item selected.
    ''' </summary>
    Public Sub New(Optional SeedMenu As String = "")
        Call InitializeComponent()
        strSeedMenu = SeedMenu
    End Sub

    Private Sub frmConfigAttend_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Each item's Tag is the key that lvConfig_SelectedIndexChanged and ViewPnlConfig match
        ' against the panels; all five items use image index 0.
        lvConfig.Items.Add("기본 설정", 0).Tag = "A"
        lvConfig.Items.Add("카드출석 설정", 0).Tag = "K"
        lvConfig.Items.Add("키오스크 설정", 0).Tag = "C"
        lvConfig.Items.Add("음성출력 설정", 0).Tag = "V"
        lvConfig.Items.Add("어텐드앱 설정", 0).Tag = "P"

        ' Combos are filled before update_info because loading sets each combo by key, which needs
        ' its items to be present already.
        Call update_combo()
        Call update_info()

        ' Selecting the item at intDisplayIndex fires SelectedIndexChanged and shows its panel; a
        ' non-empty seed menu then moves the selection by tag.
        lvConfig.Items(intDisplayIndex).Selected = True
        If strSeedMenu.Length > 0 Then Call ViewPnlConfig(strSeedMenu)
    End Sub

    Private Sub lvConfig_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lvConfig.SelectedIndexChanged
        ' When the selection moves, the old item is deselected first and the event can arrive with
        ' nothing selected; returning then leaves the panels unchanged until the new item's event
        ' comes.
        If lvConfig.SelectedItems.Count = 0 Then Exit Sub

        strCurrentMenuIndex = lvConfig.SelectedItems(0).Tag.ToString()
        ' Each panel is shown only when its tag matches, so one panel is visible for a known tag
        ' and none for an unknown one.
        pnlMain.Visible = (strCurrentMenuIndex = "A")
        pnlCard.Visible = (strCurrentMenuIndex = "K")
        pnlKiosk.Visible = (strCurrentMenuIndex = "C")
        pnlVoice.Visible = (strCurrentMenuIndex = "V")
        pnlApp.Visible = (strCurrentMenuIndex = "P")
    End Sub

    ''' <summary>
    ''' Finds the first item whose Tag equals ItemIndex and selects it, relying on
    ''' SelectedIndexChanged to swap the panels; a tag with no match changes nothing.
    ''' </summary>
    Private Sub ViewPnlConfig(ItemIndex As String)
        For Each itemX As ListViewItem In lvConfig.Items
            If itemX.Tag.ToString() = ItemIndex Then
                itemX.Selected = True
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' The keys are the values the kiosk reads (frmKiosk.Keypad.vb update_config). Voice: 0 plays nothing
    ''' (saved as ""), 1 the bundled mp3\in01.mp3 (out01, over01, noinput01, noresult01), -1 the
    ''' gym's own file. Background: 1-5 the bundled images, 8 and 9 plain colours, 0 the gym's image.
    ''' </summary>
    Private Sub update_combo()
        ' All six voice events share the same three keys; index 0 (key 0) is the default, which is
        ' also what an empty stored value leaves in place.
        For Each cbo As RiverCombo In {cboVoiceIn, cboVoiceOut, cboVoiceOver, cboVoiceReIn, cboVoiceNoInput, cboVoiceNoResult}
            cbo.Items.Add(New RcCode("사용 안 함", 0))
            cbo.Items.Add(New RcCode("기본 음성", 1))
            cbo.Items.Add(New RcCode("음성 파일 선택", -1))
            cbo.SelectedIndex = 0
        Next

        ' Keys 1 to 4 are the KeypadAuthType values stored by CS_USER_KIOSK_UPDATE; index 0 makes
        ' key 1 the default.
        cboKeypadAuthType.Items.Add(New RcCode("휴대폰번호", 1))
        cboKeypadAuthType.Items.Add(New RcCode("휴대폰 뒷 4자리", 2))
        cboKeypadAuthType.Items.Add(New RcCode("인증번호 8자리", 3))
        cboKeypadAuthType.Items.Add(New RcCode("인증번호 4자리", 4))
        cboKeypadAuthType.SelectedIndex = 0

        cboKeypadAlign.Items.Add(New RcCode("왼쪽", 1))
        cboKeypadAlign.Items.Add(New RcCode("가운데", 2))
        cboKeypadAlign.Items.Add(New RcCode("오른쪽", 3))
        ' Index 1 is key 2, so the keypad defaults to the middle alignment.
        cboKeypadAlign.SelectedIndex = 1

        cboKeypadColor.Items.Add(New RcCode("어두운 색", 1))
        cboKeypadColor.Items.Add(New RcCode("밝은 색", 2))
        cboKeypadColor.SelectedIndex = 0

        ' The resulting order is keys 1–5, 8, 9, 0, so SelectedIndex 0 means key 1 and the
        ' custom-image choice is the last entry.
        For AA = 1 To 5
            cboKioskBackType.Items.Add(New RcCode("배경 " & AA, AA))
        Next
        cboKioskBackType.Items.Add(New RcCode("어두운 단색", 8))
        cboKioskBackType.Items.Add(New RcCode("밝은 단색", 9))
        cboKioskBackType.Items.Add(New RcCode("배경 이미지 선택", 0))
        cboKioskBackType.SelectedIndex = 0

        ' Ports: the value is the port name frmAutoAttendCheck opens; index 0 ("") is no port.
        For Each cbo As RiverCombo In {cboSerialPort1, cboSerialPort2}
            ' Clearing first keeps the lists from growing if this runs more than once.
            cbo.Items.Clear()
            cbo.Items.Add(New RcCode("사용 안 함", ""))
            For AA = 1 To 15
                ' The label has a space ("COM 3") and the value does not ("COM3"); only the value
                ' is saved to and matched from My.Settings.
                cbo.Items.Add(New RcCode("COM " & AA, "COM" & AA))
            Next
            cbo.SelectedIndex = 0
        Next

        ' Today's-workout sender: keyed by SenderKey, as CS_USER_KIOSK_SELECT/UPDATE take it.
        Call fnSetAutoComboSmsSender(cboTodaySmsSender, "")
    End Sub

    ''' <summary>
    ''' Loads in a fixed order: machine settings first, then the attend, kiosk and app rows for the
    ''' logged-in user. All three queries share one Try, so an error in one skips the rest, is
    ''' reported through fnErrorReport, and leaves the remaining controls at their update_combo
    ''' defaults.
    ''' </summary>
    Private Sub update_info()

        Try
            Cursor = Cursors.WaitCursor

            ' Each port combo is set by its stored name, so a saved "COM3" selects the "COM 3"
            ' entry.
            Call fnSetComboValue(cboSerialPort1, My.Settings.CONFIG_ATTEND_SERIALPORT_1, "")
            Call fnSetComboValue(cboSerialPort2, My.Settings.CONFIG_ATTEND_SERIALPORT_2, "")

            ' These check boxes come only from My.Settings and so belong to this machine, unlike
            ' the database values loaded below.
            chkKioskAutoStart.Checked = My.Settings.CONFIG_KIOSK_AUTO_START
            chkKioskTaskBar.Checked = My.Settings.CONFIG_KIOSK_TASKBAR_VIEW
            chkKioskTopMost.Checked = My.Settings.CONFIG_KIOSK_TOPMOST

            chkAttendAutoStart.Checked = My.Settings.CONFIG_ATTEND_AUTO_START
            chkAttendTaskBar.Checked = My.Settings.CONFIG_ATTEND_TASKBAR_VIEW
            chkAttendTopMost.Checked = My.Settings.CONFIG_ATTEND_TOPMOST

            chkAttendNotifyTF.Checked = My.Settings.CONFIG_ATTEND_NOTIFY_TF
            chkAttendNotifyAlarmTF.Checked = My.Settings.CONFIG_ATTEND_NOTIFY_ALARM_TF
            chkAttendViewMemberTF.Checked = My.Settings.CONFIG_ATTEND_MEMBER_VIEW_TF

            ' The result goes into the form-level dt, which each later query overwrites.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_ATTEND_SELECT",
                {
                    New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
                })

            Dim voiceIn As String = ""
            Dim voiceOut As String = ""
            Dim voiceOver As String = ""
            Dim voiceReIn As String = ""
            Dim voiceNoInput As String = ""
            Dim voiceNoResult As String = ""
            If dt.Rows.Count > 0 Then
                ' If more than one row comes back, the controls end up holding the values of the
                ' last row.
                For Each dr As DataRow In dt.Rows
                    txtAttendInName.Text = dr("AttendInName").ToString
                    txtAttendOutName.Text = dr("AttendOutName").ToString
                    txtAttendPoint.SetMoneyValue = dr("AttendPoint")
                    txtHomePoint.SetMoneyValue = dr("HomePoint")

                    chkAttendEndMemberTF.Checked = dr("AttendEndMemberTF")
                    chkAttendOnePerDayCheckTF.Checked = dr("AttendOnePerDayCheckTF")
                    chkAttendReturnCheckTF.Checked = dr("AttendReturnCheckTF")

                    ' The stored voice values take the three forms that btnOk_Click writes: "" for
                    ' key 0, the key digits such as "1" for the bundled voice, or a file path for
                    ' key -1.
                    voiceIn = dr("VoiceIn").ToString
                    voiceOut = dr("VoiceOut").ToString
                    voiceOver = dr("VoiceOver").ToString
                    voiceReIn = dr("VoiceReIn").ToString
                    voiceNoInput = dr("VoiceNoInput").ToString
                    voiceNoResult = dr("VoiceNoResult").ToString

                    ' A non-numeric stored value is a custom file, so the list is set to -1 and
                    ' the path shown again. An empty value leaves the list unchanged.
                    If voiceIn.Length > 0 And IsNumeric(voiceIn) Then
                        cboVoiceIn.fnSetKey("") = voiceIn
                    ElseIf voiceIn.Length > 0 Then
                        cboVoiceIn.fnSetKey("") = -1
                        txtVoiceIn.Text = voiceIn
                    End If
                    If voiceOut.Length > 0 And IsNumeric(voiceOut) Then
                        cboVoiceOut.fnSetKey("") = voiceOut
                    ElseIf voiceOut.Length > 0 Then
                        cboVoiceOut.fnSetKey("") = -1
                        txtVoiceOut.Text = voiceOut
                    End If
                    If voiceOver.Length > 0 And IsNumeric(voiceOver) Then
                        cboVoiceOver.fnSetKey("") = voiceOver
                    ElseIf voiceOver.Length > 0 Then
                        cboVoiceOver.fnSetKey("") = -1
                        txtVoiceOver.Text = voiceOver
                    End If
                    If voiceReIn.Length > 0 And IsNumeric(voiceReIn) Then
                        cboVoiceReIn.fnSetKey("") = voiceReIn
                    ElseIf voiceReIn.Length > 0 Then
                        cboVoiceReIn.fnSetKey("") = -1
                        txtVoiceReIn.Text = voiceReIn
                    End If
                    If voiceNoInput.Length > 0 And IsNumeric(voiceNoInput) Then
                        cboVoiceNoInput.fnSetKey("") = voiceNoInput
                    ElseIf voiceNoInput.Length > 0 Then
                        cboVoiceNoInput.fnSetKey("") = -1
                        txtVoiceNoInput.Text = voiceNoInput
                    End If
                    If voiceNoResult.Length > 0 And IsNumeric(voiceNoResult) Then
                        cboVoiceNoResult.fnSetKey("") = voiceNoResult
                    ElseIf voiceNoResult.Length > 0 Then
                        cboVoiceNoResult.fnSetKey("") = -1
                        txtVoiceNoResult.Text = voiceNoResult
                    End If

                    chkVoiceSelectMemberTF.Checked = dr("VoiceSelectMemberTF")
                    chkVoiceSelectProgramTF.Checked = dr("VoiceSelectProgramTF")
                    chkVoiceSelectTempTF.Checked = dr("VoiceSelectTempTF")
                Next
            End If

            ' Numeric kiosk columns are converted with CInt so that fnSetKey receives the same
            ' integer keys that update_combo used.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_KIOSK_SELECT",
                {
                    New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
                })

            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows

                    txtKioskTitle.Text = dr("KioskTitle").ToString
                    txtOneLineNotice.Text = dr("OneLineNotice").ToString
                    cboKeypadAuthType.fnSetKey("") = CInt(dr("KeypadAuthType"))
                    chkKeypadPwdTF.Checked = dr("KeypadPwdTF")
                    cboKeypadAlign.fnSetKey("") = CInt(dr("KeypadAlign"))
                    chkKeypadHiddenTF.Checked = dr("KeypadHiddenTF")
                    cboKeypadColor.fnSetKey("") = CInt(dr("KeypadColor"))
                    btnActiveBoxColor.fnSetColor(dr("ActiveBoxColor"))
                    cboKioskBackType.fnSetKey("") = CInt(dr("KioskBackType"))
                    txtKioskBackUserFile.Text = dr("KioskBackUserFile").ToString
                    ' ColorMainText is saved as 1 when this radio is checked and as 2 otherwise;
                    ' any value other than 1 leaves it unchecked.
                    rsColorMainText.Checked = IIf(CInt(dr("ColorMainText")) = 1, True, False)
                    chkCheckBodyTemp.Checked = dr("CheckBodyTemp")
                    chkCheckCovid19.Checked = dr("CheckCovid19")

                    chkShowAttendTF.Checked = dr("ShowAttendTF")
                    chkShowReserveTF.Checked = dr("ShowReserveTF")
                    chkShowTodayHealthTF.Checked = dr("ShowTodayHealthTF")
                    chkUseTodaySmsTF.Checked = dr("UseTodaySmsTF")
                    ' The sender is selected by its key in string form, the same key that
                    ' btnOk_Click writes back.
                    cboTodaySmsSender.fnSetKey("") = dr("TodaySmsSender").ToString
                Next
            End If

            ' Loading the logo name does not set txtAppLogo.Tag, so an existing logo is never
            ' re-uploaded unless the logo button is used.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_APP_ATTEND_CFG_SELECT",
                {
                    New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY)
                })

            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    txtAppNoticeText.Text = dr("AppNoticeText").ToString
                    txtAppLogo.Text = dr("AppLogo").ToString
                    ' With a stored logo, the button shows its remove caption, so the next press
                    ' in btnAppLogo_Click clears the logo instead of opening the file picker.
                    If txtAppLogo.Text.Length > 0 Then btnAppLogo.Text = "이미지삭제"
                Next
            End If
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            ' The cursor is restored in Finally so the wait cursor does not stay after an error.
            Cursor = Cursors.Default
        End Try


    End Sub

    ''' <summary>
    ''' The checks run in order and stop at the first failure, showing a message and switching
    ''' panel; nothing is saved until all of them pass.
    ''' </summary>
    Private Sub btnOk_Click(sender As Object, e As System.EventArgs) Handles btnOk.Click
        ' The ports are compared only when at least one is chosen. Example: COM3 and COM3 is
        ' rejected, while COM3 with no port ("") passes because the values differ.
        If cboSerialPort1.SelectedIndex > 0 Or cboSerialPort2.SelectedIndex > 0 Then
            If fnGetComboValue(cboSerialPort1) = fnGetComboValue(cboSerialPort2) Then
                Call ShowMsg("입력한 두개의 포트가 같습니다. 서로 다른 포트를 선택하여 주세요.", MsgBoxStyle.Exclamation)
                Call ViewPnlConfig("K")
                Exit Sub
            End If
        End If

        ' Key 0 is the custom-background choice, which needs a file name in txtKioskBackUserFile.
        If cboKioskBackType.fnGetSelectedKey = 0 Then
            If txtKioskBackUserFile.Text.Length = 0 Then
                Call ShowMsg("키오스크 배경 이미지를 선택하여 주세요.", MsgBoxStyle.Exclamation)
                Call ViewPnlConfig("K")
                Exit Sub
            End If

        End If

        ' Key -1 means a custom voice file, which needs a path; the same check repeats for each of
        ' the six voice events.
        If cboVoiceIn.fnGetSelectedKey = -1 Then
            If txtVoiceIn.Text.Length = 0 Then
                Call ShowMsg("출석 안내용 음성 파일을 선택하여 주세요.", MsgBoxStyle.Exclamation)
                Call ViewPnlConfig("K")
                Exit Sub
            End If
        End If
        If cboVoiceOut.fnGetSelectedKey = -1 Then
            If txtVoiceOut.Text.Length = 0 Then
                Call ShowMsg("출석 안내용 음성 파일을 선택하여 주세요.", MsgBoxStyle.Exclamation)
                Call ViewPnlConfig("K")
                Exit Sub
            End If
        End If
        If cboVoiceOver.fnGetSelectedKey = -1 Then
            If txtVoiceOver.Text.Length = 0 Then
                Call ShowMsg("출석 안내용 음성 파일을 선택하여 주세요.", MsgBoxStyle.Exclamation)
                Call ViewPnlConfig("K")
                Exit Sub
            End If
        End If
        If cboVoiceReIn.fnGetSelectedKey = -1 Then
            If txtVoiceReIn.Text.Length = 0 Then
                Call ShowMsg("출석 안내용 음성 파일을 선택하여 주세요.", MsgBoxStyle.Exclamation)
                Call ViewPnlConfig("K")
                Exit Sub
            End If
        End If
        If cboVoiceNoInput.fnGetSelectedKey = -1 Then
            If txtVoiceNoInput.Text.Length = 0 Then
                Call ShowMsg("출석 안내용 음성 파일을 선택하여 주세요.", MsgBoxStyle.Exclamation)
                Call ViewPnlConfig("K")
                Exit Sub
            End If
        End If
        If cboVoiceNoResult.fnGetSelectedKey = -1 Then
            If txtVoiceNoResult.Text.Length = 0 Then
                Call ShowMsg("출석 안내용 음성 파일을 선택하여 주세요.", MsgBoxStyle.Exclamation)
                Call ViewPnlConfig("K")
                Exit Sub
            End If
        End If

        ' Machine settings are saved in their own Try, so a failure here is reported but the
        ' database save below still runs.
        Try
            My.Settings.CONFIG_ATTEND_SERIALPORT_1 = fnGetComboValue(cboSerialPort1)
            My.Settings.CONFIG_ATTEND_SERIALPORT_2 = fnGetComboValue(cboSerialPort2)

            My.Settings.CONFIG_ATTEND_AUTO_START = chkAttendAutoStart.Checked
            My.Settings.CONFIG_ATTEND_TASKBAR_VIEW = chkAttendTaskBar.Checked
            My.Settings.CONFIG_ATTEND_TOPMOST = chkAttendTopMost.Checked

            My.Settings.CONFIG_KIOSK_AUTO_START = chkKioskAutoStart.Checked
            My.Settings.CONFIG_KIOSK_TASKBAR_VIEW = chkKioskTaskBar.Checked
            My.Settings.CONFIG_KIOSK_TOPMOST = chkKioskTopMost.Checked

            My.Settings.CONFIG_ATTEND_NOTIFY_TF = chkAttendNotifyTF.Checked
            My.Settings.CONFIG_ATTEND_NOTIFY_ALARM_TF = chkAttendNotifyAlarmTF.Checked
            My.Settings.CONFIG_ATTEND_MEMBER_VIEW_TF = chkAttendViewMemberTF.Checked
            ' Save writes the values to the settings store; without it they would last only for
            ' this session.
            My.Settings.Save()
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try

        Try
            Cursor = Cursors.WaitCursor

            Dim voiceIn As String = ""
            Dim voiceOut As String = ""
            Dim voiceOver As String = ""
            Dim voiceReIn As String = ""
            Dim voiceNoInput As String = ""
            Dim voiceNoResult As String = ""

            ' Each key becomes the stored string: 1 gives "1", -1 gives the file path, and 0
            ' leaves "". These are the three forms update_info reads back.
            If cboVoiceIn.fnGetSelectedKey > 0 Then
                voiceIn = cboVoiceIn.fnGetSelectedKey
            ElseIf cboVoiceIn.fnGetSelectedKey = -1 Then
                voiceIn = txtVoiceIn.Text
            End If
            If cboVoiceOut.fnGetSelectedKey > 0 Then
                voiceOut = cboVoiceOut.fnGetSelectedKey
            ElseIf cboVoiceOut.fnGetSelectedKey = -1 Then
                voiceOut = txtVoiceOut.Text
            End If
            If cboVoiceOver.fnGetSelectedKey > 0 Then
                voiceOver = cboVoiceOver.fnGetSelectedKey
            ElseIf cboVoiceOver.fnGetSelectedKey = -1 Then
                voiceOver = txtVoiceOver.Text
            End If
            If cboVoiceReIn.fnGetSelectedKey > 0 Then
                voiceReIn = cboVoiceReIn.fnGetSelectedKey
            ElseIf cboVoiceReIn.fnGetSelectedKey = -1 Then
                voiceReIn = txtVoiceReIn.Text
            End If
            If cboVoiceNoInput.fnGetSelectedKey > 0 Then
                voiceNoInput = cboVoiceNoInput.fnGetSelectedKey
            ElseIf cboVoiceNoInput.fnGetSelectedKey = -1 Then
                voiceNoInput = txtVoiceNoInput.Text
            End If
            If cboVoiceNoResult.fnGetSelectedKey > 0 Then
                voiceNoResult = cboVoiceNoResult.fnGetSelectedKey
            ElseIf cboVoiceNoResult.fnGetSelectedKey = -1 Then
                voiceNoResult = txtVoiceNoResult.Text
            End If

            ' Only a positive scalar from the attend update lets the kiosk and app updates run;
            ' otherwise a generic error message is shown and the dialog stays open.
            If CInt(DBCONN.fnGetExecProcScalar(0, "CS_USER_ATTEND_UPDATE",
                                          {
                                              New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                                              New SqlClient.SqlParameter("@AttendInName", txtAttendInName.Text),
                                              New SqlClient.SqlParameter("@AttendOutName", txtAttendOutName.Text),
                                              New SqlClient.SqlParameter("@AttendEndMemberTF", chkAttendEndMemberTF.Checked),
                                              New SqlClient.SqlParameter("@AttendOnePerDayCheckTF", chkAttendOnePerDayCheckTF.Checked),
                                              New SqlClient.SqlParameter("@AttendReturnCheckTF", chkAttendReturnCheckTF.Checked),
                                              New SqlClient.SqlParameter("@AttendPoint", txtAttendPoint.GetMoneyValueInt),
                                              New SqlClient.SqlParameter("@HomePoint", txtHomePoint.GetMoneyValueInt),
                                              New SqlClient.SqlParameter("@VoiceIn", voiceIn),
                                              New SqlClient.SqlParameter("@VoiceOut", voiceOut),
                                              New SqlClient.SqlParameter("@VoiceOver", voiceOver),
                                              New SqlClient.SqlParameter("@VoiceReIn", voiceReIn),
                                              New SqlClient.SqlParameter("@VoiceNoInput", voiceNoInput),
                                              New SqlClient.SqlParameter("@VoiceNoResult", voiceNoResult),
                                              New SqlClient.SqlParameter("@VoiceSelectMemberTF", chkVoiceSelectMemberTF.Checked),
                                              New SqlClient.SqlParameter("@VoiceSelectProgramTF", chkVoiceSelectProgramTF.Checked),
                                              New SqlClient.SqlParameter("@VoiceSelectTempTF", chkVoiceSelectTempTF.Checked)
                                          })) > 0 Then
                ' Sends the kiosk settings by key. ColorMainText goes as 1 when the radio is
                ' checked and 2 otherwise, matching how update_info decodes it.
                DBCONN.fnGetExecProcScalar(0, "CS_USER_KIOSK_UPDATE",
                    {
                        New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                        New SqlClient.SqlParameter("@KioskTitle", txtKioskTitle.Text),
                        New SqlClient.SqlParameter("@OneLineNotice", txtOneLineNotice.Text),
                        New SqlClient.SqlParameter("@KeypadAuthType", cboKeypadAuthType.fnGetSelectedKey),
                        New SqlClient.SqlParameter("@KeypadAlign", cboKeypadAlign.fnGetSelectedKey),
                        New SqlClient.SqlParameter("@KeypadPwdTF", chkKeypadPwdTF.Checked),
                        New SqlClient.SqlParameter("@KeypadHiddenTF", chkKeypadHiddenTF.Checked),
                        New SqlClient.SqlParameter("@KeypadColor", cboKeypadColor.fnGetSelectedKey),
                        New SqlClient.SqlParameter("@ActiveBoxColor", btnActiveBoxColor.fnGetColor),
                        New SqlClient.SqlParameter("@KioskBackType", cboKioskBackType.fnGetSelectedKey),
                        New SqlClient.SqlParameter("@KioskBackUserFile", txtKioskBackUserFile.Text),
                        New SqlClient.SqlParameter("@ColorMainText", IIf(rsColorMainText.Checked = True, 1, 2)),
                        New SqlClient.SqlParameter("@ShowAttendTF", chkShowAttendTF.Checked),
                        New SqlClient.SqlParameter("@ShowReserveTF", chkShowReserveTF.Checked),
                        New SqlClient.SqlParameter("@CheckBodyTemp", chkCheckBodyTemp.Checked),
                        New SqlClient.SqlParameter("@CheckCovid19", chkCheckCovid19.Checked),
                        New SqlClient.SqlParameter("@ShowTodayHealthTF", chkShowTodayHealthTF.Checked),
                        New SqlClient.SqlParameter("@UseTodaySmsTF", chkUseTodaySmsTF.Checked),
                        New SqlClient.SqlParameter("@TodaySmsSender", cboTodaySmsSender.fnGetSelectedKey)
                    })

                ' Only the logo file name is stored here; the file itself is transferred by
                ' sbDocUpdate.
                DBCONN.fnGetExecProcScalar(0, "CS_APP_ATTEND_CFG_UPDATE",
                    {
                        New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY),
                        New SqlClient.SqlParameter("@AppNoticeText", txtAppNoticeText.Text),
                        New SqlClient.SqlParameter("@AppLogo", txtAppLogo.Text)
                    })


                ' Copies the labels into shared globals so the rest of the program picks them up
                ' at once; a blank label falls back to the default in/out names.
                VARS_ATTEND_IN_NAME = txtAttendInName.Text
                VARS_ATTEND_OUT_NAME = txtAttendOutName.Text
                If VARS_ATTEND_IN_NAME.Length = 0 Then VARS_ATTEND_IN_NAME = "입장"
                If VARS_ATTEND_OUT_NAME.Length = 0 Then VARS_ATTEND_OUT_NAME = "퇴장"

                ' Logs the change through fnAddWorking before any logo transfer takes place.
                Call fnAddWorking(WORK_RUN, "[설정] 출입 설정 변경", 0)

                ' When the logo was picked or removed, sbDocUpdate reports the outcome and sets
                ' DialogResult. Otherwise it is done here, and setting DialogResult closes the
                ' modal dialog.
                If blnNewAttachTF = True Then
                    Call sbDocUpdate()
                Else
                    Call ShowMsg("설정 정보가 변경되었습니다.", MsgBoxStyle.Information)
                    Me.DialogResult = DialogResult.OK
                End If
            Else
                Call ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Transfers the user's attend logo to or from the FTP server. It is reached from btnOk_Click
    ''' only after the database save succeeded and blnNewAttachTF is set.
    ''' </summary>
    Private Sub sbDocUpdate()

        Try
            Me.Cursor = Cursors.WaitCursor
            ProgressBar.Visible = True
            ProgressBar.Invalidate()

            ' Connection details come from VARS_FTP; Using disposes the client on every path,
            ' including errors.
            Using client = New FtpClient(VARS_FTP.FtpHostname, VARS_FTP.FtpPort, VARS_FTP.FtpUsername, VARS_FTP.FtpPassword)

                ' FluentFTP calls this during the upload; the percentage is clamped into 0–100
                ' before it is assigned, so the ProgressBar never gets an out-of-range value.
                Dim progress_action As Action(Of FtpProgress) = Sub(p As FtpProgress)
                                                                    If p.Progress = 100 Then
                                                                        ProgressBar.Value = 100
                                                                        ProgressBar.Invalidate()
                                                                    Else
                                                                        ProgressBar.Value = Math.Min(100, Math.Max(0, CInt(p.Progress)))
                                                                        ProgressBar.Invalidate()
                                                                    End If
                                                                End Sub

                client.Connect()

                If txtAppLogo.Text.Length > 0 Then
                    ' Uploads from the full local path kept in Tag to a folder chosen by the user
                    ' key's last digit, e.g. key 1234 gives logo/4/attend_1234.png under
                    ' FtpWorkDir. Overwrite replaces an older logo, and True creates any missing
                    ' remote folders.
                    Dim uploadStatus As FtpStatus = client.UploadFile(txtAppLogo.Tag,
                                                      VARS_FTP.FtpWorkDir + "logo/" + CStr(VARS_LOGIN_USER_KEY Mod 10) + "/attend_" + CStr(VARS_LOGIN_USER_KEY) + ".png",
                                                      FtpRemoteExists.Overwrite,
                                                      True,
                                                      FtpVerify.None,
                                                      progress_action)

                    ' Only Success closes the dialog; Failed shows a retry message and leaves the
                    ' form open, so OK can be pressed again.
                    If uploadStatus = FtpStatus.Success Then
                        Call fnAddWorking(WORK_RUN, "[설정] 출입 설정 변경", 0)

                        Call ShowMsg("설정 정보가 변경되었습니다.", MsgBoxStyle.Information)
                        Me.DialogResult = DialogResult.OK
                    ElseIf uploadStatus = FtpStatus.Failed Then
                        Call ShowMsg("파일 업로드에 실패하였습니다. 잠시 후 다시 시도해 보시기 바랍니다.", MsgBoxStyle.Exclamation)
                    End If
                Else

                    Try
                        ' Uses the same remote path as the upload. Any error from the delete, such
                        ' as the file not being there, is ignored so that removing a logo still
                        ' closes the dialog.
                        client.DeleteFile(VARS_FTP.FtpWorkDir + "logo/" + CStr(VARS_LOGIN_USER_KEY Mod 10) + "/attend_" + CStr(VARS_LOGIN_USER_KEY) + ".png")
                    Catch ex As Exception

                    End Try

                    Me.DialogResult = DialogResult.OK
                    ' Setting DialogResult closes only a modal form, so a modeless one is closed
                    ' explicitly.
                    If Me.Modal = False Then Me.Close()
                End If

            End Using

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            ' Hidden in Finally so the bar goes away whether the transfer succeeded, failed or
            ' threw.
            ProgressBar.Visible = False
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' The button toggles: with no logo it picks a file, and with a logo it clears it. Both paths
    ''' set blnNewAttachTF, so btnOk_Click goes through sbDocUpdate to upload or delete.
    ''' </summary>
    Private Sub btnAppLogo_Click(sender As Object, e As System.EventArgs) Handles btnAppLogo.Click
        Try
            If txtAppLogo.Text.Length = 0 Then
                If OpenFileDialog3.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
                Dim attachedFileInfo As IO.FileInfo = New System.IO.FileInfo(OpenFileDialog3.FileName)
                ' The limit is 800 × 1024 = 819,200 bytes; a larger file is refused and nothing on
                ' the form changes.
                If attachedFileInfo.Length > 800 * 1024 Then
                    Call ShowMsg("첨부파일은 최대 800KB까지 등록할 수 있습니다.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                blnNewAttachTF = True
                ' The box shows only the file name, while Tag keeps the full path that sbDocUpdate
                ' uploads from.
                txtAppLogo.Text = OpenFileDialog3.SafeFileName
                txtAppLogo.Tag = OpenFileDialog3.FileName
                btnAppLogo.Text = "이미지삭제"
            Else
                blnNewAttachTF = True
                ' Empty text makes sbDocUpdate take its delete branch when OK is pressed.
                txtAppLogo.Text = ""
                txtAppLogo.Tag = ""
                btnAppLogo.Text = "불러오기"
            End If

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnVitaminAppAttendView_Click(sender As Object, e As System.EventArgs) Handles btnVitaminAppAttendView.Click

        ' Opens the fixed store page for the attend app through fnShowWebPage.
        Call fnShowWebPage("https://play.google.com/store/apps/details?id=com.example.attend")

    End Sub

End Class
