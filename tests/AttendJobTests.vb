Imports System.Data.SqlClient
Imports System.Reflection
Imports Xunit

''' <summary>
''' Check-in at the kiosk, lockers and kiosk reservations through the program's own forms and
''' modules, against the data server stand-in and its attendance account 130
''' (stubs/DataServer/seed_attend.sql: out check off, expired members refused; 1303's program ended
''' yesterday; today's one place of slot 1301 is taken by 1305). start.sh reloads that seed, so
''' every run starts with no attendance, lockers or other bookings.
''' </summary>
<Collection("DataServer")>
Public Class AttendJobTests
    Private ReadOnly messages As New List(Of String)

    Public Sub New()
        GalnoZo.VARS.VARS_LOGIN_USER_KEY = 130
        GalnoZo.VARS_COMBO.fnInitDataSetSender()  ' the sender list its login loads
    End Sub

    ' Runs the action while every dialog it opens is answered OK (or Yes), keeping their texts.
    Private Sub sbAnswering(action As Action, Optional answer As DialogResult = DialogResult.OK)
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                     If f.Modal Then
                                         messages.Add(f.Text & " " & String.Join(" ", f.Controls.Cast(Of Control).Select(Function(x) x.Text)))
                                         f.DialogResult = answer
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        Try
            action()
        Finally
            tmr.Stop()
        End Try
    End Sub

    ' Types the digits after 010 on the kiosk's number pad and presses 확인, as a member does.
    Private Sub sbKioskCheckIn(frm As GalnoZo.frmKiosk, strDigits As String)
        sbClick(frm.btnBackToInput)
        For Each ch As Char In strDigits
            sbClick(CType(frm.GetType().GetProperty("btnNum" & ch, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(frm), Control))
        Next
        sbAnswering(Sub() sbClick(frm.btnConfirm))
    End Sub

    Private Shared Function fnTodayRows(intMemberKey As Integer) As DataTable
        Return GalnoZo.DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_ATTEND_SELECT_TODAY",
                                                  New SqlParameter("@UserKey", 130), New SqlParameter("@MemberKey", intMemberKey))
    End Function

    <Fact>
    Public Sub KioskCheckInByPhoneNumberRecordsAnEntry()
        ' The member's cached photo, where Main.vb's data folder keeps it.
        GalnoZo.VARS.VARS_PATH = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Zalsanix\GalnoZo"
        IO.Directory.CreateDirectory(GalnoZo.VARS.VARS_PATH & "\Photo")
        Using bmp As New Bitmap(40, 40), ms As New IO.MemoryStream
            bmp.Save(ms, Imaging.ImageFormat.Jpeg)
            IO.File.WriteAllBytes(GalnoZo.VARS.VARS_PATH & "\Photo\m_1301.jpg", ms.ToArray())
        End Using
        Using frm As New GalnoZo.frmKiosk
            sbAnswering(AddressOf frm.Show)
            sbKioskCheckIn(frm, "77011301")
            Assert.Equal("김출석님께서 " & GalnoZo.VARS_ATTEND.VARS_ATTEND_IN_NAME & "하였습니다.", frm.txtAttendMessage.Text)
            Assert.True(frm.pnlMemberInfo.Visible)
            Assert.NotNull(frm.picMemberPhoto.Image)
        End Using
        Dim dt As DataTable = fnTodayRows(1301)
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(0, CInt(dt.Rows(0)("AttendType")))
    End Sub

    ' 도구 → 카드 출석: a keyboard-wedge card reader types the card (here the member number) and Enter
    ' into the open window, each key coming to its focused control as WM_CHAR.
    <Fact>
    Public Sub TypedCardNumberChecksTheMemberIn()
        Using frm As New GalnoZo.frmAutoAttendCheck
            frm.Show()
            Application.DoEvents()
            Dim target As Control = If(frm.ActiveControl, frm)
            For Each ch As Char In "4" & vbCr
                GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target,
                    {Message.Create(target.Handle, &H102, New IntPtr(AscW(ch)), IntPtr.Zero)})
            Next
            Assert.Equal("최사물님께서 입장하였습니다.", frm.txtCardNumber.Text)
        End Using
        Assert.Equal(1, fnTodayRows(1304).Rows.Count)
    End Sub

    <Fact>
    Public Sub KioskSecondCheckInTheSameDayIsRefusedAsAlreadyIn()
        Using frm As New GalnoZo.frmKiosk
            sbAnswering(AddressOf frm.Show)
            sbKioskCheckIn(frm, "77011302")
            Assert.Equal("이재입님께서 " & GalnoZo.VARS_ATTEND.VARS_ATTEND_IN_NAME & "하였습니다.", frm.txtAttendMessage.Text)
            sbKioskCheckIn(frm, "77011302")
            Assert.Equal("이미 출입 등록을 하였습니다.", frm.txtMessage.Text)
            Assert.False(frm.pnlMemberInfo.Visible)
        End Using
        Assert.Equal(1, fnTodayRows(1302).Rows.Count)
    End Sub

    <Fact>
    Public Sub KioskCheckInOfAnExpiredMemberIsRefused()
        Using frm As New GalnoZo.frmKiosk
            sbAnswering(AddressOf frm.Show)
            sbKioskCheckIn(frm, "77011303")
            Assert.Equal("박만기님은 만기회원입니다.", frm.txtAttendMessage.Text)
        End Using
        Assert.Equal(0, fnTodayRows(1303).Rows.Count)
    End Sub

    ' 도구 → 카드 출석 with a card nobody holds (the reader's handler; the form is not shown: its Load
    ' recreates the window under Mono, and the old one's paints outlive the disposed form).
    <Fact>
    Public Sub UnknownCardIsAnsweredAsNoMember()
        Using frm As New GalnoZo.frmAutoAttendCheck
            sbAnswering(Sub() frm.fnReceiveSerialDataReal("NO-SUCH-CARD"))
            Assert.Equal("등록된 회원이 없습니다.", frm.txtCardNumber.Text)
        End Using
    End Sub

    ' 출입 → 일별 출석: a member who has not come is listed without a time, ticked and checked in.
    <Fact>
    Public Sub DailyListChecksInAnAbsentMember()
        Using host As New Form With {.Size = New Size(1300, 800)}
            Dim uc As New GalnoZo.ucAttendList With {.Dock = DockStyle.Fill}
            host.Controls.Add(uc)
            sbAnswering(AddressOf host.Show)
            sbWait(uc.BackgroundWorker1)
            uc.TabControl1.SelectedTab = uc.tabDailyAttend
            sbWait(uc.BackgroundWorker1)
            uc.cboMemberStatusDay.SelectedIndex = 0
            sbClick(uc.btnAttendDayRefresh)
            sbWait(uc.BackgroundWorker1)
            Dim item As ListViewItem = uc.lvAttendDay.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(1).Text = "윤대기")
            Assert.Equal("", item.SubItems(5).Text)
            item.Checked = True
            sbAnswering(Sub() sbClick(uc.btnAttendCheck))
            sbWait(uc.BackgroundWorker1)
        End Using
        Assert.Contains(messages, Function(m) m.Contains("일괄 출입 체크가 완료되었습니다."))
        Assert.Equal(1, fnTodayRows(1306).Rows.Count)
    End Sub

    <Fact>
    Public Sub LockerIsAssignedHeldAgainstOthersAndReleased()
        Dim intKey As Integer
        Using frm As New GalnoZo.frmMemberLockerModify(1304, 0)
            sbAnswering(AddressOf frm.Show)
            Assert.Equal("A", frm.cboLocker.Text)
            Assert.Equal("1", frm.cboLockerNumber.Text)
            intKey = frm.fnSave(True)
            Assert.True(intKey > 0, "CS_MEMBER_LOCKER_INSERT returned " & intKey)
        End Using
        Using frm As New GalnoZo.frmMemberLockerModify(1305, 0)
            sbAnswering(AddressOf frm.Show)
            Assert.Equal(-1, frm.fnSave(True))

            Assert.True(GalnoZo.FUNC_LOCKER.fnMemberLockerRefund(intKey))
            Dim dt As DataTable = GalnoZo.DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_LOCKER_SELECT",
                                                                     New SqlParameter("@UserKey", 130), New SqlParameter("@MemberKey", 1304))
            Assert.False(CBool(dt.Rows(0)("UseTF")))
            Assert.True(CDate(dt.Rows(0)("EndDate")) <= Now)
            Assert.True(frm.fnSave(True) > 0)
        End Using
    End Sub

    <Fact>
    Public Sub KioskReservationOfAFullSlotIsRefused()
        Using frm As New GalnoZo.frmKioskReserveAdd(1306)
            sbAnswering(AddressOf frm.Show)
            Dim item As ListViewItem = frm.lvReserveToday.Items(0)
            Assert.Equal("1명", item.SubItems(4).Text)
            Assert.Equal("마감", item.SubItems(7).Text)
            item.Selected = True
            sbAnswering(Sub() sbClick(frm.btnOk))
            Assert.Equal("제한 인원이 모두 예약된 시간입니다.", frm.txtMessage.Text)
            Assert.NotEqual(DialogResult.OK, frm.DialogResult)
        End Using
        Dim dt As DataTable = GalnoZo.DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_RESERVE_SELECT",
                                                                 New SqlParameter("@UserKey", 130), New SqlParameter("@MemberKey", 1306))
        Assert.Equal(0, dt.Rows.Count)
    End Sub

    ' 출입 설정: a changed 입장 name and a voice file are saved and shown again; the kiosk settings load.
    <Fact>
    Public Sub AttendSettingsAreSavedAndShownOnReopening()
        Using frm As New GalnoZo.frmConfigAttend
            sbAnswering(AddressOf frm.Show)
            frm.txtAttendInName.Text = "들어옴"
            frm.cboVoiceIn.fnSetKey("") = -1
            frm.txtVoiceIn.Text = "/tmp/in.mp3"
            sbAnswering(Sub() sbClick(frm.btnOk))
            Assert.Equal(DialogResult.OK, frm.DialogResult)
        End Using
        Using frm As New GalnoZo.frmConfigAttend
            sbAnswering(AddressOf frm.Show)
            Assert.Equal("들어옴", frm.txtAttendInName.Text)
            Assert.Equal(-1, frm.cboVoiceIn.fnGetSelectedKey)
            Assert.Equal("/tmp/in.mp3", frm.txtVoiceIn.Text)
            Assert.Equal(2, frm.cboKeypadAlign.fnGetSelectedKey)
            frm.txtAttendInName.Text = "입장"
            frm.cboVoiceIn.fnSetKey("") = 1
            sbAnswering(Sub() sbClick(frm.btnOk))
            Assert.Equal(DialogResult.OK, frm.DialogResult)
        End Using
    End Sub

    ' 출입 설정 → 카드출석 설정: a chosen port and a ticked box are kept on this PC and shown again.
    <Fact>
    Public Sub AttendSettingsOfThisPcAreSavedAndShownOnReopening()
        Using frm As New GalnoZo.frmConfigAttend
            sbAnswering(AddressOf frm.Show)
            frm.cboSerialPort1.SelectedIndex = 3
            frm.chkAttendTopMost.Checked = True
            sbAnswering(Sub() sbClick(frm.btnOk))
        End Using
        Assert.Equal("COM3", GalnoZo.My.MySettings.Default.CONFIG_ATTEND_SERIALPORT_1)
        Using frm As New GalnoZo.frmConfigAttend
            sbAnswering(AddressOf frm.Show)
            Assert.Equal("COM 3", frm.cboSerialPort1.Text)
            Assert.True(frm.chkAttendTopMost.Checked)
            frm.cboSerialPort1.SelectedIndex = 0
            frm.chkAttendTopMost.Checked = False
            sbAnswering(Sub() sbClick(frm.btnOk))
        End Using
        Assert.Equal("", GalnoZo.My.MySettings.Default.CONFIG_ATTEND_SERIALPORT_1)
    End Sub

    ' 예약 설정: a room named by a time slot is kept; once the slot is deleted, the room goes too.
    <Fact>
    Public Sub ReserveRoomInUseIsKeptUntilItsTimeSlotIsDeleted()
        Dim intRoomKey As Integer = CInt(GalnoZo.DBCONN.fnGetExecProcScalar(0, "CS_USER_RESERVEROOM_INSERT",
                                             New SqlParameter("@UserKey", 130), New SqlParameter("@ReserveRoomKey", 0),
                                             New SqlParameter("@ReserveRoomName", "삭제룸" & Now.Ticks)))
        Dim intTimeKey As Integer = CInt(GalnoZo.DBCONN.fnGetExecProcScalar(0, "CS_USER_RESERVETIME_INSERT",
                                             New SqlParameter("@UserKey", 130), New SqlParameter("@ReserveTimeKey", 0),
                                             New SqlParameter("@StartDate", Now.Date.AddHours(6)), New SqlParameter("@EndDate", Now.Date.AddHours(7)),
                                             New SqlParameter("@ReserveRoomKey", intRoomKey), New SqlParameter("@MemberLimit", 1)))
        Dim fnSelect = Function(lv As ListView, strColumn As String, intKey As Integer) As Boolean
                           For Each item As ListViewItem In lv.Items
                               item.Selected = CInt(RiverControl.RcCode.fnCtype(item.Tag).fnCodeRow(strColumn)) = intKey
                               If item.Selected Then Return True
                           Next
                           Return False
                       End Function
        Using frm As New GalnoZo.frmConfigReserve
            sbAnswering(AddressOf frm.Show)
            Assert.True(fnSelect(frm.lvRoom, "ReserveRoomKey", intRoomKey))
            sbAnswering(Sub() sbClick(frm.btnRoomRemove), DialogResult.Yes)
            Assert.True(fnSelect(frm.lvRoom, "ReserveRoomKey", intRoomKey))

            frm.lvConfig.Items(0).Selected = False
            frm.lvConfig.Items(1).Selected = True
            Assert.True(fnSelect(frm.lvTime, "ReserveTimeKey", intTimeKey))
            sbAnswering(Sub() sbClick(frm.btnTimeRemove), DialogResult.Yes)
            Assert.False(fnSelect(frm.lvTime, "ReserveTimeKey", intTimeKey))

            frm.lvConfig.Items(1).Selected = False
            frm.lvConfig.Items(0).Selected = True
            Assert.True(fnSelect(frm.lvRoom, "ReserveRoomKey", intRoomKey))
            sbAnswering(Sub() sbClick(frm.btnRoomRemove), DialogResult.Yes)
            Assert.False(fnSelect(frm.lvRoom, "ReserveRoomKey", intRoomKey))
        End Using
    End Sub
End Class
