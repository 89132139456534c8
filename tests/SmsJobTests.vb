Imports System.Data.SqlClient
Imports System.Reflection
Imports Xunit

''' <summary>
''' Messaging jobs through the program's own code (FUNC_SMS, the credit-purchase forms,
''' RcSms) against the data server stand-in and its messaging accounts (stubs/DataServer/seed_sms.sql,
''' reset on each load): 140 with 1,000원, sender 0214000000 and members 1401/1402; 141 with 30원 and
''' sender 0214100000. Prices: SMS 20원, LMS 50원, 알림톡 15원.
''' </summary>
<Collection("DataServer")>
Public Class SmsJobTests
    Private Const SENDER As String = "0214000000"

    Private ReadOnly messages As New List(Of String)

    ' The account's key and the combo lists its login loads (sender numbers, staff).
    Private Shared Sub sbLogin(intUserKey As Integer)
        GalnoZo.VARS.VARS_LOGIN_USER_KEY = intUserKey
        GalnoZo.VARS_COMBO.fnInitDataSet()
    End Sub

    ' Runs act while every modal dialog it opens is answered (OK unless told), keeping its title and texts.
    Private Sub sbAnswering(act As Action, Optional answer As DialogResult = DialogResult.OK)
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
            act()
        Finally
            tmr.Stop()
        End Try
    End Sub

    ' This month's text history of the account, as the SMS screen asks for it (ucSms.update_list).
    Private Shared Function fnSmsHistory(strMessage As String) As DataRow()
        Dim dt As DataTable = GalnoZo.DBCONN.fnGetExecProcSelect(2, "CO_SMS..SP_TRAN_SEL",
                                New SqlParameter("@ProgramCode", "GalnoZo"), New SqlParameter("@UserKey", GalnoZo.VARS.VARS_LOGIN_USER_KEY),
                                New SqlParameter("@MemberKey", 0), New SqlParameter("@SendDay", 0), New SqlParameter("@Sender", ""),
                                New SqlParameter("@SendDate", Now.ToString("yyyyMM")), New SqlParameter("@Keyword", ""),
                                New SqlParameter("@SendingViewTF", True))
        Return dt.Select().Where(Function(r) r("Message").ToString() = strMessage).ToArray()
    End Function

    ' The messaging screen in a window as the main window holds it, on the named tab with its list loaded.
    Private Function fnShowSms(host As Form, strTab As String) As GalnoZo.ucSms
        Dim uc As New GalnoZo.ucSms With {.Dock = DockStyle.Fill}
        host.Controls.Add(uc)
        sbAnswering(AddressOf host.Show)
        sbWait(uc.BackgroundWorker1)
        uc.TabControl1.SelectedTab = uc.TabControl1.TabPages(strTab)
        sbWait(uc.BackgroundWorker1)
        Return uc
    End Function

    <Fact>
    Public Sub SmsToTwoMembersShowsInTheHistoryAndChargesTheBalance()
        sbLogin(140)
        Dim intBefore As Integer = GalnoZo.FUNC_SMS.fnGetSmsMoney()
        Dim strMessage As String = "이번 주 휴관 안내 " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Assert.True(GalnoZo.FUNC_SMS.fnSmsSend("01014001401", SENDER, strMessage, 1401, "김문자", Now, "") > 0)
        Assert.True(GalnoZo.FUNC_SMS.fnSmsSend("010-1400-1402", SENDER, strMessage, 1402, "이문자", Now, "") > 0)

        Dim rows As DataRow() = fnSmsHistory(strMessage)
        Assert.Equal({"김문자", "이문자"}, rows.Select(Function(r) r("MemberName").ToString()).OrderBy(Function(s) s).ToArray())
        Assert.All(rows, Sub(r) Assert.Equal("-1", r("Result").ToString()))
        Assert.Equal(intBefore - 2 * 20, GalnoZo.FUNC_SMS.fnGetSmsMoney())
    End Sub

    ' 메시지 → 문자 내역 → 문자 전송 with a row selected: the send dialog opens for that member.
    <Fact>
    Public Sub SmsHistoryRowOpensTheSendDialog()
        sbLogin(140)
        Dim strMessage As String = "내역 " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Assert.True(GalnoZo.FUNC_SMS.fnSmsSend("01014001401", SENDER, strMessage, 1401, "김문자", Now, "") > 0)
        Using host As New Form With {.Size = New Size(1450, 750)}
            Dim uc As GalnoZo.ucSms = fnShowSms(host, "tabSmsList")
            uc.lvSmsSmsList.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(5).Text = strMessage).Selected = True
            messages.Clear()
            sbAnswering(Sub() sbClick(uc.btnSmsSms))
        End Using
        Assert.Single(messages, Function(m) m.StartsWith("문자 메시지 전송"))
    End Sub

    ' 메시지 → 녹취 현황, 회원 정보 매칭 (예) → 찾기: a member's recording shows the member and an unknown number
    ' none; 메시지 on the member's recording opens the send dialog.
    <Fact>
    Public Sub RecordingsListMatchesMembersByNumber()
        sbLogin(140)
        Dim strDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "rec" & Guid.NewGuid().ToString("N"))
        Dim strDay As String = Today.ToString("yyyyMMdd")
        IO.Directory.CreateDirectory(IO.Path.Combine(strDir, strDay))
        IO.File.WriteAllBytes(IO.Path.Combine(strDir, strDay, "0214000000-I-01014001401_" & strDay & "000100.wav"), {0})
        IO.File.WriteAllBytes(IO.Path.Combine(strDir, strDay, "0214000000-O-01055550999_" & strDay & "000200.wav"), {0})
        GalnoZo.VARS_CID.VAR_RECORD_PATH = strDir
        Using host As New Form With {.Size = New Size(1450, 750)}
            Dim uc As GalnoZo.ucSms = fnShowSms(host, "tabRecordList")
            sbAnswering(Sub() uc.chkMemberMatchTF.Checked = True, DialogResult.Yes)
            sbClick(uc.RiverButton1)
            sbWait(uc.BackgroundWorker1)
            Assert.Equal({"1 김문자", " "}, uc.lvRecordOn.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(5).Text & " " & i.SubItems(6).Text))
            uc.lvRecordOn.Items(0).Selected = True
            messages.Clear()
            sbAnswering(Sub() sbClick(uc.btnRecordSms))
        End Using
        Assert.Single(messages, Function(m) m.StartsWith("문자 메시지 전송"))
    End Sub

    ' 메시지 설정 → 카카오톡 템플릿 → 등록 신청: stored and sent to the agency for review.
    <Fact>
    Public Sub TalkTemplateRequestIsRegistered()
        sbLogin(140)
        Using frm As New GalnoZo.frmConfigTalkTemplateAdd("a1b2c3d4e5f60718293a4b5c6d7e8f90")
            sbAnswering(AddressOf frm.Show)
            frm.txtTempName.Text = "휴관 안내 " & Guid.NewGuid().ToString("N").Substring(0, 6)
            frm.txtTempMessage.Text = "#{이름}님 이번 주 휴관입니다."
            sbAnswering(Sub() sbClick(frm.btnOk), DialogResult.Yes)
        End Using
        Assert.Contains(messages, Function(m) m.Contains("템플릿 등록 신청이 완료되었습니다."))
    End Sub

    ' 회원 정보 → 팩스 전송: the queued fax names the file that was uploaded, and keeps it when a later fax's index
    ' ends in the same digit (other gyms' faxes take the nine keys between).
    <Fact>
    Public Sub QueuedFaxNamesTheUploadedFile()
        sbLogin(140)
        GalnoZo.VARS.VARS_LOGIN_NAME_AUTH_TF = True
        GalnoZo.VARS_FTP.initFtpInfo()
        Dim arrFiles As New List(Of String)
        Dim arrDocs As New List(Of String)
        For intFax = 1 To 2
            Dim strFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "fax" & Guid.NewGuid().ToString("N") & ".png")
            Using bmp As New Bitmap(20, 20)
                bmp.SetPixel(1, 1, Color.FromArgb(Environment.TickCount + intFax Or &HFF000000))
                bmp.Save(strFile, Imaging.ImageFormat.Png)
            End Using
            Dim strTitle As String = "팩스 " & Guid.NewGuid().ToString("N").Substring(0, 6)
            Using frm As New GalnoZo.frmFaxSend(1401, "김문자", "0214001401", strTitle, strFile)
                sbAnswering(AddressOf frm.Show)
                sbAnswering(Sub() sbClick(frm.btnOk))
            End Using
            Dim dt As DataTable = GalnoZo.DBCONN.fnGetExecProcSelect(2, "CO_SMS_FAX..USP_Fax_SELECT_FOR_List",
                                    New SqlParameter("@ProgramCode", "GalnoZo"), New SqlParameter("@CompanyKey", 140), New SqlParameter("@UserIdx", 140))
            arrFiles.Add(strFile)
            arrDocs.Add(dt.Select().Single(Function(r) r("FaxTitle").ToString() = strTitle)("TR_DOCNAME").ToString())
            For i = 1 To If(intFax = 1, 9, 0)
                GalnoZo.DBCONN.fnGetExecProcScalar(2, "CO_SMS_FAX..USP_Fax_Send_FOR_FileName", New SqlParameter("@ProgramCode", "GalnoZo"),
                                                   New SqlParameter("@CompanyKey", 141), New SqlParameter("@UserIdx", 141),
                                                   New SqlParameter("@MemberIdx", 0), New SqlParameter("@MemberName", ""))
            Next
        Next
        Using client As New FluentFTP.FtpClient(GalnoZo.VARS_FTP.FtpHostnameFax, GalnoZo.VARS_FTP.FtpPortFax,
                                                GalnoZo.VARS_FTP.FtpUsernameFax, GalnoZo.VARS_FTP.FtpPasswordFax)
            For i = 0 To 1
                Dim bytes As Byte() = Nothing
                Assert.True(client.FileExists(GalnoZo.VARS_FTP.FtpWorkDirFax & arrDocs(i)) AndAlso client.Download(bytes, GalnoZo.VARS_FTP.FtpWorkDirFax & arrDocs(i)))
                Assert.Equal(IO.File.ReadAllBytes(arrFiles(i)), bytes)
            Next
        End Using
        ' 팩스 현황 counts the queued fax as waiting.
        Using host As New Form With {.Size = New Size(1450, 750)}
            Dim uc As GalnoZo.ucSms = fnShowSms(host, "tabFaxList")
            Dim intWait As Integer = uc.lvSmsFaxList.Items.Cast(Of ListViewItem).Count(Function(i) i.SubItems(5).Text = "대기")
            Assert.True(intWait > 0)
            Assert.Equal(String.Format("대기 {0:#,0}건", intWait), uc.statusFax.Controls(3).Text)
        End Using
    End Sub

    ' FUNC_SMS counts bytes in Encoding.Default, Korean Windows' code page 949 (start.sh runs mono with it):
    ' this identity-check text is 64 bytes there (SMS, 20원) and 87 in UTF-8 (LMS, 50원).
    <Fact>
    Public Sub ShortKoreanTextIsChargedAsSms()
        sbLogin(140)
        Dim intBefore As Integer = GalnoZo.FUNC_SMS.fnGetSmsMoney()
        Assert.True(GalnoZo.FUNC_SMS.fnSmsSend("01014001401", SENDER, "[문자 시험 피트니스] 본인확인 인증번호 [482913]를 입력해 주세요.", 1401, "김문자", Now, "") > 0)
        Assert.Equal(intBefore - 20, GalnoZo.FUNC_SMS.fnGetSmsMoney())
    End Sub

    ' On the send tab an 80-byte text is a short message priced as SMS (20원), as fnSmsSend sends and charges it.
    <Fact>
    Public Sub EightyByteTextIsShownAndPricedAsSms()
        sbLogin(140)
        Using host As New Form With {.Size = New Size(1450, 750)}
            Dim uc As GalnoZo.ucSms = fnShowSms(host, "tabSmsSend")
            uc.chkAdverTF.Checked = False
            uc.lvSmsMember.Items(0).Checked = True
            uc.txtContents.Text = New String("a"c, 80)
            Assert.Equal("단문 (80/80)", uc.txtSmsDiv.Text)
            Assert.Equal("1명 (비용 20원)", uc.txtMemberCount.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SendWithAnEmptyMessageOrNoSenderNumberIsCaught()
        sbLogin(140)
        Dim intBefore As Integer = GalnoZo.FUNC_SMS.fnGetSmsMoney()
        Assert.Equal(-2, GalnoZo.FUNC_SMS.fnSmsSend("01014001401", SENDER, "", 1401, "김문자", Now, ""))
        Assert.Equal(-6, GalnoZo.FUNC_SMS.fnSmsSend("01014001401", "", "빈 발신번호", 1401, "김문자", Now, ""))
        Assert.Equal(-6, GalnoZo.FUNC_SMS.fnSmsSend("01014001401", "0299990000", "등록 안 된 발신번호", 1401, "김문자", Now, ""))
        Assert.Equal(intBefore, GalnoZo.FUNC_SMS.fnGetSmsMoney())
    End Sub

    <Fact>
    Public Sub SendOverTheBalanceIsRefused()
        sbLogin(141)
        ' 30원 left: an LMS (over 80 bytes, 50원) is refused as 잔액부족 (-1) and charges nothing.
        Dim strLong As String = New String("가"c, 45)
        Assert.Equal(-1, GalnoZo.FUNC_SMS.fnSmsSend("01014001401", "0214100000", strLong, 0, "", Now, ""))
        Assert.Equal(30, GalnoZo.FUNC_SMS.fnGetSmsMoney())
        Assert.True(GalnoZo.FUNC_SMS.fnSmsSend("01014001401", "0214100000", "short", 0, "", Now, "") > 0)
        Assert.Equal(10, GalnoZo.FUNC_SMS.fnGetSmsMoney())
    End Sub

    <Fact>
    Public Sub KakaoMessageGoesToAnApprovedTemplateOnly()
        sbLogin(140)
        Dim intBefore As Integer = GalnoZo.FUNC_SMS.fnGetSmsMoney()
        Assert.True(GalnoZo.FUNC_SMS.fnTalkSend("01014001401", SENDER, "[문자 시험 피트니스] 김문자님 인증번호는 [1234] 입니다.", 1401, "김문자",
                                                Now, "", "", "C009A", False) > 0)
        Assert.Equal(-2, GalnoZo.FUNC_SMS.fnTalkSend("01014001401", SENDER, "없는 템플릿", 1401, "김문자", Now, "", "", "NOPE", False))

        Dim dt As DataTable = GalnoZo.DBCONN.fnGetExecProcSelect(2, "CO_SMS..SP_TALK_SEL",
                                New SqlParameter("@ProgramCode", "GalnoZo"), New SqlParameter("@UserKey", 140), New SqlParameter("@MemberKey", 1401),
                                New SqlParameter("@SendDate", Now.ToString("yyyyMM")), New SqlParameter("@Keyword", ""), New SqlParameter("@SendingViewTF", True))
        Dim row As DataRow = dt.Select().Single(Function(r) r("TempCode").ToString() = "C009A")
        Assert.Equal("1008", row("MsgType").ToString())
        Assert.Equal(intBefore - 15, GalnoZo.FUNC_SMS.fnGetSmsMoney())
    End Sub

    <Fact>
    Public Sub CreditPurchaseAnswersUnpaid()
        sbLogin(140)
        Dim intBefore As Integer = GalnoZo.FUNC_SMS.fnGetSmsMoney()
        Using frmStep3 As New GalnoZo.frmSmsPayStep3("정문자", "01014000000", "", "sms", "메시지", 11000) With {.PayOption = "메시지"}
            GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frmStep3.btnOk, {EventArgs.Empty})
            Assert.Equal(DialogResult.OK, frmStep3.DialogResult)
            Assert.True(frmStep3.fnGetPayKey() > 0)

            ' The result dialog's poll (Timer1_Tick) finds no payment: it stays open.
            Using frmResult As New GalnoZo.frmSmsPayResult(frmStep3.fnGetPayKey(), "정문자", "01014000000", "메시지", 11000, frmStep3.fnGetPayReqUrl())
                GetType(GalnoZo.frmSmsPayResult).GetMethod("Timer1_Tick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frmResult, {Nothing, EventArgs.Empty})
                Assert.NotEqual(DialogResult.OK, frmResult.DialogResult)
            End Using
        End Using
        Assert.Equal(intBefore, GalnoZo.FUNC_SMS.fnGetSmsMoney())
    End Sub

    <Fact>
    Public Sub ThirdPhishingMessageStopsTheAccountsSends()
        sbLogin(142)
        Assert.Equal("보이스피싱", GalnoZo.FUNC_SMS.fnCheckSmsSpamKeyword("검찰청입니다. 안전계좌로 옮기세요."))
        Assert.True(GalnoZo.FUNC_SMS.fnSmsSend("01014001401", "0214200000", "안내", 0, "", Now, "") > 0)
        For i As Integer = 1 To 3
            GalnoZo.FUNC_SMS.fnUpdateFishingMsg("검찰청입니다. 안전계좌로 옮기세요.")
        Next
        Assert.Equal(-5, GalnoZo.FUNC_SMS.fnSmsSend("01014001401", "0214200000", "안내", 0, "", Now, ""))
    End Sub

    <Fact>
    Public Sub SenderNumberAuthTextIsStoredByTheGateway()
        ' frmConfigSenderNumAdd's code text goes out through RcSms, which has no SQL server here.
        Dim strMessage As String = "발신번호 인증번호 " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Assert.True(RiverControl.RcSms.fnSmsSendAdmin("01014000000", SENDER, strMessage, "", "발신번호등록", "", 140, "S"))
        Dim dt As DataTable = GalnoZo.DBCONN.fnGetExecProcSelect(2, "CO_SMS..SP_TRAN_SEL",
                                New SqlParameter("@ProgramCode", "CISSOID"), New SqlParameter("@UserKey", 140),
                                New SqlParameter("@SendDate", Now.ToString("yyyyMM")))
        Assert.Single(dt.Select().Where(Function(r) r("Message").ToString() = strMessage AndAlso r("Phone").ToString() = "01014000000"))
    End Sub

    <Fact>
    Public Sub SenderNumberVoiceCallIsPlacedThroughTheArsGateway()
        Assert.True(RiverControl.RcSms.fnSmsArs("01014000000", "4821"))
        Assert.False(RiverControl.RcSms.fnSmsArs("12", "4821"))
    End Sub
End Class
