Imports System.Data.SqlClient
Imports Xunit

''' <summary>
''' Member registration, edit and Excel import through the member forms' own code, and the member
''' list / member detail screens loading through their joined handlers, against the data server
''' stand-in and its seeded gym account 100 (stubs/DataServer/seed.sql).
''' </summary>
<Collection("DataServer")>
Public Class GalnoZoFormsTests
    Implements IDisposable

    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread, and its Tick still fires while a dialog's own
    ''' modal loop is running, so it can close dialogs that would otherwise block the test forever;
    ''' xUnit builds a new instance for each test, so each test gets its own timer.
    ''' </summary>
    Private ReadOnly tmrAnswer As New Timer With {.Interval = 100}

    ' Logs in as the seeded owner through frmLogin; while the test runs, every modal dialog (an
    ' error report, a notice) is answered OK so nothing waits for a click.
    Public Sub New()
        AddHandler tmrAnswer.Tick, Sub()
                                       ' The open forms are copied to an array first, because
                                       ' closing a dialog can change Application.OpenForms while
                                       ' the loop is still going over it.
                                       For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                           ' Only modal forms are answered: setting DialogResult
                                           ' on a form shown with ShowDialog ends its modal loop,
                                           ' while modeless windows such as frmLogin or a test's
                                           ' host form stay open.
                                           If f.Modal Then f.DialogResult = DialogResult.OK
                                       Next
                                   End Sub
        ' The timer starts before the login, so any dialog frmLogin raises is already answered.
        tmrAnswer.Start()
        ' Under Mono each refused proxy CONNECT (the server-status check tries https first) keeps a
        ' connection slot, and with the default limit of 2 the next data-service call waits forever.
        Net.ServicePointManager.DefaultConnectionLimit = 100
        Using frm As New GalnoZo.frmLogin
            frm.Show()
            frm.txtUserId.Text = "fitowner"
            frm.txtUserPwd.Text = "fit1234"
            ' The protected Control.OnClick is called through reflection, so btnLogin's Click
            ' handlers run as they would from a real click.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(frm.btnLogin, {EventArgs.Empty})
            ' The login counts as passed only when the form closes itself with OK.
            Assert.Equal(DialogResult.OK, frm.DialogResult)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposing the timer stops the answering once the test ends; xUnit calls this after each
        ' test.
        tmrAnswer.Dispose()
    End Sub

    Private Shared Function fnUnique(strPrefix As String) As String
        ' Adds the first six hex digits of a new GUID in "N" form (32 digits, no hyphens), e.g.
        ' "등록" gives "등록3f9a1c", so members from different tests and runs under account 100 do not
        ' match each other by name.
        Return strPrefix & Guid.NewGuid.ToString("N").Substring(0, 6)
    End Function

    Private Shared Function fnDetail(intMemberKey As Integer) As DataRow
        Dim dt As DataTable = GalnoZo.DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_SELECT_DETAIL",
                                                                 New SqlParameter("@UserKey", 100),
                                                                 New SqlParameter("@MemberKey", intMemberKey))
        ' Exactly one row is required, so a wrong or repeated key fails here rather than at a
        ' column lookup.
        Assert.Equal(1, dt.Rows.Count)
        Return dt.Rows(0)
    End Function

    ''' <summary>Registers a member through frmMemberAddFit's save, as its OK button does.</summary>
    Private Shared Function fnRegister(strName As String, strMobile As String, Optional strCompany As String = "") As Integer
        Using frm As New GalnoZo.frmMemberAddFit(strMobile)
            frm.txtMemberName.Text = strName
            frm.txtMobile.Text = strMobile
            frm.txtCompanyTitle.Text = strCompany
            frm.dtpBirthday.Checked = True
            ' The birthday is ticked and set to 7 March 1990, which the tests read back as
            ' BirthYear 1990, BirthDay 7 and, after an edit, an unchanged year.
            frm.dtpBirthday.Value = New Date(1990, 3, 7)
            Dim intKey As Integer = frm.fnSaveMember()
            ' The returned key is put in the message, so a failed insert shows the procedure's
            ' code.
            Assert.True(intKey > 0, "CS_MEMBER_INSERT returned " & intKey)
            ' The form's own key must match the one fnSaveMember returned.
            Assert.Equal(intKey, frm.fnGetMemberKey)
            Return intKey
        End Using
    End Function

    ''' <summary>
    ''' RunWorkerCompleted reaches the UI thread through the message loop, so DoEvents is pumped
    ''' every 20 ms while the worker is busy, for at most 20 seconds; Do…Loop While pumps at least
    ''' once even if the worker has not started.
    ''' </summary>
    Private Shared Sub sbWait(worker As ComponentModel.BackgroundWorker)
        Dim t As Date = Now.AddSeconds(20)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop While worker.IsBusy AndAlso Now < t
        ' One more pump handles a completion that was posted just as IsBusy turned false.
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub RegisterMemberStoresItsFields()
        Dim strName As String = fnUnique("등록")
        Dim intKey As Integer = fnRegister(strName, "010-5555-0101", "튼튼상사")
        Dim r As DataRow = fnDetail(intKey)
        Assert.Equal(strName, r("MemberName").ToString)
        ' The mobile typed as "010-5555-0101" is stored as digits only, "01055550101".
        Assert.Equal("01055550101", r("Mobile").ToString)
        Assert.Equal("튼튼상사", r("CompanyTitle").ToString)
        Assert.Equal(1990, CInt(r("BirthYear")))
        Assert.Equal(7, CInt(r("BirthDay")))
    End Sub

    <Fact>
    Public Sub EditMemberLoadsAndSavesThroughTheModifyForm()
        Dim intKey As Integer = fnRegister(fnUnique("수정"), "01055550202")
        Using frm As New GalnoZo.frmMemberModify(intKey)
            frm.Show()
            ' The stored digits "01055550202" are shown again with hyphens, as "010-5555-0202".
            Assert.Equal("010-5555-0202", frm.txtMobile.Text)
            Assert.True(frm.dtpBirthday.Checked)
            frm.txtNickName.Text = "새별명"
            frm.txtMobile.Text = "010-5555-0203"
            Assert.True(frm.fnSaveMember() > 0)
            Assert.Equal(intKey, frm.fnGetMemberKey)
        End Using
        Dim r As DataRow = fnDetail(intKey)
        Assert.Equal("새별명", r("NickName").ToString)
        Assert.Equal("01055550203", r("Mobile").ToString)
        Assert.Equal(1990, CInt(r("BirthYear")))
    End Sub

    <Fact>
    Public Sub ImportRegistersEveryNamedRowOfTheSheet()
        Dim dtSheet As New DataTable("Sheet1")
        For Each c In {"이름", "휴대폰", "성별", "생일"}
            dtSheet.Columns.Add(c)
        Next
        Dim strName1 As String = fnUnique("엑셀"), strName2 As String = fnUnique("엑셀")
        dtSheet.Rows.Add(strName1, "01055550301", "여", "1985-12-01")
        ' This row has no name; it is still listed (3 items) but is not imported (2 rows), so
        ' unnamed rows are skipped at import, not at display.
        dtSheet.Rows.Add("", "01055550302", "남", "")
        dtSheet.Rows.Add(strName2, "01055550303", "남", "")

        Using frm As New GalnoZo.frmMemberAddByExcel("")
            frm.sbShowTable(dtSheet)
            Assert.Equal(3, frm.lvExcel.Items.Count)
            Assert.Equal(2, frm.fnImportRows())
        End Using

        Dim dt As DataTable = GalnoZo.DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_SELECT_DUPLICATE",
                                                                 New SqlParameter("@UserKey", 100),
                                                                 New SqlParameter("@MemberName", strName1),
                                                                 New SqlParameter("@MemberMobile", "01055550301"))
        Assert.Equal(1, dt.Rows.Count)
        ' The sheet's "여" is stored as Gender 0.
        Assert.Equal(0, CInt(dt.Rows(0)("Gender")))
        ' The birthday "1985-12-01" is split into its parts, giving BirthMonth 12.
        Assert.Equal(12, CInt(fnDetail(CInt(dt.Rows(0)("MemberKey")))("BirthMonth")))
    End Sub

    ' A tab chosen while the first tab's list still loads gets its own list once that load ends.
    <Fact>
    Public Sub MemberListTabChosenDuringALoadIsLoaded()
        Using host As New Form, uc As New GalnoZo.ucMemberList
            host.Controls.Add(uc)
            host.Show()
            ' Showing the host starts the first tab's load, so the next line changes the tab while
            ' that load is still running.
            Assert.True(uc.BackgroundWorker1.IsBusy)
            uc.TabControl1.SelectedTab = uc.TabPage1
            sbWait(uc.BackgroundWorker1)
            Assert.NotEmpty(uc.lvMember.Items)
        End Using
    End Sub

    <Fact>
    Public Sub MemberListKeywordSearchAndMemberReservationsLoadThroughTheirHandlers()
        Dim strName As String = fnUnique("직장")
        Dim intKey As Integer = fnRegister(strName, "01055550401", "검색상사")

        Using host As New Form, uc As New GalnoZo.ucMemberList
            host.Controls.Add(uc)
            host.Show()
            sbWait(uc.BackgroundWorker1)
            uc.TabControl1.SelectedTab = uc.TabPage5
            sbWait(uc.BackgroundWorker1)
            ' The state is set with SelectedIndex, so the keyword search, not the default state
            ' filter, decides which members appear.
            uc.cboMemberStatus2.SelectedIndex = 0   ' all: the tab opens on 회원, the new member is 미등록
            uc.txtSearchKeyword.Text = strName
            uc.btnKeywordSearch.PerformClick()
            sbWait(uc.BackgroundWorker1)
            ' The unique name makes the newly registered member the only match; column 5 holds the
            ' company title.
            Assert.Equal(1, uc.lvMemberCompany.Items.Count)
            Assert.Equal(strName, uc.lvMemberCompany.Items(0).SubItems(1).Text)
            Assert.Equal("검색상사", uc.lvMemberCompany.Items(0).SubItems(5).Text)
        End Using

        Dim intRoomKey As Integer = CInt(GalnoZo.DBCONN.fnGetExecProcScalar(0, "CS_USER_RESERVEROOM_INSERT",
                                             New SqlParameter("@UserKey", 100), New SqlParameter("@ReserveRoomKey", 0),
                                             New SqlParameter("@ReserveRoomName", fnUnique("룸"))))
        ' The slot runs from 10:00 today until 11:00 a month later, on every weekday, with room
        ' for 5 members, so both bookings below can use it.
        Dim intTimeKey As Integer = CInt(GalnoZo.DBCONN.fnGetExecProcScalar(0, "CS_USER_RESERVETIME_INSERT",
                                             New SqlParameter("@UserKey", 100), New SqlParameter("@ReserveTimeKey", 0),
                                             New SqlParameter("@StartDate", Now.Date.AddHours(10)), New SqlParameter("@EndDate", Now.Date.AddMonths(1).AddHours(11)),
                                             New SqlParameter("@UnlimitTF", False), New SqlParameter("@ReserveRoomKey", intRoomKey),
                                             New SqlParameter("@CoachUserName", ""), New SqlParameter("@MemberLimit", 5),
                                             New SqlParameter("@SunTF", True), New SqlParameter("@MonTF", True), New SqlParameter("@TueTF", True),
                                             New SqlParameter("@WedTF", True), New SqlParameter("@ThuTF", True), New SqlParameter("@FriTF", True),
                                             New SqlParameter("@SatTF", True), New SqlParameter("@UseTF", True)))
        ' One booking tomorrow and one two years back: the date filter (chkMemberReserveDate) keeps
        ' only the first.
        For Each dteReserve As Date In {Now.Date.AddDays(1).AddHours(10), Now.Date.AddYears(-2).AddHours(10)}
            ' Each booking must return a positive key, or the counts checked later would mean
            ' nothing.
            Assert.True(CInt(GalnoZo.DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_RESERVE_INSERT",
                                                 New SqlParameter("@UserKey", 100), New SqlParameter("@ReserveKey", 0),
                                                 New SqlParameter("@MemberKey", intKey), New SqlParameter("@ReserveStatus", "예약"),
                                                 New SqlParameter("@ReserveTimeKey", intTimeKey), New SqlParameter("@ReserveDate", dteReserve),
                                                 New SqlParameter("@EtcMemo", ""))) > 0)
        Next

        Using host As New Form, uc As New GalnoZo.ucMemberInfoDetail
            host.Controls.Add(uc)
            host.Show()
            uc.TabControl1.SelectedTab = uc.tabMemberReserve
            ' The tab and the date filter are set before the member key, and any load they start
            ' is waited out, so the load started by fnSetMemberKey is the one that gets counted.
            uc.chkMemberReserveDate.Checked = False
            sbWait(uc.BackgroundWorker1)
            uc.fnSetMemberKey(intKey)
            sbWait(uc.BackgroundWorker1)
            ' With the date filter off, both bookings are listed, including the one from two years
            ' back.
            Assert.Equal(2, uc.lvMemberInfoReserve.Items.Count)
            uc.chkMemberReserveDate.Checked = True
            ' Ticking the filter starts a new load, which is waited out before the list is counted
            ' again.
            sbWait(uc.BackgroundWorker1)
            Assert.Equal(1, uc.lvMemberInfoReserve.Items.Count)
        End Using
    End Sub
End Class
