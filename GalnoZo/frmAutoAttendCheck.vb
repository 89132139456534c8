' Runs a kiosk-style attendance window that identifies members by an RF card number, read from up
' to two serial ports or typed at the keyboard, and records each check-in or check-out through
' stored procedures. On load it opens the configured ports, resolves the voice-clip paths from the
' user's settings, and fills today's attendance list. A serial read is cleaned and then marshaled
' to the UI thread, where fnReceiveSerialDataReal looks up the member, shows their details and
' photo, plays a clip, optionally sends a push notification, and refreshes the list. The
' class-level player, voice paths and key buffer carry state between these calls.
Imports System.Data.SqlClient
Imports System.IO
Imports RiverControl

Public Class frmAutoAttendCheck
    Public Event RfCardRead(CardNumber As String)
    Public Event MemberAttend(MemberKey As Integer)

    ''' <summary>
    ''' One player instance is reused for every clip, so sbPlayMessage can stop a clip still playing
    ''' before starting the next.
    ''' </summary>
    Private player As New WMPLib.WindowsMediaPlayer
    ''' <summary>
    ''' These hold either an empty string, which means no sound, or a file path that update_config
    ''' builds from the user's setting.
    ''' </summary>
    Private strVoiceIn As String = ""
    Private strVoiceOut As String = ""
    Private strVoiceNoResult As String = ""
    Private strVoiceOver As String = ""
    ''' <summary>
    ''' Collects typed characters until Enter, so a keyboard-style reader or manual typing takes the
    ''' same lookup path as a serial reader.
    ''' </summary>
    Private strKeyInput As String = ""

    Public Sub New()
        InitializeComponent()
        ' Both window options come from user settings, overriding the designer's TopMost. They are
        ' set before the window exists, since changing ShowInTaskbar afterwards recreates it.
        Me.TopMost = My.Settings.CONFIG_ATTEND_TOPMOST
        Me.ShowInTaskbar = My.Settings.CONFIG_ATTEND_TASKBAR_VIEW
    End Sub

    ''' <summary>
    ''' The order matters: update_config must fill the voice paths before any card read can play
    ''' them, and update_attend then shows today's list.
    ''' </summary>
    Private Sub frmAutoAttendCheck_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        sbInitSerialPort()
        update_config()
        update_attend()
    End Sub

    Public Sub sbInitSerialPort()
        ' Each port has its own Try block, so a failure on the first port does not stop the second
        ' from opening.
        Try
            ' A port is opened only when the setting is non-empty and the name is among the
            ' system's current serial ports; otherwise it stays closed without any message.
            If My.Settings.CONFIG_ATTEND_SERIALPORT_1.Length > 0 AndAlso My.Computer.Ports.SerialPortNames.Contains(My.Settings.CONFIG_ATTEND_SERIALPORT_1) Then
                SerialPort1.PortName = My.Settings.CONFIG_ATTEND_SERIALPORT_1.ToString
                If SerialPort1.IsOpen = False Then
                    SerialPort1.Open()
                    ' Dropping stale bytes left in the buffer keeps an old partial read from being
                    ' taken as the first card.
                    SerialPort1.DiscardInBuffer()
                End If
            End If
        Catch ex As Exception
            ' When the exception text contains that word, the port is treated as held by another
            ' program and the user gets a notice instead of an error report.
            If InStr(ex.Message, "거부") Then
                ShowMsg("현재 " & My.Settings.CONFIG_ATTEND_SERIALPORT_1 & " 포트는 다른 프로그램에서 사용중입니다. 해당 프로그램을 먼저 종료하여 주세요.", MsgBoxStyle.Exclamation)
            Else
                fnErrorReport(Me.Text, ex)
            End If
        End Try

        Try
            If My.Settings.CONFIG_ATTEND_SERIALPORT_2.Length > 0 AndAlso My.Computer.Ports.SerialPortNames.Contains(My.Settings.CONFIG_ATTEND_SERIALPORT_2.ToString) Then
                SerialPort2.PortName = My.Settings.CONFIG_ATTEND_SERIALPORT_2.ToString
                If SerialPort2.IsOpen = False Then
                    SerialPort2.Open()
                    SerialPort2.DiscardInBuffer()
                End If
            End If
        Catch ex As Exception
            If InStr(ex.Message, "거부") Then
                ShowMsg("현재 " & My.Settings.CONFIG_ATTEND_SERIALPORT_2 & " 포트는 다른 프로그램에서 사용중입니다. 해당 프로그램을 먼저 종료하여 주세요.", MsgBoxStyle.Exclamation)
            Else
                fnErrorReport(Me.Text, ex)
            End If
        End Try
    End Sub

    Private Sub update_config()
        Try
            Cursor = Cursors.WaitCursor

            ' If the procedure returns several rows, the loop below leaves the last row's values
            ' in the fields.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_ATTEND_SELECT", _
                           New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))

            If dt.Rows.Count > 0 Then
                For Each r As DataRow In dt.Rows
                    strVoiceIn = r("VoiceIn").ToString
                    strVoiceOut = r("VoiceOut").ToString
                    strVoiceNoResult = r("VoiceNoResult").ToString
                    strVoiceOver = r("VoiceOver").ToString

                    ' A numeric setting selects a bundled clip and is zero-padded to two digits:
                    ' "5" becomes StartupPath\mp3\in05.mp3 and "12" becomes in12.mp3. A
                    ' non-numeric value is kept as written and used directly as the file path.
                    If strVoiceIn.Length > 0 And IsNumeric(strVoiceIn) Then
                        strVoiceIn = Application.StartupPath & "\mp3\in" & strVoiceIn.PadLeft(2, "0") & ".mp3"
                    End If

                    If strVoiceOut.Length > 0 And IsNumeric(strVoiceOut) Then
                        strVoiceOut = Application.StartupPath & "\mp3\out" & strVoiceOut.PadLeft(2, "0") & ".mp3"
                    End If

                    If strVoiceNoResult.Length > 0 And IsNumeric(strVoiceNoResult) Then
                        strVoiceNoResult = Application.StartupPath & "\mp3\noresult" & strVoiceNoResult.PadLeft(2, "0") & ".mp3"
                    End If

                    If strVoiceOver.Length > 0 And IsNumeric(strVoiceOver) Then
                        strVoiceOver = Application.StartupPath & "\mp3\over" & strVoiceOver.PadLeft(2, "0") & ".mp3"
                    End If


                Next
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both ports. SerialPort raises DataReceived on a worker thread, so
    ''' UI-dependent work is handed to fnReceiveSerialData.
    ''' </summary>
    Private Sub serialportComm_DataReceived(sender As Object, e As IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived, SerialPort2.DataReceived
        Dim strCardInfo As String = ""
        Try
            If e.EventType = IO.Ports.SerialData.Chars Then
                Dim objComms As IO.Ports.SerialPort
                objComms = CType(sender, IO.Ports.SerialPort)
                If objComms.IsOpen Then
                    Try
                        ' ReadLine waits for the port's newline. If it throws, the exception is
                        ' swallowed and the string stays empty, so nothing below runs for that
                        ' read.
                        strCardInfo = objComms.ReadLine
                        ' Discarding the rest of the buffer drops repeated transmissions of the
                        ' same card that arrive with the first one.
                        objComms.DiscardInBuffer()
                    Catch ex As Exception

                    End Try
                    If strCardInfo.Length > 0 Then
                        ' Removes STX, ETX, CR and LF, the framing characters around the card
                        ' number, so only the number is sent to the lookup.
                        strCardInfo = strCardInfo.Replace(Chr(2), "").Replace(Chr(3), "").Replace(Chr(13), "").Replace(Chr(10), "")
                        txtCardNumber.Text = strCardInfo
                    End If
                End If


                If strCardInfo.Length > 0 Then
                    ' This event is raised before the Invoke below, so its subscribers run on the
                    ' serial port's thread rather than the UI thread.
                    RaiseEvent RfCardRead(strCardInfo)
                    fnReceiveSerialData(strCardInfo)
                End If
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    Private Sub fnReceiveSerialData(strMessage As String)
        Try
            ' Invoke blocks until the lookup has finished on the UI thread, which keeps a second
            ' read from overlapping a lookup still in progress.
            Me.Invoke(New fnReceiveSerialDataRealTemp(AddressOf fnReceiveSerialDataReal), _
                      strMessage)
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Public Delegate Sub fnReceiveSerialDataRealTemp(strMessage As String)
    ''' <summary>
    ''' There are two modes. With a card number and member key 0, it records attendance and
    ''' announces it. With a member key above 0, it is a manual lookup: it only fills the display
    ''' and skips the event, voice, push and list refresh.
    ''' </summary>
    Public Sub fnReceiveSerialDataReal(strMessage As String, Optional intMemberKey As Integer = 0)
        ' With no card number and no member key, for example Enter pressed on an empty buffer,
        ' nothing is looked up.
        If strMessage.Length = 0 And intMemberKey = 0 Then Exit Sub
        Try
            Cursor = Cursors.WaitCursor

            Dim blnManualInput As Boolean = False
            If intMemberKey > 0 Then
                blnManualInput = True
            End If

            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_ATTEND_INSERT_CARD", _
                                   New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                                   New SqlParameter("@CardNumber", strMessage), _
                                   New SqlParameter("@MemberInfoKey", intMemberKey))


            Dim strMemberNo As String = ""
            Dim strMemberName As String = ""
            Dim strNickName As String = ""
            Dim strMemberMobile As String = ""
            Dim strMemberStatus As String = ""
            Dim strBodyCheckDay As String = ""
            Dim strProgramName As String = ""
            Dim strLockerName As String = ""
            Dim strWearName As String = ""
            Dim strEndDate As String = ""

            Dim bolPhotoTF As Boolean = False
            Dim dtPhotoRegDate As Date = Now()
            Dim intAttendType As Integer = 0

            If dt.Rows.Count > 0 Then
                For Each r As DataRow In dt.Rows
                    ' intMemberKey is overwritten by each row, so the check after the loop sees
                    ' the last row's key. Detail fields are taken only from rows whose key is
                    ' above 0.
                    intMemberKey = r("MemberKey")
                    If intMemberKey > 0 Then
                        strMemberNo = r("MemberNo").ToString
                        strMemberName = r("MemberName").ToString
                        strNickName = r("Nickname").ToString
                        strMemberMobile = r("MemberMobile").ToString
                        strMemberStatus = r("MemberStatus").ToString
                        strBodyCheckDay = If(r("BodyCheckDay") Is DBNull.Value, "", fnFormatDate(r("BodyCheckDay")))
                        strProgramName = r("ProgramName").ToString
                        strLockerName = r("LockerName").ToString
                        strWearName = r("WearName").ToString
                        strEndDate = r("EndDate").ToString

                        bolPhotoTF = r("PhotoTF")
                        dtPhotoRegDate = r("PhotoRegDate")

                        intAttendType = r("AttendType")
                    End If
                Next

                If intMemberKey > 0 Then
                    Dim strMessageMain As String = ""
                    Dim strMessagePush As String = ""
                    Dim colorMessageMain As Color = Color.Black

                    ' A manual lookup leaves strMessageMain empty, so the card-number box is
                    ' cleared instead of showing an entry message.
                    If blnManualInput = False Then
                        RaiseEvent MemberAttend(intMemberKey)

                        ' Out and In each log a working entry, play their clip and build a push
                        ' text. Alert only shows the member's status and plays the "over" clip,
                        ' with no log and no push.
                        If intAttendType = AttendType.Out Then
                            fnAddWorking(WORK_INSERT, "출입 등록(퇴장/카드)", intMemberKey)
                            strMessageMain = strMemberName & "님께서 퇴장하였습니다."
                            sbPlayMessage(strVoiceOut)
                            ' The push text falls back to the mobile number when the name is
                            ' empty.
                            strMessagePush = IIf(strMemberName.Length > 0, strMemberName, strMemberMobile) & "님이 " _
                                             & Microsoft.VisualBasic.Now.ToString("HH시 mm분") & "에 " _
                                             & VARS_ATTEND_OUT_NAME & "하였습니다."
                        ElseIf intAttendType = AttendType.In Then
                            fnAddWorking(WORK_INSERT, "출입 등록(입장/카드)", intMemberKey)
                            strMessageMain = strMemberName & "님께서 입장하였습니다."
                            sbPlayMessage(strVoiceIn)
                            strMessagePush = IIf(strMemberName.Length > 0, strMemberName, strMemberMobile) & "님이 " _
                                             & Microsoft.VisualBasic.Now.ToString("HH시 mm분") & "에 " _
                                             & VARS_ATTEND_IN_NAME & "하였습니다."
                        ElseIf intAttendType = AttendType.Alert Then
                            strMessageMain = strMemberName & "님은 " & strMemberStatus & "회원입니다."
                            sbPlayMessage(strVoiceOver)
                            strMessagePush = ""
                        End If
                    End If

                    ' Push failures are ignored so that a notification error cannot stop the
                    ' member's details from being shown.
                    Try
                        If strMessagePush.Length > 0 Then
                            Dim fcmMain As New RiverControl.rcFcm(VARS_FCM_APIKEY, VARS_FCM_SENDERID)
                            ' PUSH_NEWATTEND_TF selects the recipients: 1 sends to the admin
                            ' device, 2 to the user device, and 3 to both. The user device is
                            ' skipped when its ID equals the admin's, so the same device is not
                            ' notified twice.
                            If VARS_LOGIN_USER_REGID_ADMIN.Length > 0 And (PUSH_NEWATTEND_TF = 1 Or PUSH_NEWATTEND_TF = 3) Then
                                fcmMain.SendNotify(VARS_LOGIN_USER_REGID_ADMIN, "출석 체크", strMessagePush, Nothing)
                            End If
                            If VARS_LOGIN_USER_REGID.Length > 0 And VARS_LOGIN_USER_REGID_ADMIN <> VARS_LOGIN_USER_REGID And (PUSH_NEWATTEND_TF = 2 Or PUSH_NEWATTEND_TF = 3) Then fcmMain.SendNotify(VARS_LOGIN_USER_REGID, "출석 체크", strMessagePush, Nothing)
                        End If
                    Catch ex As Exception

                    End Try

                    ' Known statuses are shown letter-spaced with a colour: green for regular
                    ' members, blue for new, orange-red for expired or unregistered, and silver
                    ' for non-members. Any other status is shown as returned, on silver.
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


                    txtCardNumber.Text = strMessageMain
                    txtMemberName.Text = strMemberName
                    txtNickname.Text = strNickName
                    txtMemberMobile.Text = fnFormatPhoneNumber(strMemberMobile)
                    txtProgramName.Text = strProgramName
                    txtLockerName.Text = strLockerName
                    txtWearName.Text = strWearName
                    txtBodyCheckDay.Text = strBodyCheckDay

                    UcMemberPhoto1.fnSetMemberPhoto(intMemberKey, bolPhotoTF, dtPhotoRegDate)

                    If blnManualInput = False Then
                        update_attend()
                    End If

                Else
                    ' The procedure returned rows but no member key, so the details are cleared
                    ' and the "no result" clip is played.
                    txtCardNumber.Text = "등록된 회원이 없습니다."
                    sbPlayMessage(strVoiceNoResult)

                    txtMemberStatus.Text = ""
                    txtMemberStatus.BackColor = Color.White
                    txtMemberName.Text = ""
                    txtNickname.Text = ""
                    txtMemberMobile.Text = ""
                    txtProgramName.Text = ""
                    txtLockerName.Text = ""
                    txtWearName.Text = ""
                    txtBodyCheckDay.Text = ""
                End If
            Else
                ' An empty result clears only the card-number box and leaves the previous member's
                ' details on screen.
                txtCardNumber.Text = ""
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub frmAutoAttendCheck_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        Try
            ' Enter submits the buffer as a card number with key 0 and then empties it. Esc
            ' discards the buffer. Every other character is appended and echoed in the box.
            If e.KeyChar = Chr(13) Then
                fnReceiveSerialDataReal(strKeyInput, 0)
                strKeyInput = ""
            ElseIf e.KeyChar = Chr(27) Then
                strKeyInput = ""
                txtCardNumber.Text = ""
            Else
                strKeyInput &= e.KeyChar
                txtCardNumber.Text = strKeyInput
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the whole list for today's date and recounts check-ins and check-outs. It runs
    ''' after every card-based attendance.
    ''' </summary>
    Private Sub update_attend()
        Try
            Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_ATTEND_SELECT", _
                           New SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                           New SqlParameter("@AttendYear", Now.Year), _
                           New SqlParameter("@AttendMonth", Now.Month), _
                           New SqlParameter("@AttendDay", Now.Day))

            ' BeginUpdate suspends redrawing while the items are rebuilt. EndUpdate sits in
            ' Finally, so the list redraws even if a row fails partway.
            lvAttendList.BeginUpdate()
            lvAttendList.Items.Clear()

            Dim itemX As ListViewItem

            Dim intInCount As Integer = 0
            Dim intOutCount As Integer = 0

            Dim fltBodyTemp As Single = 0

            If dt.Rows.Count > 0 Then
                For Each r As DataRow In dt.Rows
                    itemX = lvAttendList.Items.Add("", 0)
                    ' Required so that the per-subitem BackColor and ForeColor set below are
                    ' displayed instead of the item's own style.
                    itemX.UseItemStyleForSubItems = False
                    itemX.Tag = New RcCode("", r)

                    itemX.Text = r("MemberNo").ToString
                    itemX.SubItems.Add(r("MemberName").ToString)
                    itemX.SubItems.Add(r("NickName").ToString)
                    itemX.SubItems.Add(fnGetMemberStatus(r("MemberStatus").ToString))

                    ' A group colour of 0 means no colour. Any other value is read as an ARGB
                    ' integer and used as that cell's background.
                    If CInt(r("GroupBackColor")) <> 0 Then
                        itemX.SubItems.Add(r("GroupName").ToString).BackColor = Color.FromArgb(r("GroupBackColor"))
                    Else
                        itemX.SubItems.Add(r("GroupName").ToString)
                    End If

                    itemX.SubItems.Add(CDate(r("AttendDate")).ToString("HH:mm"))

                    ' Only types 0 (entry) and 1 (exit) add a column and count toward the totals.
                    ' A row of any other type gets no column here, so its later cells shift one
                    ' column left.
                    Select Case CInt(r("AttendType"))
                        Case 0
                            itemX.SubItems.Add("입장")
                            itemX.ImageIndex = 8
                            intInCount += 1
                        Case 1
                            itemX.SubItems.Add("퇴장")
                            itemX.ImageIndex = 7
                            intOutCount += 1
                    End Select

                    ' Keeps one decimal place: 36.54 becomes 365.4, CInt makes that 365, and
                    ' dividing by 10 gives 36.5, shown as "36.5℃". Zero means no reading and
                    ' leaves the cell blank. A reading of 37.5 or more is shown in orange-red.
                    fltBodyTemp = CInt(r("BodyTemp") * 10) / 10
                    If fltBodyTemp = 0 Then
                        itemX.SubItems.Add("")
                    ElseIf fltBodyTemp < 37.5 Then
                        itemX.SubItems.Add(fltBodyTemp.ToString("00.0℃")).ForeColor = Color.MediumSeaGreen
                    Else
                        itemX.SubItems.Add(fltBodyTemp.ToString("00.0℃")).ForeColor = Color.OrangeRed
                    End If

                    itemX.SubItems.Add(fnFormatDate(CDate(r("RegDate"))))
                    ' The last column shows the end date when there is one, otherwise the
                    ' remaining count, such as "3회 남음", and is blank when both are empty.
                    If r("EndDate").ToString.Length = 0 And r("RemainCount").ToString.Length() = 0 Then
                        itemX.SubItems.Add("")
                    ElseIf r("EndDate").ToString.Length > 0 Then
                        itemX.SubItems.Add(fnFormatDate(CDate(r("EndDate"))))
                    ElseIf r("RemainCount").ToString.Length > 0 Then
                        itemX.SubItems.Add(fnFormatComma(r("RemainCount")) & "회 남음")
                    End If

                    itemX = Nothing
                Next
            End If

            txtInCount.Text = intInCount & "명"
            txtOutCount.Text = intOutCount & "명"
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            lvAttendList.EndUpdate()

            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub sbPlayMessage(strFile As String)
        Try
            ' The existence check turns an empty or wrong path into silence instead of an error.
            If File.Exists(strFile) Then
                If player IsNot Nothing Then
                    ' A clip still playing is stopped first, so the newest announcement replaces
                    ' it.
                    If player.playState = WMPLib.WMPPlayState.wmppsPlaying Then
                        player.controls.stop()
                    End If
                    player.URL = strFile
                    player.settings.volume = 100
                    player.controls.play()
                End If
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub
End Class
