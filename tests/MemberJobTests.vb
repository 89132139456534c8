Imports System.Data.SqlClient
Imports System.Reflection
Imports Xunit

''' <summary>
''' Member, program, payment and point jobs (gaps/jobs.md C4, C1, D1, E1, D6, C12) through the
''' program's own forms against the data server stand-in (stubs/DataServer/procs_members.sql) and its
''' seed: fitowner / fit1234 (account 100, no member limit), limitfit / fit1234 (account 102, paid
''' limit of 1 member, already reached). What a job left behind is read back with the procedures the
''' member screens read (CS_MEMBER_SELECT_DETAIL, CS_MEMBER_SELECT_SUMMARY) through DBCONN.
''' </summary>
<Collection("DataServer")>
Public Class MemberJobTests
    Private ReadOnly messages As New List(Of String)
    Private Shared intSeq As Integer = 0

    ' Runs act while every modal dialog it opens is answered OK, keeping the texts they showed.
    Private Sub sbAnswering(act As Action)
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                     If f.Modal Then
                                         messages.Add(fnTexts(f))
                                         If f.GetType().Name <> "DialogForm" Then
                                             f.DialogResult = DialogResult.OK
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

    Private Shared Sub sbClick(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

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
    Private Function fnMemberWithPayment(intUnPay As Integer) As Integer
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
End Class
