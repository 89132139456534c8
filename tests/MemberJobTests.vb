Imports System.Data.SqlClient
Imports System.Reflection
Imports Xunit

''' <summary>
''' Member, program, payment and point jobs through the
''' program's own forms against the data server stand-in (stubs/DataServer/procs_members.sql) and its
''' seed: fitowner / fit1234 (account 100, no member limit), limitfit / fit1234 (account 102, paid
''' limit of 1 member, already reached). What a job left behind is read back with the procedures the
''' member screens read (CS_MEMBER_SELECT_DETAIL, CS_MEMBER_SELECT_SUMMARY) through DBCONN.
''' </summary>
<Collection("DataServer")>
Public Class MemberJobTests
    Private ReadOnly messages As New List(Of String)
    Private Shared intSeq As Integer = 0

    ' Runs act while every modal dialog it opens is answered OK (or answer), keeping the texts they showed; a
    ' dialog fill gives steps for runs them instead (once, from the message loop).
    Private Sub sbAnswering(act As Action, Optional fill As Func(Of Form, Action) = Nothing, Optional answer As DialogResult = DialogResult.OK)
        Dim done As New HashSet(Of Form)
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                     If Not f.Modal OrElse done.Contains(f) Then Continue For
                                     Dim steps As Action = If(fill Is Nothing, Nothing, fill(f))
                                     If steps IsNot Nothing Then
                                         done.Add(f)
                                         f.BeginInvoke(steps)
                                     Else
                                         messages.Add(fnTexts(f))
                                         If f.GetType().Name <> "DialogForm" Then
                                             f.DialogResult = answer
                                         ElseIf CInt(f.Tag) < 10 Then
                                             f.Tag = CInt(f.Tag) + 1   ' a file dialog opens its FileName once its list is filled
                                         Else
                                             f.AcceptButton.PerformClick()
                                         End If
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        Try
            act()
        Finally
            tmr.Stop()
            tmr.Dispose()
        End Try
    End Sub

    Private Shared Function fnTexts(c As Control) As String
        Return c.Text & " " & String.Join(" ", c.Controls.Cast(Of Control).Select(Function(x) fnTexts(x)))
    End Function

    Private Sub sbLogin(strId As String)
        ' Under Mono each refused proxy CONNECT (the server-status check tries https first) keeps a
        ' connection slot; with the default limit of 2 the next data-service call would wait forever.
        Net.ServicePointManager.DefaultConnectionLimit = 100
        Using frm As New GalnoZo.frmLogin
            sbAnswering(AddressOf frm.Show)
            frm.txtUserId.Text = strId
            frm.txtUserPwd.Text = "fit1234"
            sbAnswering(Sub() sbClick(frm.btnLogin))
            Assert.Equal(DialogResult.OK, frm.DialogResult)
        End Using
    End Sub

    ' A name and mobile number no earlier run used, so the duplicate check stays out of the way.
    Private Shared Function fnNewName() As String
        intSeq += 1
        Return "시험" & (DateTime.Now.Ticks \ 10000000 Mod 100000000).ToString("00000000") & intSeq
    End Function

    ' 회원 등록 (FUNC_MEMBER.fnMemberAdd's form): answers the new member's key, 0 when refused.
    Private Function fnMemberAdd(strName As String, Optional strMemberNo As String = "") As Integer
        Using frm As New GalnoZo.frmMemberAddFit("")
            sbAnswering(AddressOf frm.Show)
            frm.txtMemberName.Text = strName
            frm.txtMemberNo.Text = strMemberNo
            frm.txtMobile.Text = "010" & strName.Substring(2, 8)
            sbAnswering(Sub() sbClick(frm.btnOk))
            Return frm.fnGetMemberKey
        End Using
    End Function

    Private Shared Function fnRow(strProc As String, intMemberKey As Integer) As DataRow
        Return GalnoZo.DBCONN.fnGetExecProcSelect(0, strProc, New SqlParameter("@UserKey", GalnoZo.VARS.VARS_LOGIN_USER_KEY),
                                                  New SqlParameter("@MemberKey", intMemberKey)).Rows(0)
    End Function

    ' A new member with the seeded program 헬스 1개월 (D1) paid with an unpaid part (E1).
    Private Function fnMemberWithPayment(intUnPay As Integer, Optional blnSms As Boolean = False) As Integer
        Dim intMemberKey As Integer = fnMemberAdd(fnNewName())
        Assert.Equal("미등록", fnRow("CS_MEMBER_SELECT_DETAIL", intMemberKey)("MemberStatus"))

        Using frm As New GalnoZo.frmMemberProgramAdd(intMemberKey)
            sbAnswering(AddressOf frm.Show)
            frm.lvProduct.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "헬스 1개월").Selected = True
            sbAnswering(Sub() sbClick(frm.btnOk))
        End Using
        Using frm As New GalnoZo.frmMemberPaymentAdd(intMemberKey)
            sbAnswering(AddressOf frm.Show)
            frm.cboMemberProgram.SelectedIndex = 1
            frm.txtUnPayPrice.Text = intUnPay.ToString()
            If blnSms Then frm.chkSmsTF.Checked = True
            sbAnswering(Sub() sbClick(frm.btnOk))
        End Using
        Assert.Contains(messages, Function(m) m.Contains("납부가 완료되었습니다."))
        Return intMemberKey
    End Function

    <Fact>
    Public Sub RegisteredMemberIsInTheMemberList()
        sbLogin("fitowner")
        Dim strName As String = fnNewName()
        Assert.True(fnMemberAdd(strName) > 0)
        Assert.Contains(messages, Function(m) m.Contains("회원 등록이 완료되었습니다."))

        Using frm As New GalnoZo.frmMemberSearch
            sbAnswering(AddressOf frm.Show)
            Assert.Contains(frm.lvMemberNew.Items.Cast(Of ListViewItem), Function(i) i.SubItems(1).Text = strName)
        End Using
    End Sub

    <Fact>
    Public Sub ProgramAndPaymentGiveStatusAndUnpaidAmount()
        sbLogin("fitowner")
        Dim intMemberKey As Integer = fnMemberWithPayment(20000)

        Assert.Equal("신규", fnRow("CS_MEMBER_SELECT_DETAIL", intMemberKey)("MemberStatus"))
        Dim summary As DataRow = fnRow("CS_MEMBER_SELECT_SUMMARY", intMemberKey)
        Assert.Equal("헬스 1개월", summary("ProgramName"))
        Assert.Equal("20,000원", summary("Uncollect"))
    End Sub

    ' 납부 등록 of 헬스 3개월 with the member's sportswear rental (10,000 a month): the rental is charged
    ' for each of the program's three months.
    <Fact>
    Public Sub PaymentChargesTheRentalForEveryMonthOfTheProgram()
        sbLogin("fitowner")
        Dim intMemberKey As Integer = fnMemberAdd(fnNewName())
        Using frm As New GalnoZo.frmMemberProgramAdd(intMemberKey)
            sbAnswering(AddressOf frm.Show)
            frm.lvProduct.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "헬스 3개월").Selected = True
            sbAnswering(Sub() sbClick(frm.btnOk))
        End Using
        Dim intWearKey As Integer = CInt(GalnoZo.DBCONN.fnGetExecProcScalar(0, "CS_USER_WEAR_INSERT", New SqlParameter("@UserKey", GalnoZo.VARS.VARS_LOGIN_USER_KEY),
            New SqlParameter("@WearKey", 0), New SqlParameter("@WearName", "운동복 " & intMemberKey), New SqlParameter("@WearPrice", 10000), New SqlParameter("@WearDeposit", 0)))
        GalnoZo.DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_WEAR_INSERT", New SqlParameter("@UserKey", GalnoZo.VARS.VARS_LOGIN_USER_KEY),
            New SqlParameter("@MemberWearKey", 0), New SqlParameter("@MemberKey", intMemberKey), New SqlParameter("@WearKey", intWearKey),
            New SqlParameter("@StartDate", Now), New SqlParameter("@EndDate", Now.AddMonths(3)), New SqlParameter("@WearPrice", 10000), New SqlParameter("@WearDeposit", 0))

        Using frm As New GalnoZo.frmMemberPaymentAdd(intMemberKey)
            sbAnswering(AddressOf frm.Show)
            frm.cboMemberProgram.SelectedIndex = 1
            frm.cboMemberWear.SelectedIndex = 1
            sbAnswering(Sub() sbClick(frm.btnOk))
        End Using
        Assert.Contains(messages, Function(m) m.Contains("납부가 완료되었습니다."))
        Assert.Equal(180000 + 3 * 10000, CInt(fnRow("CS_MEMBER_PAYMENT_SELECT_SUM", intMemberKey)("PayPrice")))
    End Sub

    ' 수납자 left at the owner (the login's own name): the payment keeps it.
    <Fact>
    Public Sub PaymentKeepsTheOwnerAsReceiver()
        sbLogin("fitowner")
        Dim intMemberKey As Integer = fnMemberWithPayment(0)
        Assert.Equal(GalnoZo.VARS.VARS_LOGIN_USER_NAME, fnRow("CS_MEMBER_PAYMENT_SELECT", intMemberKey)("PaymentUserName"))
    End Sub

    ' 납부 알림 메시지 전송 ticked: the account's payment notice is queued to the member and charged.
    <Fact>
    Public Sub PaymentNoticeIsQueuedWhenTicked()
        sbLogin("fitowner")
        Dim strStamp As String = Guid.NewGuid().ToString("N").Substring(0, 6)
        GalnoZo.DBCONN.fnGetExecProcScalar(0, "CS_USER_AUTOSMS_INSERT", New SqlParameter("@UserKey", 100), New SqlParameter("@SmsType", 4),
                                           New SqlParameter("@UseTF", False), New SqlParameter("@SmsMessage", "#MemberName#님 결제 " & strStamp),
                                           New SqlParameter("@Sender", "0212340000"))
        Dim intBefore As Integer = GalnoZo.FUNC_SMS.fnGetSmsMoney()
        Dim intMemberKey As Integer = fnMemberWithPayment(0, True)

        Dim dt As DataTable = GalnoZo.DBCONN.fnGetExecProcSelect(2, "CO_SMS..SP_TRAN_SEL", New SqlParameter("@ProgramCode", "GalnoZo"),
                                New SqlParameter("@UserKey", 100), New SqlParameter("@MemberKey", intMemberKey), New SqlParameter("@SendDate", Now.ToString("yyyyMM")))
        Dim row As DataRow = dt.Select().Single()
        Assert.Equal(row("MemberName").ToString() & "님 결제 " & strStamp, row("Message").ToString())
        Assert.Equal(intBefore - 20, GalnoZo.FUNC_SMS.fnGetSmsMoney())
    End Sub

    ' 회원 정보 → 연기 → 수정 of the pause running today: its program is offered and the edit saved.
    <Fact>
    Public Sub RunningPauseCanBeEdited()
        sbLogin("fitowner")
        Dim intMemberKey As Integer = fnMemberWithPayment(0)
        Using frm As New GalnoZo.frmMemberProgramDelayAdd(intMemberKey)
            sbAnswering(AddressOf frm.Show)
            frm.cboMemberProgram.SelectedIndex = 1
            frm.txtDelayName.Text = "부상"
            sbAnswering(Sub() sbClick(frm.btnOk))
        End Using
        Dim intDelayKey As Integer = CInt(fnRow("CS_MEMBER_PROGRAM_DELAY_SELECT", intMemberKey)("DelayKey"))
        Assert.Equal("휴식", fnRow("CS_MEMBER_SELECT_DETAIL", intMemberKey)("MemberStatus"))

        Using frm As New GalnoZo.frmMemberProgramDelayAdd(intMemberKey, intDelayKey)
            sbAnswering(AddressOf frm.Show)
            frm.txtDelayName.Text = "부상 치료"
            sbAnswering(Sub() sbClick(frm.btnOk))
        End Using
        Assert.Contains(messages, Function(m) m.Contains("휴식 수정이 완료되었습니다."))
        Assert.Equal("부상 치료", fnRow("CS_MEMBER_PROGRAM_DELAY_SELECT", intMemberKey)("DelayName"))
    End Sub

    <Fact>
    Public Sub RefundEndsTheProgram()
        sbLogin("fitowner")
        Dim intMemberKey As Integer = fnMemberWithPayment(0)

        Using frm As New GalnoZo.frmMemberRefund(intMemberKey)
            sbAnswering(AddressOf frm.Show)
            frm.lvMemberProgram.Items(0).Selected = True
            For Each item As ListViewItem In frm.lvMemberPayment.Items
                item.Checked = True
            Next
            frm.txtRefundPrice.SetMoneyValue = 30000
            sbAnswering(Sub() sbClick(frm.btnOk))
        End Using

        Assert.Contains(messages, Function(m) m.Contains("환불이 완료되었습니다."))
        Assert.Equal("만기", fnRow("CS_MEMBER_SELECT_DETAIL", intMemberKey)("MemberStatus"))
        Assert.Equal(70000 - 30000, CInt(fnRow("CS_MEMBER_PAYMENT_SELECT_SUM", intMemberKey)("PayPrice")))
        ' 포인트 차감 (checked): the points the payment earned are taken back.
        Assert.Equal(0, CInt(fnRow("CS_MEMBER_SELECT_DETAIL", intMemberKey)("MemberPoint")))
    End Sub

    <Fact>
    Public Sub PointsAddUpToTheBalance()
        sbLogin("fitowner")
        Dim intMemberKey As Integer = fnMemberAdd(fnNewName())

        Using frm As New GalnoZo.frmMemberPointAdd(intMemberKey, 0)
            sbAnswering(AddressOf frm.Show)
            frm.chkMobileAuthTF.Checked = False
            frm.rsPointDiv.Checked = True
            frm.txtRegPoint.SetMoneyValue = 1500
            frm.txtPointDepositTitle.Text = "이벤트 적립"
            sbAnswering(Sub() sbClick(frm.btnOk))
        End Using

        Assert.Contains(messages, Function(m) m.Contains("포인트가 적립되었습니다."))
        Assert.Equal(1500, CInt(fnRow("CS_MEMBER_SELECT_DETAIL", intMemberKey)("MemberPoint")))
    End Sub

    ' 회원 정보 → 사진 → 파일 선택 (ucMemberInfoDetail): the picture goes through the data folder's Temp
    ' file to the FTP host; the photo host then serves it and the Photo folder keeps it.
    <Fact>
    Public Sub PickedPhotoIsUploadedAndShown()
        sbLogin("fitowner")
        Dim intMemberKey As Integer = fnMemberAdd(fnNewName())
        ' The data folder and the FTP account as Main sets them up.
        GalnoZo.VARS.VARS_PATH = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Zalsanix\GalnoZo"
        IO.Directory.CreateDirectory(GalnoZo.VARS.VARS_PATH & "\Temp")
        IO.File.Delete(GalnoZo.VARS.VARS_PATH & "\Temp\MemberTemp.jpg")   ' no earlier upload to send again
        IO.Directory.CreateDirectory(GalnoZo.VARS.VARS_PATH & "\Photo")
        GalnoZo.VARS_FTP.initFtpInfo()
        Dim strPicture As String = IO.Path.Combine(IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "galnozo-photo")).FullName, "photo.jpg")
        Using bmp As New Bitmap(1200, 900)
            bmp.Save(strPicture, Imaging.ImageFormat.Jpeg)
        End Using

        Using host As New Form, uc As New GalnoZo.ucMemberInfoDetail
            host.Controls.Add(uc)
            host.Show()
            uc.fnSetMemberKey(intMemberKey)
            uc.OpenFileDialog1.FileName = strPicture
            sbAnswering(Sub() sbClick(uc.btnMemberPhotoModify))
        End Using
        Assert.Contains(messages, Function(m) m.Contains("이미지 업로드가 완료되었습니다."))
        Assert.NotNull(GalnoZo.FUNC_MEMBER.fnGetMemberPhoto(intMemberKey, True, Now.AddMinutes(-1)))
        Assert.True(IO.File.Exists(GalnoZo.VARS.VARS_PATH & "\Photo\m_" & intMemberKey & ".jpg"))
        Assert.NotNull(GalnoZo.FUNC_MEMBER.fnGetMemberPhoto(intMemberKey, True, Now.AddMinutes(-1)))
    End Sub

    <Fact>
    Public Sub MemberNumberInUseIsRefused()
        sbLogin("fitowner")
        Dim strNo As String = fnRow("CS_MEMBER_SELECT_DETAIL", fnMemberAdd(fnNewName()))("MemberNo").ToString()

        Assert.Equal(0, fnMemberAdd(fnNewName(), strNo))
        Assert.Contains(messages, Function(m) m.Contains("이미 사용중인 회원 번호입니다."))
    End Sub

    <Fact>
    Public Sub PaidMemberLimitIsKept()
        sbLogin("limitfit")
        Dim intCount As Integer = GalnoZo.FUNC_MEMBER.fnGetMemberCount()

        Assert.Equal(0, fnMemberAdd(fnNewName()))
        Assert.Equal(intCount, GalnoZo.FUNC_MEMBER.fnGetMemberCount())
    End Sub

    ' 인바디 → 회원별 측정 (gym 130, attendtest): two measurements entered by 측정 등록 for the member
    ' found by 1305 show at once in that member's list, what was typed beside 체지방률 under 체지방률,
    ' and the chart has a point for each row.
    <Fact>
    Public Sub BodyMeasurementsShowInTheMembersListAndChart()
        sbLogin("attendtest")
        Using host As New Form With {.Size = New Size(1400, 900)}, uc As New GalnoZo.ucBodyList With {.Dock = DockStyle.Fill}
            Dim sbWait As Action = Sub()
                                       Do While uc.BackgroundWorker1.IsBusy : Application.DoEvents() : Loop
                                   End Sub
            host.Controls.Add(uc)
            host.Show()
            sbWait()
            uc.cboMemberStatus.SelectedIndex = 0
            uc.txtSearchKeyword.Text = "1305"
            sbClick(uc.btnSearchKeyword)
            sbWait()
            uc.lvMember.Items(0).Selected = True
            Dim lv As ListView = uc.lvMemberBody
            Dim intCount As Integer = lv.Items.Count
            Dim strCoaching As String = "인바디 " & Now.Ticks
            For Each strFat As String In {"21.3", "19.6"}
                sbAnswering(Sub() sbClick(uc.btnMemberBodyAdd),
                            Function(f As Form) As Action
                                Dim frm = TryCast(f, GalnoZo.frmMemberBodyAdd)
                                If frm Is Nothing Then Return Nothing
                                Return Sub()
                                           frm.txtBodyCoaching.Text = strCoaching
                                           Dim lbl As Control = frm.pnlMain.Controls.Cast(Of Control).First(Function(c) c.Text = "체지방률")
                                           frm.pnlMain.Controls.OfType(Of RiverControl.RiverTextBox).First(Function(c) Math.Abs(c.Top - lbl.Top) < 4 AndAlso c.Left > lbl.Left AndAlso c.Left < lbl.Right + 16).Text = strFat
                                           sbClick(frm.btnOk)
                                       End Sub
                            End Function)
                sbWait()
            Next
            Assert.Equal(intCount + 2, lv.Items.Count)
            Dim item As ListViewItem = lv.Items(lv.Items.Count - 1)
            Assert.Equal(strCoaching, item.SubItems(1).Text)
            Assert.Equal("19.6", item.SubItems(lv.Columns.Cast(Of ColumnHeader).First(Function(c) c.Text = "체지방률").Index).Text)
            Assert.Equal(lv.Items.Count, uc.chartBody.Series("Series1").Points.Count)
        End Using
    End Sub

    ' 납부 등록 by card through the KSNET terminal (stubs/ksnetcomm) from behind the merchant gate: the
    ' gym's KsCatStatus 'K' and terminal id set by this test's own SQL, undone afterwards; after (given the
    ' payment's log line) runs while still behind the gate. Answers the terminal's last log line (stamp, IC/HK,
    ' kind, result, approval number, amount, original number); the receipts in strReceipt.
    Private strReceipt As String = ""
    Private Function fnCardPayment(intMemberKey As Integer, strProduct As String, Optional intUnPay As Integer = 0,
                                   Optional after As Action(Of String()) = Nothing) As String()
        Dim strLog As String = IO.Path.GetTempFileName()
        Environment.SetEnvironmentVariable("KSNET_LOG", strLog)
        Environment.SetEnvironmentVariable("KSNET_RECEIPT", strLog & ".receipt")
        Dim sbSql = Sub(strSql As String)
                        Dim strSock As String = IO.Path.Combine(If(Environment.GetEnvironmentVariable("DS_RUN"), "/tmp/dataserver"), "mysql.sock")
                        Process.Start(New ProcessStartInfo("mariadb", "--socket=" & strSock & " -uroot galnozo -e """ & strSql & """") With {.UseShellExecute = False}).WaitForExit()
                    End Sub
        sbSql("UPDATE tenant_settings SET KsCatStatus = 'K', KsCatId = 'T000000100' WHERE UserKey = 100")
        GalnoZo.My.MySettings.Default.CONFIG_KSCAT_USE_TF = True
        GalnoZo.My.MySettings.Default.CONFIG_KSCAT_ID = "T000000100"
        Try
            sbLogin("fitowner")
            Using frm As New GalnoZo.frmMemberProgramAdd(intMemberKey)
                sbAnswering(AddressOf frm.Show)
                frm.lvProduct.Items.Cast(Of ListViewItem).First(Function(i) i.Text = strProduct).Selected = True
                sbAnswering(Sub() sbClick(frm.btnOk))
            End Using
            Using frm As New GalnoZo.frmMemberPaymentAdd(intMemberKey)
                sbAnswering(AddressOf frm.Show)
                frm.cboMemberProgram.SelectedIndex = 1
                frm.txtUnPayPrice.Text = intUnPay.ToString()
                sbClick(frm.btnPayMethod2)
                sbAnswering(Sub() sbClick(frm.btnOk))
            End Using
            If after IsNot Nothing Then after(IO.File.ReadAllLines(strLog).Last().Split(ControlChars.Tab))
            strReceipt = If(IO.File.Exists(strLog & ".receipt"), IO.File.ReadAllText(strLog & ".receipt"), "")
            Return IO.File.ReadAllLines(strLog).Last().Split(ControlChars.Tab)
        Finally
            IO.File.Delete(strLog) : IO.File.Delete(strLog & ".receipt")
            sbSql("UPDATE tenant_settings SET KsCatStatus = '', KsCatId = '' WHERE UserKey = 100")
            GalnoZo.My.MySettings.Default.CONFIG_KSCAT_USE_TF = False
            GalnoZo.My.MySettings.Default.CONFIG_KSCAT_ID = ""
            GalnoZo.My.MySettings.Default.Save()  ' the login saved the settings
            GalnoZo.VARS_KSNET.VAR_KSNET_VALID_TF = False
        End Try
    End Function

    <Fact>
    Public Sub CardPaymentIsApprovedStoredAndItsReceiptPrinted()
        sbLogin("fitowner")
        Dim intMemberKey As Integer = fnMemberAdd(fnNewName())
        Dim line As String() = fnCardPayment(intMemberKey, "헬스 1개월")

        Assert.Equal({"IC", "0200", "O0000", "70000"}, {line(1), line(2), line(3), line(5)})
        Assert.Contains(messages, Function(m) m.Contains("납부가 완료되었습니다."))
        Dim payment As DataRow = fnRow("CS_MEMBER_PAYMENT_SELECT", intMemberKey)
        Dim tran As DataRow = GalnoZo.DBCONN.fnGetExecProcSelect(0, "CS_KSCAT_SELECT", New SqlParameter("@UserKey", GalnoZo.VARS.VARS_LOGIN_USER_KEY),
                                                                  New SqlParameter("@KsCatKey", payment("KsCatKey"))).Rows(0)
        Assert.Equal({"카드", "70000", line(4)}, {payment("PayMethod").ToString(), tran("KsAmount").ToString(), tran("ResultAuthNum").ToString()})
        Assert.Contains("승인번호 : " & line(4), strReceipt)
    End Sub

    <Fact>
    Public Sub CardPaymentAboveTheLimitIsRefusedAndNotStored()
        sbLogin("fitowner")
        Dim intMemberKey As Integer = fnMemberAdd(fnNewName())
        Dim strProduct As String = "PT 1년 " & intMemberKey
        Dim intProductKey As Integer = CInt(GalnoZo.DBCONN.fnGetExecProcScalar(0, "CS_USER_PROGRAM_INSERT", New SqlParameter("@UserKey", GalnoZo.VARS.VARS_LOGIN_USER_KEY),
            New SqlParameter("@ProductKey", 0), New SqlParameter("@ProductName", strProduct), New SqlParameter("@ProductPrice", 6000000), New SqlParameter("@LimitMonth", 12)))
        Try
            Dim line As String() = fnCardPayment(intMemberKey, strProduct)
            Assert.Equal({"IC", "X8326", "6000000"}, {line(1), line(3), line(5)})
        Finally
            GalnoZo.DBCONN.fnGetExecProcScalar(0, "CS_USER_PROGRAM_DELETE", New SqlParameter("@UserKey", GalnoZo.VARS.VARS_LOGIN_USER_KEY),
                                               New SqlParameter("@ProductKey", intProductKey))
        End Try
        Assert.Contains(messages, Function(m) m.Contains("신용카드 사용한도 초과"))
        Assert.Equal(0, GalnoZo.DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_PAYMENT_SELECT", New SqlParameter("@UserKey", GalnoZo.VARS.VARS_LOGIN_USER_KEY),
                                                           New SqlParameter("@MemberKey", intMemberKey)).Rows.Count)
    End Sub

    ' 회계 › 단말기 거래 (ucPaymentList) with the row of approval strAuthNum selected for each press of btn;
    ' answers the rows the list shows afterwards.
    Private Function fnKsCatPress(strAuthNum As String, fnButton As Func(Of GalnoZo.ucPaymentList, Control), intTimes As Integer) As ListViewItem()
        Using host As New Form With {.Size = New Size(1300, 800)}, uc As New GalnoZo.ucPaymentList With {.Dock = DockStyle.Fill}
            host.Controls.Add(uc)
            host.Show()
            sbWait(uc.BackgroundWorker1)
            uc.TabControl1.SelectedTab = uc.tabKsNet
            For i As Integer = 1 To intTimes
                sbWait(uc.BackgroundWorker1)
                uc.lvKsCat.Items.Cast(Of ListViewItem).First(Function(r) fnKsCat(r, "ResultAuthNum") = strAuthNum).Selected = True
                sbAnswering(Sub() sbClick(fnButton(uc)))
            Next
            sbClick(uc.btnKsCatRefresh)
            sbWait(uc.BackgroundWorker1)
            Return uc.lvKsCat.Items.Cast(Of ListViewItem).ToArray()
        End Using
    End Function

    Private Shared Function fnKsCat(row As ListViewItem, strColumn As String) As String
        Return RiverControl.RcCode.fnCtype(row.Tag).fnCodeRow(strColumn).ToString()
    End Function

    ' 거래 취소 of a card approval strikes the approval through in 단말기 거래; a second 거래 취소 of it is refused
    ' by the terminal and stores no second cancel.
    <Fact>
    Public Sub CancelledApprovalIsStruckThroughAndNotCancelledAgain()
        sbLogin("fitowner")
        Dim rows As ListViewItem() = Nothing
        Dim line As String() = fnCardPayment(fnMemberAdd(fnNewName()), "헬스 1개월", 0,
                                             Sub(paid) rows = fnKsCatPress(paid(4), Function(uc) uc.btnKsCatCancel, 2))
        Dim approval As ListViewItem = rows.First(Function(r) fnKsCat(r, "ResultAuthNum") = line(6))
        Assert.Equal({"0420", "X7002", "1"}, {line(2), line(3), rows.Count(Function(r) fnKsCat(r, "CancelKsCatKey") = fnKsCat(approval, "KsCatKey")).ToString()})
        Assert.Contains(messages, Function(m) m.Contains("결제실패: 기취소거래"))
        Assert.True(approval.Font.Strikeout)
    End Sub

    ' 영수증 재출력 in 단말기 거래 of a sale with 미납 prints the item at the amount the slip at payment time printed.
    <Fact>
    Public Sub ReprintedReceiptShowsTheItemAsPrintedAtPayment()
        sbLogin("fitowner")
        fnCardPayment(fnMemberAdd(fnNewName()), "헬스 1개월", 20000, Sub(paid) fnKsCatPress(paid(4), Function(uc) uc.btnKsCatPrintReceipt, 1))
        Dim items As String() = strReceipt.Split(ControlChars.Lf).Where(Function(l) l.StartsWith("헬스 1개월")).ToArray()
        Assert.Equal(Enumerable.Repeat("50,000", 4), items.Select(Function(l) l.Split(" "c).Last()))   ' two slips, two copies each
    End Sub

    ' 회원 메모 (ucMemberInfoDetail): the memo box opens the modify panel, whose 저장 lies in front of
    ' the detail fields within the base panel's default height; left changed, it asks and 예 saves.
    <Fact>
    Public Sub MemoIsSavedByItsButtonAndOnLeaving()
        sbLogin("fitowner")
        Dim intMemberKey As Integer = fnMemberAdd(fnNewName())
        Using host As New Form With {.Size = New Size(1100, 700)}, uc As New GalnoZo.ucMemberInfoDetail With {.Dock = DockStyle.Fill}
            host.Controls.Add(uc)
            host.Show()
            uc.fnSetMemberKey(intMemberKey)
            uc.txtMemberMemo.Focus()
            uc.txtMemberMemo.Text = "첫 메모"
            Dim fnAt = Function(c As Control, x As Integer) uc.pnlBase.PointToClient(c.PointToScreen(New Point(x, 12)))
            Assert.Same(uc.pnlMemberMemo, uc.pnlBase.GetChildAtPoint(fnAt(uc.txtMemberMemo, 300)))
            Assert.Same(uc.pnlMemberMemoModify, uc.pnlBase.GetChildAtPoint(fnAt(uc.btnMemoSave, 32)))
            Assert.True(uc.pnlBase.ClientRectangle.Contains(fnAt(uc.btnMemoSave, 32)))
            uc.btnMemoSave.Focus()
            sbClick(uc.btnMemoSave)
            Assert.Equal("첫 메모", fnRow("CS_MEMBER_SELECT_DETAIL", intMemberKey)("EtcMemo"))

            uc.txtMemberMemo.Focus()
            uc.txtMemberMemo.Text = "둘째 메모"
            sbAnswering(Sub() uc.txtNickName.Focus(), answer:=DialogResult.Yes)
            Assert.Contains(messages, Function(m) m.Contains("회원 메모가 변경되었습니다."))
            Assert.False(uc.pnlMemberMemoModify.Visible)
            uc.fnSetMemberKey(0)
            uc.fnSetMemberKey(intMemberKey)
            Assert.Equal("둘째 메모", uc.txtMemberMemo.Text)
        End Using
    End Sub
End Class
