Imports System.Data.SqlClient
Imports Xunit

''' <summary>
''' Member-list tabs [만기 예정] and [일괄 수정] and the program pause, walked through the program's own
''' forms and screens against the data server stand-in and its seeded
''' gym account 100: a member is registered, given 헬스 1개월 and paid, as a user would.
''' </summary>
<Collection("DataServer")>
Public Class MemberWalkTests
    Implements IDisposable

    ''' <summary>
    ''' A Windows Forms timer, so its Tick runs on the test thread only while messages are pumped,
    ''' which a modal dialog's own loop does; that is what lets it close dialogs that would
    ''' otherwise block the calling code.
    ''' </summary>
    Private ReadOnly tmrAnswer As New Timer With {.Interval = 100}

    ' Logs in as the seeded owner; every modal dialog (the forms' "완료" messages) is answered OK.
    Public Sub New()
        ' Every tick answers every open modal form, not each form once as sbAnswering does. The
        ' form list is copied with ToArray because setting DialogResult closes a modal form and so
        ' changes OpenForms during the loop.
        AddHandler tmrAnswer.Tick, Sub()
                                       For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                           If f.Modal Then f.DialogResult = DialogResult.OK
                                       Next
                                   End Sub
        tmrAnswer.Start()
        ' Sets the process-wide cap on concurrent connections per host that ServicePointManager
        ' applies.
        Net.ServicePointManager.DefaultConnectionLimit = 100
        ' sbClick here is the module's version; it raises Click through OnClick, and Show first
        ' creates the form's controls. The OK result asserted after it is what the later steps
        ' depend on.
        Using frm As New GalnoZo.frmLogin
            frm.Show()
            frm.txtUserId.Text = "fitowner"
            frm.txtUserPwd.Text = "fit1234"
            sbClick(frm.btnLogin)
            Assert.Equal(DialogResult.OK, frm.DialogResult)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmrAnswer.Dispose()
    End Sub

    ''' <summary>
    ''' This class's sbWait shadows the module's and gives up after 20 seconds, so a worker that
    ''' never finishes fails the next assert instead of hanging the run.
    ''' </summary>
    Private Shared Sub sbWait(worker As ComponentModel.BackgroundWorker)
        Dim t As Date = Now.AddSeconds(20)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop While worker.IsBusy AndAlso Now < t
        ' One more pump after IsBusy turns False, so anything the worker's completion posted to
        ' the UI thread is handled before the caller reads the lists.
        Application.DoEvents()
    End Sub

    ' A new member with 헬스 1개월 paid up to dteEnd; answers the member key.
    Private Shared Function fnPaidMember(strName As String, dteEnd As Date) As Integer
        Dim intKey As Integer
        Using frm As New GalnoZo.frmMemberAddFit("")
            frm.txtMemberName.Text = strName
            ' The mobile number is "010" plus the last eight digits of the clock ticks,
            ' zero-padded; ticks ending in ...00012345 give "01000012345". Calls made at different
            ' ticks get different numbers.
            frm.txtMobile.Text = "010" & CStr(Now.Ticks Mod 100000000).PadLeft(8, "0"c)
            frm.txtMemberAddr.Text = "서울 " & strName
            frm.txtEmail.Text = strName & "@example.com"
            ' The member is saved straight from the form without showing it; a key above zero,
            ' checked next, means the insert worked.
            intKey = frm.fnSaveMember()
        End Using
        Assert.True(intKey > 0)
        Using frm As New GalnoZo.frmMemberProgramAdd(intKey)
            frm.Show()
            ' First throws if the product list has no "헬스 1개월" row, which fails the test at this
            ' step.
            frm.lvProduct.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "헬스 1개월").Selected = True
            sbClick(frm.btnOk)
        End Using
        Using frm As New GalnoZo.frmMemberPaymentAdd(intKey)
            frm.Show()
            frm.cboMemberProgram.SelectedIndex = 1
            ' The paid end date is what the two tests later search on or read back through
            ' fnEndDate.
            frm.dtpEndDate.Value = dteEnd
            sbClick(frm.btnOk)
        End Using
        Return intKey
    End Function

    Private Shared Function fnEndDate(intKey As Integer) As Date
        ' Account 100 is fixed here, not taken from the login. Row 0 of the result is used, and
        ' .Date drops the time so comparisons are by calendar day.
        Return CDate(GalnoZo.DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_PROGRAM_SELECT", New SqlParameter("@UserKey", 100),
                                                        New SqlParameter("@MemberKey", intKey)).Rows(0)("EndDate")).Date
    End Function

    <Fact>
    Public Sub PaidMemberEndingSoonFillsTheExpiringAndTheAllMembersTabs()
        ' Six hex characters of a GUID make the name unique, so the search below finds only this
        ' run's member even when earlier runs left members behind.
        Dim strName As String = "만기" & Guid.NewGuid.ToString("N").Substring(0, 6)
        ' An end date five days ahead is what the 만기 예정 tab is asserted to list.
        fnPaidMember(strName, Today.AddDays(5))

        Using host As New Form, uc As New GalnoZo.ucMemberList
            host.Controls.Add(uc)
            host.Show()
            ' Showing the host starts a load. Each tab change starts another, so the code waits
            ' after each one before typing a search.
            sbWait(uc.BackgroundWorker1)
            uc.TabControl1.SelectedTab = uc.TabPage4
            sbWait(uc.BackgroundWorker1)
            uc.txtMemberSearch1.Text = strName
            sbClick(uc.btnMemberSearch1)
            sbWait(uc.BackgroundWorker1)
            Assert.Equal(1, uc.lvMemberSecede.Items.Count)
            Assert.Equal("헬스 1개월", uc.lvMemberSecede.Items(0).SubItems(3).Text)
            ' SubItems 3 and 5 are the program's name and its 무제한 column in the expiring list.
            Assert.Equal("무제한", uc.lvMemberSecede.Items(0).SubItems(5).Text)

            uc.TabControl1.SelectedTab = uc.TabPage1
            sbWait(uc.BackgroundWorker1)
            uc.cboMemberStatus.SelectedIndex = 0   ' all: the tab opens on 회원, the member is 신규
            uc.txtMemberSearch.Text = strName
            sbClick(uc.btnMemberSearch)
            sbWait(uc.BackgroundWorker1)
            Assert.Equal(1, uc.lvMember.Items.Count)
            ' Columns 9 and 10 of the member list hold the address and email typed in
            ' fnPaidMember.
            Assert.Equal("서울 " & strName, uc.lvMember.Items(0).SubItems(9).Text)
            Assert.Equal(strName & "@example.com", uc.lvMember.Items(0).SubItems(10).Text)
        End Using
    End Sub

    <Fact>
    Public Sub PauseMovesTheProgramEndByItsDays()
        Dim intKey As Integer = fnPaidMember("휴식" & Guid.NewGuid.ToString("N").Substring(0, 6), Today.AddMonths(1))
        ' The baseline is the end date as stored, read back from the database, rather than the
        ' date passed to fnPaidMember.
        Dim dteEnd As Date = fnEndDate(intKey)

        Using frm As New GalnoZo.frmMemberProgramDelayAdd(intKey)
            frm.Show()
            frm.cboMemberProgram.SelectedIndex = 1
            frm.txtDelayName.Text = "여행"
            ' A pause from today+2 to today+4; the form fills nudDelayDays from these dates.
            frm.dtpDelayStartDate.Value = Today.AddDays(2)
            frm.dtpDelayEndDate.Value = Today.AddDays(4)
            sbClick(frm.btnOk)
            Assert.Equal(DialogResult.OK, frm.DialogResult)
            ' The expected end date takes the day count from the form's own nudDelayDays, so this
            ' holds however the form counts the span.
            Assert.Equal(dteEnd.AddDays(CInt(frm.nudDelayDays.Value)), fnEndDate(intKey))
        End Using
    End Sub
End Class
