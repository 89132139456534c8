' Runs the kiosk screen for one member, whose key is held in intMemberKey. It fills a seven-icon
' attendance row for the current week from a stored procedure and loads the member's photo from
' disk. It also lets the member add a reservation and shows or plays short messages. Shared
' counter intMessage drives an auto-reset: sbShowMessage and the click handlers set it, and each
' Timer1 tick counts it down. When it reaches zero, the message and member panels are hidden and
' any partly typed mobile number or password is cleared. Timer1 is stopped while the modal
' reservation dialog is open, so the countdown cannot reset the screen behind it.
Imports System.IO
Imports System.Data.SqlClient

Imports RiverControl

Partial Public Class frmKiosk
    Inherits frm00ShowDialog

    '회원이 입력한 번호
    Public Delegate Sub MemberAttendEventHandler(ByVal MemberKey As Integer)

    ''' <summary>
    ''' Attendance columns Att1..Att7 are relative to today: Att1 is today, Att2 is yesterday, and
    ''' so on back to Sunday. Nothing is done unless pnlTodayAttend is visible.
    ''' </summary>
    Private Sub update_info_attend()
        Try
            ' The Finally block restores the cursor even when the query or a column conversion
            ' throws.
            Cursor = Cursors.WaitCursor

            If pnlTodayAttend.Visible Then
                Dim dtATTEND As DataTable = New DataTable()
                dtATTEND = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_ATTEND_SELECT_WEEK",
                                        New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY),
                                        New SqlClient.SqlParameter("@MemberKey", intMemberKey))

                Dim intDaySum As Integer = 0
                ' Each icon is reset to -1 (no image) so that days after today, or every day when
                ' no rows come back, show nothing. 0 means absent and 1 means present.
                imgAttSun.ImageIndex = -1
                imgAttMon.ImageIndex = -1
                imgAttTue.ImageIndex = -1
                imgAttWed.ImageIndex = -1
                imgAttThu.ImageIndex = -1
                imgAttFri.ImageIndex = -1
                imgAttSat.ImageIndex = -1

                If dtATTEND.Rows.Count > 0 Then
                    ' Every row writes the same icons, so with several rows the last one decides
                    ' what is shown.
                    For Each dr As DataRow In dtATTEND.Rows

                        ' On a Wednesday, Att1..Att4 fill Wed, Tue, Mon and Sun, and Thu, Fri and
                        ' Sat keep -1. A CInt failure on a missing or null column is caught below.
                        Select Case Now.DayOfWeek

                            Case DayOfWeek.Sunday
                                imgAttSun.ImageIndex = IIf(CInt(dr("Att1")) > 0, 1, 0)

                            Case DayOfWeek.Monday
                                imgAttMon.ImageIndex = IIf(CInt(dr("Att1")) > 0, 1, 0)
                                imgAttSun.ImageIndex = IIf(CInt(dr("Att2")) > 0, 1, 0)

                            Case DayOfWeek.Tuesday
                                imgAttTue.ImageIndex = IIf(CInt(dr("Att1")) > 0, 1, 0)
                                imgAttMon.ImageIndex = IIf(CInt(dr("Att2")) > 0, 1, 0)
                                imgAttSun.ImageIndex = IIf(CInt(dr("Att3")) > 0, 1, 0)

                            Case DayOfWeek.Wednesday
                                imgAttWed.ImageIndex = IIf(CInt(dr("Att1")) > 0, 1, 0)
                                imgAttTue.ImageIndex = IIf(CInt(dr("Att2")) > 0, 1, 0)
                                imgAttMon.ImageIndex = IIf(CInt(dr("Att3")) > 0, 1, 0)
                                imgAttSun.ImageIndex = IIf(CInt(dr("Att4")) > 0, 1, 0)

                            Case DayOfWeek.Thursday
                                imgAttThu.ImageIndex = IIf(CInt(dr("Att1")) > 0, 1, 0)
                                imgAttWed.ImageIndex = IIf(CInt(dr("Att2")) > 0, 1, 0)
                                imgAttTue.ImageIndex = IIf(CInt(dr("Att3")) > 0, 1, 0)
                                imgAttMon.ImageIndex = IIf(CInt(dr("Att4")) > 0, 1, 0)
                                imgAttSun.ImageIndex = IIf(CInt(dr("Att5")) > 0, 1, 0)

                            Case DayOfWeek.Friday
                                imgAttFri.ImageIndex = IIf(CInt(dr("Att1")) > 0, 1, 0)
                                imgAttThu.ImageIndex = IIf(CInt(dr("Att2")) > 0, 1, 0)
                                imgAttWed.ImageIndex = IIf(CInt(dr("Att3")) > 0, 1, 0)
                                imgAttTue.ImageIndex = IIf(CInt(dr("Att4")) > 0, 1, 0)
                                imgAttMon.ImageIndex = IIf(CInt(dr("Att5")) > 0, 1, 0)
                                imgAttSun.ImageIndex = IIf(CInt(dr("Att6")) > 0, 1, 0)

                            Case DayOfWeek.Saturday
                                imgAttSat.ImageIndex = IIf(CInt(dr("Att1")) > 0, 1, 0)
                                imgAttFri.ImageIndex = IIf(CInt(dr("Att2")) > 0, 1, 0)
                                imgAttThu.ImageIndex = IIf(CInt(dr("Att3")) > 0, 1, 0)
                                imgAttWed.ImageIndex = IIf(CInt(dr("Att4")) > 0, 1, 0)
                                imgAttTue.ImageIndex = IIf(CInt(dr("Att5")) > 0, 1, 0)
                                imgAttMon.ImageIndex = IIf(CInt(dr("Att6")) > 0, 1, 0)
                                imgAttSun.ImageIndex = IIf(CInt(dr("Att7")) > 0, 1, 0)

                        End Select

                    Next
                End If

                '출석 아이콘 카운트
                If imgAttSat.ImageIndex = 1 Then intDaySum += 1
                ' Only index 1 counts as attended; -1 (future day) and 0 (absent) add nothing.
                If imgAttFri.ImageIndex = 1 Then intDaySum += 1
                If imgAttThu.ImageIndex = 1 Then intDaySum += 1
                If imgAttWed.ImageIndex = 1 Then intDaySum += 1
                If imgAttTue.ImageIndex = 1 Then intDaySum += 1
                If imgAttMon.ImageIndex = 1 Then intDaySum += 1
                If imgAttSun.ImageIndex = 1 Then intDaySum += 1

                ' On a Wednesday with Att1..Att4 = 1, 0, 2, 0, the attended days are Wed and Mon,
                ' so the label shows "2일".
                imgAttSum.Text = intDaySum & "일"

            End If
        Catch ex As Exception
            ' Failures are reported with the form caption as context instead of closing the kiosk.
            fnErrorReport(Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The photo is loaded from the program folder as Photo\m_&lt;key&gt;.jpg and resized to 352 by
    ''' fnResizeImage. A missing file or a load failure just clears the picture and reports nothing.
    ''' </summary>
    Private Sub update_info_photo()
        Try
            Try
                ' For member key 17 the file is ...\Photo\m_17.jpg. GetFullPath turns the joined
                ' path into an absolute one.
                Dim sPath As String = Path.GetFullPath(VARS.VARS_PATH & "\Photo\m_" & intMemberKey & ".jpg")

                If File.Exists(sPath) Then
                    picMemberPhoto.Image = RcUserLib.fnResizeImage(sPath, 352)
                Else
                    picMemberPhoto.Image = Nothing
                End If

            Catch ex As Exception
                picMemberPhoto.Image = Nothing
            End Try
        Catch ex As Exception
            fnErrorReport(Text, ex)
        End Try
    End Sub


    '------------------------------------------------------
    '오늘 출석회원 다시예약 구현
    '--------------------------------------------
    Private Sub btnReserveAdd_Click(sender As Object, e As EventArgs) Handles btnReserveAdd.Click
        ' A key of 0 means no member is on screen, so there is nothing to reserve for.
        If intMemberKey = 0 Then Exit Sub

        Try
            ' The timer is stopped so a tick cannot hide the panels or clear input while the modal
            ' dialog is open. intMessage = 5 gives a fresh countdown once the timer restarts.
            Timer1.Stop()
            intMessage = 5

            Using frmReservation = New frmKioskReserveAdd(intMemberKey)
                ' The dialog inherits TopMost, otherwise it could open behind the kiosk window.
                If Me.TopMost Then
                    frmReservation.TopMost = True
                End If

                If frmReservation.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Disabling the button keeps it from being pressed again for the member on
                    ' screen.
                    btnReserveAdd.Enabled = False
                    sbShowMessage("예약이 등록되었습니다.")
                End If
            End Using

            Timer1.Start()

        Catch ex As Exception
            fnErrorReport(Text, ex)
        End Try
    End Sub


    Private Sub mnuWinNormal_Click(sender As Object, e As EventArgs) Handles mnuWinNormal.Click
        WindowState = FormWindowState.Normal
    End Sub

    Private Sub mnuWinMax_Click(sender As Object, e As EventArgs) Handles mnuWinMax.Click
        WindowState = FormWindowState.Maximized
    End Sub

    Private Sub mnuKioskConfig_Click(sender As Object, e As EventArgs) Handles mnuKioskConfig.Click
        Try
            Dim frmConfig = New frmConfigAttend("C")
            If Me.TopMost Then
                frmConfig.TopMost = True
            End If

            ' Only on OK are update_init and then update_config run again, in that order, to apply
            ' the changed settings.
            If frmConfig.ShowDialog = Windows.Forms.DialogResult.OK Then
                Call update_init()
                Call update_config()
            End If

        Catch ex As Exception
            fnErrorReport(Text, ex)
        End Try
    End Sub

    Private Sub mnuWinClose_Click(sender As Object, e As EventArgs) Handles mnuWinClose.Click
        Me.Close()
    End Sub

    Private Sub txtMessage_Click(sender As Object, e As EventArgs) Handles txtMessage.Click
        ' Tapping the message dismisses it early and zeroes the countdown.
        Call sbHideMessage()
    End Sub

    Private Sub sbPlayMessage(ByVal strFile As String)
        Try
            ' Nothing is played when the file is missing or the player is not created.
            If File.Exists(strFile) AndAlso Not player Is Nothing Then
                ' A clip that is still playing is stopped so the new file replaces it. Volume is
                ' forced to 100 each time.
                If player.playState = WMPLib.WMPPlayState.wmppsPlaying Then player.controls.stop()
                player.URL = strFile
                player.settings.volume = 100
                player.controls.play()
            End If
        Catch ex As Exception
            fnErrorReport(Text, ex)
        End Try
    End Sub

    Private Sub sbShowMessage(ByVal strMessage As String)
        ' The panel stays for five timer ticks before Timer1_Tick hides it.
        intMessage = 5
        txtMessage.Text = strMessage
        pnlMessage.Visible = True
    End Sub

    Private Sub sbHideMessage()
        ' Zeroing the counter makes the next tick run the reset branch at once.
        intMessage = 0
        pnlMessage.Visible = False
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The counter never goes below 0. While it stays at 0, every tick repeats the hide step,
        ' which is harmless because it only sets visibility.
        If intMessage > 0 Then intMessage = intMessage - 1

        If intMessage = 0 Then
            If pnlMessage.Visible Then
                pnlMessage.Visible = False
            End If

            If pnlMemberInfo.Visible Then
                pnlMemberInfo.Visible = False
            End If

            '텐키패드 숨기기에서만 유효
            If blnKeypadHiddenTF Then
                pnlInputMember.Visible = False
            Else
                pnlInputMember.Visible = True
            End If

            ' Input is reset only when something has been typed, so idle ticks do not call
            ' initMemberInput again and again.
            If strMemberInputMobile.Length > 0 Or strMemberInputPwd.Length > 0 Then Call initMemberInput()
        End If
    End Sub

    '화면 클릭하면 입력창 켜지기
    Private Sub pnlKiosk_Click(sender As Object, e As EventArgs) Handles pnlKiosk.Click
        If blnKeypadHiddenTF Then
            ' Ten ticks give a longer window than a message's five before the input panel is
            ' hidden again.
            intMessage = 10
            pnlMemberInfo.Visible = False
            pnlInputMember.Visible = True
            Call initMemberInput()
        End If
    End Sub


    ''' <summary>
    ''' One handler serves all twelve keypad buttons: delete, the ten digits and confirm.
    ''' </summary>
    Private Sub btnNum1_GotFocus(sender As Object, e As EventArgs) Handles _
        btnDel.GotFocus,
        btnNum0.GotFocus,
        btnNum1.GotFocus,
        btnNum2.GotFocus,
        btnNum3.GotFocus,
        btnNum4.GotFocus,
        btnNum5.GotFocus,
        btnNum6.GotFocus,
        btnNum7.GotFocus,
        btnNum8.GotFocus,
        btnNum9.GotFocus,
        btnConfirm.GotFocus
        '이벤트 발생시 폼에 초점을 맞춤 - 자판 클릭시 Enabled = True - False 로 바뀌어서 초점이 사라지므로.
        Me.Focus()
    End Sub

End Class
