Imports System.Data.SqlClient
Imports System.Reflection
Imports Xunit

''' <summary>
''' Account, lookup, work-tool, customer-centre and statistics jobs through the
''' program's own forms against the data server stand-in (stubs/DataServer/procs_account.sql) and its
''' seed: statfit / fit1234 (account 150: members and payments of March-April 2025), pwdfit / fit1234
''' (account 151, its password reset on each load).
''' </summary>
<Collection("DataServer")>
Public Class AccountJobTests
    ''' <summary>
    ''' Texts of every dialog that sbAnswering answered OK, in order. xUnit builds a new instance of
    ''' the class for each test, so a test sees only its own messages, and the asserts search the
    ''' whole list with Contains.
    ''' </summary>
    Private ReadOnly messages As New List(Of String)

    ' Runs act while the modal dialogs it opens are answered: fill gives the steps for a dialog it
    ' knows (run from the message loop, once per dialog); any other dialog (the message box is one
    ' form shown again for each message) is answered OK, its texts kept.
    Private Sub sbAnswering(act As Action, Optional fill As Func(Of Form, Action) = Nothing)
        ' Forms whose fill steps are already queued, so later ticks do not queue them again while
        ' the dialog stays open. Forms answered OK are not added, because the reused message box
        ' must be answered again the next time it shows.
        Dim done As New HashSet(Of Form)
        ' A WinForms timer ticks on the UI thread through the message loop. That loop keeps
        ' running inside ShowDialog, which is why dialogs opened by act can be answered while act
        ' is still blocked in them.
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 ' The list is copied so that forms opened or closed during the
                                 ' pass do not change the collection being walked.
                                 For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                     ' The form under test is shown with Show, not as a dialog, so
                                     ' it is never touched here; only visible modal dialogs are.
                                     If Not f.Modal OrElse Not f.Visible OrElse done.Contains(f) Then Continue For
                                     ' A fill that returns Nothing, or no fill at all, sends the
                                     ' dialog to the OK branch.
                                     Dim steps As Action = If(fill Is Nothing, Nothing, fill(f))
                                     If steps IsNot Nothing Then
                                         done.Add(f)
                                         ' The steps are queued on the dialog's thread, so this
                                         ' tick returns first. Steps that open further dialogs,
                                         ' such as the id check's message box, are answered by
                                         ' later ticks from the nested modal loop.
                                         f.BeginInvoke(steps)
                                     Else
                                         messages.Add(fnTexts(f))
                                         ' Setting DialogResult on a modal form closes it and
                                         ' makes its ShowDialog return OK; its texts are read just
                                         ' before that.
                                         f.DialogResult = DialogResult.OK
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        Try
            ' act runs on the test thread; if it opens no dialog it returns at once and the timer
            ' never finds anything.
            act()
        Finally
            ' Stopped in Finally, so a failing act does not leave the timer answering dialogs of
            ' later code.
            tmr.Stop()
            tmr.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Joins a control's text with the texts of all nested controls, depth first. For example, a
    ''' form "T" holding a label "A" and a button "B" gives "T A  B ", which lets asserts find a
    ''' message with Contains wherever it sits.
    ''' </summary>
    Private Shared Function fnTexts(c As Control) As String
        Return c.Text & " " & String.Join(" ", c.Controls.Cast(Of Control).Select(Function(x) fnTexts(x)))
    End Function

    ''' <summary>
    ''' The login form is disposed before returning, so the result is read from its DialogResult
    ''' first. Later asserts read the logged-in account from GalnoZo.VARS, so each test that needs
    ''' an account logs in before anything else.
    ''' </summary>
    Private Function fnLogin(strId As String, strPwd As String) As Boolean
        Using frm As New GalnoZo.frmLogin
            frm.Show()
            frm.txtUserId.Text = strId
            frm.txtUserPwd.Text = strPwd
            sbAnswering(Sub() sbClick(frm.btnLogin))
            Return frm.DialogResult = DialogResult.OK
        End Using
    End Function

    ''' <summary>
    ''' Ticks \ 10000000 is whole seconds, and Mod 100000000 keeps the last eight digits. For
    ''' example, Ticks 638000000123456789 gives 63800000012, then 12, then "00000012". Calls within
    ''' the same second give the same stamp.
    ''' </summary>
    Private Shared Function fnStamp() As String
        Return (DateTime.Now.Ticks \ 10000000 Mod 100000000).ToString("00000000")
    End Function

    ''' <summary>
    ''' First-column texts in display order; tests compare their indexes to check ordering.
    ''' </summary>
    Private Shared Function fnNames(lv As ListView) As List(Of String)
        Return lv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToList()
    End Function

    ' 회원 가입 (frmLogin's sign-up: agreement, owner, company, account), then the login with that id.
    <Fact>
    Public Sub SignedUpAccountLogsIn()
        ' The stamp keeps the id new on a reused database, so the duplicate check answers with the
        ' free-id message.
        Dim strId As String = "gym" & fnStamp()
        Using frm As New GalnoZo.frmLogin
            frm.Show()
            ' fill knows the four sign-up dialogs in turn. The id check's message box is not among
            ' them, so it is answered OK and its text lands in messages for the assert below.
            sbAnswering(Sub() sbClick(frm.btnUserRegister),
                        Function(f)
                            If TypeOf f Is RiverControl.frmAgreementV2 Then
                                Return Sub()
                                           ' The agreement box is found by its caption, so a
                                           ' changed caption makes First throw.
                                           f.Controls.OfType(Of CheckBox).First(Function(c) c.Text = "전체 동의").Checked = True
                                           CType(f.AcceptButton, Button).PerformClick()
                                       End Sub
                            ElseIf TypeOf f Is GalnoZo.frmUserRegisterStep1 Then
                                Dim s1 = CType(f, GalnoZo.frmUserRegisterStep1)
                                Return Sub()
                                           s1.txtUserName.Text = "가입자"
                                           ' "010" plus the eight-digit stamp gives an
                                           ' eleven-digit number, the same shape as the seeded
                                           ' mobile "01015100000".
                                           s1.txtUserMobile.Text = "010" & fnStamp()
                                           sbClick(s1.btnOk)
                                       End Sub
                            ElseIf TypeOf f Is GalnoZo.frmUserRegisterStep2 Then
                                Dim s2 = CType(f, GalnoZo.frmUserRegisterStep2)
                                Return Sub()
                                           s2.txtCompanyTitle.Text = "새 피트니스"
                                           s2.cboUserDiv.SelectedIndex = 1
                                           s2.cboAddrIdx.SelectedIndex = 1
                                           sbClick(s2.btnOk)
                                       End Sub
                            ElseIf TypeOf f Is GalnoZo.frmUserRegisterStep3 Then
                                Dim s3 = CType(f, GalnoZo.frmUserRegisterStep3)
                                Return Sub()
                                           s3.txtUserId.Text = strId
                                           ' Here the id is checked before the passwords are
                                           ' typed; PasswordTypedBeforeTheIdCheckEnablesOk covers
                                           ' the reverse order.
                                           sbClick(s3.btnDupliCheck)
                                           s3.txtUserPwd.Text = "new1234"
                                           s3.txtUserPwd2.Text = "new1234"
                                           sbClick(s3.btnOk)
                                       End Sub
                            End If
                            Return Nothing
                        End Function)
            Assert.Contains(messages, Function(m) m.Contains("멋진 아이디입니다."))
            ' After sign-up the login form's id box holds the new id.
            Assert.Equal(strId, frm.txtUserId.Text)
        End Using
        ' A fresh login form is used, and the company title asserted next is the one typed in step
        ' 2.
        Assert.True(fnLogin(strId, "new1234"))
        Assert.Equal("새 피트니스", GalnoZo.VARS.VARS_LOGIN_COMPANY_TITLE)
    End Sub

    ' 회원 가입 step 3 (frmUserRegisterStep3): a password typed before the id check; OK opens once the id is free.
    <Fact>
    Public Sub PasswordTypedBeforeTheIdCheckEnablesOk()
        Using s3 As New GalnoZo.frmUserRegisterStep3
            s3.Show()
            s3.txtUserPwd.Text = "new1234"
            s3.txtUserPwd2.Text = "new1234"
            ' Both passwords are typed before the id, the reverse of the sign-up test, and OK must
            ' still be enabled after the check.
            s3.txtUserId.Text = "idchk" & fnStamp()
            sbAnswering(Sub() sbClick(s3.btnDupliCheck))
            Assert.Contains(messages, Function(m) m.Contains("멋진 아이디입니다."))
            Assert.True(s3.btnOk.Enabled)
        End Using
    End Sub

    ' 공지사항 수정 on the work screen (ucCommunityList → frmNoticeModify): the saved notice shows at once.
    <Fact>
    Public Sub CompanyNoticeShowsOnTheWorkScreen()
        Assert.True(fnLogin("statfit", "fit1234"))
        Dim strText As String = "정기 점검 " & fnStamp()
        ' The user control is hosted in a shown form so that it is created and loads as on the
        ' work screen.
        Using host As New Form With {.Size = New Size(1200, 800)}
            Dim uc As New GalnoZo.ucCommunityList
            host.Controls.Add(uc)
            host.Show()
            sbWait(uc.BackgroundWorker1)
            sbAnswering(Sub() sbClick(uc.btnNoticeModify),
                        Function(f)
                            If TypeOf f Is GalnoZo.frmNoticeModify Then
                                Dim nm = CType(f, GalnoZo.frmNoticeModify)
                                Return Sub()
                                           nm.txtNoticeText.Text = strText
                                           sbClick(nm.btnOk)
                                       End Sub
                            End If
                            Return Nothing
                        End Function)
            ' The control's own notice box shows the saved text as soon as the dialog closes, with
            ' no reload by the test.
            Assert.Equal(strText, uc.txtNoticeText.Text)
        End Using
    End Sub

    ' 아이디·비밀번호 찾기 (frmUserIdPwdFind): name and mobile find the masked id; the texted number opens the
    ' password reset (to the seeded password again, so the other pwdfit job is not disturbed).
    <Fact>
    Public Sub FoundIdResetsThePassword()
        Using frm As New GalnoZo.frmUserIdPwdFind
            frm.Show()
            frm.txtUserName.Text = "변비번"
            frm.txtUserMobile.Text = "01015100000"
            sbAnswering(Sub() sbClick(frm.btnFindId))
            ' The id is listed masked, with only its first letter and its end readable.
            Assert.Equal({"p●●fit"}, fnNames(frm.lvUserEmailId))
            frm.txtUserEmailId.Text = "pwdfit"
            sbAnswering(Sub() sbClick(frm.btnSendAuthNum))
            ' The auth number is taken from the form's private instance field strAuthNum rather
            ' than from a phone. If that field is renamed, GetField gives Nothing and this line
            ' throws.
            frm.txtMobileAuthNum.Text = CStr(GetType(GalnoZo.frmUserIdPwdFind).GetField("strAuthNum", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm))
            sbAnswering(Sub() sbClick(frm.btnAuthentication))
            ' The password is reset to the seeded fit1234, which ChangedPasswordLogsIn needs as
            ' its starting password; that test leaves fit5678.
            frm.txtUserPwd.Text = "fit1234"
            frm.txtUserPwd2.Text = "fit1234"
            sbAnswering(Sub() sbClick(frm.btnPwdModify))
        End Using
        Assert.Contains(messages, Function(m) m.Contains("인증번호가 확인되었습니다."))
        Assert.Contains(messages, Function(m) m.Contains("비밀번호가 재설정되었습니다."))
        Assert.True(fnLogin("pwdfit", "fit1234"))
    End Sub

    ' 비밀번호 변경 (frmUserPwdModify): the new password opens the account, the old one no more.
    <Fact>
    Public Sub ChangedPasswordLogsIn()
        Assert.True(fnLogin("pwdfit", "fit1234"))
        Using frm As New GalnoZo.frmUserPwdModify
            frm.Show()
            frm.txtOldPwd.Text = "fit1234"
            frm.txtUserPwd.Text = "fit5678"
            frm.txtUserPwd2.Text = "fit5678"
            sbAnswering(Sub() sbClick(frm.btnOk))
        End Using
        Assert.Contains(messages, Function(m) m.Contains("비밀번호가 변경되었습니다."))
        ' The old password now fails, so the login form does not close with OK; its error message
        ' is answered by the timer.
        Assert.False(fnLogin("pwdfit", "fit1234"))
        Assert.True(fnLogin("pwdfit", "fit5678"))
    End Sub

    <Fact>
    Public Sub WrongOldPasswordKeepsThePassword()
        ' This runs on statfit, not pwdfit. Since a wrong old password must change nothing, the
        ' other statfit tests can still log in with fit1234.
        Assert.True(fnLogin("statfit", "fit1234"))
        Using frm As New GalnoZo.frmUserPwdModify
            frm.Show()
            frm.txtOldPwd.Text = "wrong00"
            frm.txtUserPwd.Text = "fit5678"
            frm.txtUserPwd2.Text = "fit5678"
            sbAnswering(Sub() sbClick(frm.btnOk))
        End Using
        Assert.Contains(messages, Function(m) m.Contains("기존 비밀번호를 확인하여 주세요."))
        Assert.True(fnLogin("statfit", "fit1234"))
    End Sub

    ' 기초 자료 설정 › 코치: a staff login the owner adds logs in with the permissions it was given.
    <Fact>
    Public Sub StaffLoginHasItsPermissions()
        Assert.True(fnLogin("statfit", "fit1234"))
        Dim strId As String = "coach" & fnStamp()
        Using frm As New GalnoZo.frmConfigLoginUserAdd
            frm.Show()
            frm.txtLoginId.Text = strId
            frm.txtLoginPwd.Text = "coach12"
            frm.txtLoginPwd2.Text = "coach12"
            frm.txtLoginName.Text = "김코치"
            frm.chkSmsTF.Checked = False
            frm.chkPrintTF.Checked = True
            sbAnswering(Sub() sbClick(frm.btnOk))
        End Using
        Assert.Contains(messages, Function(m) m.Contains("새로운 코치가 등록되었습니다."))
        Try
            ' This login replaces statfit's, so the VARS values below, and the key used in
            ' Finally, belong to the coach.
            Assert.True(fnLogin(strId, "coach12"))
            ' The coach shares the owner's account key 150 but has its own login key. The SMS and
            ' print flags follow the two check boxes set above.
            Assert.Equal(150, CInt(GalnoZo.VARS.VARS_LOGIN_USER_KEY))
            Assert.True(CInt(GalnoZo.VARS.VARS_LOGIN_LOGINUSER_KEY) > 0)
            Assert.False(GalnoZo.VARS.VARS_MEMBER_LIST_TF)
            Assert.False(GalnoZo.VARS.VARS_SMS_TF)
            Assert.True(GalnoZo.VARS.VARS_PRINT_TF)
        Finally
            ' The coach login is deleted even when an assert fails, so stamped coaches do not pile
            ' up in account 150.
            GalnoZo.DBCONN.fnGetExecProcScalar(0, "CS_USER_LOGINUSER_DELETE", New SqlParameter("@UserKey", 150),
                                               New SqlParameter("@LoginKey", GalnoZo.VARS.VARS_LOGIN_LOGINUSER_KEY))
        End Try
    End Sub

    ' 기초 자료 설정 › 그룹: add a group, move it up, remove it.
    <Fact>
    Public Sub GroupIsAddedReorderedAndRemoved()
        Assert.True(fnLogin("statfit", "fit1234"))
        Dim strFirst As String = "그룹A" & fnStamp(), strSecond As String = "그룹B" & fnStamp()
        Using frm As New GalnoZo.frmConfigBasic
            frm.Show()
            ' The group page is chosen by the row's Tag; "B" chooses the program page below.
            frm.lvConfig.Items.Cast(Of ListViewItem).First(Function(i) i.Tag.ToString = "A").Selected = True
            For Each strName As String In {strFirst, strSecond}
                ' The lambdas run before sbAnswering returns, so each pass adds its own name.
                sbAnswering(Sub() sbClick(frm.btnGroupAdd),
                            Function(f) If(TypeOf f Is GalnoZo.frmConfigGroupAdd,
                                           Sub()
                                               CType(f, GalnoZo.frmConfigGroupAdd).txtGroupName.Text = strName
                                               sbClick(CType(f, GalnoZo.frmConfigGroupAdd).btnOk)
                                           End Sub, Nothing))
            Next
            Dim names As List(Of String) = fnNames(frm.lvGroup)
            ' Added groups are listed in add order, the second directly after the first.
            Assert.Equal(names.IndexOf(strFirst) + 1, names.IndexOf(strSecond))

            frm.lvGroup.Items(names.IndexOf(strSecond)).Selected = True
            ' Moving up swaps the selected group with the one above it, so [..., A, B] becomes
            ' [..., B, A].
            sbClick(frm.btnGroupUp)
            names = fnNames(frm.lvGroup)
            Assert.Equal(names.IndexOf(strSecond) + 1, names.IndexOf(strFirst))

            For Each strName As String In {strFirst, strSecond}
                ' The index is looked up again on each pass because a removal shifts the rows. Any
                ' confirmation shown by the remove button is answered OK.
                frm.lvGroup.Items(fnNames(frm.lvGroup).IndexOf(strName)).Selected = True
                sbAnswering(Sub() sbClick(frm.btnLevelRemove))
            Next
            Assert.DoesNotContain(strFirst, fnNames(frm.lvGroup))
            Assert.DoesNotContain(strSecond, fnNames(frm.lvGroup))
        End Using
    End Sub

    <Fact>
    Public Sub GroupNameTakenIsRefused()
        Assert.True(fnLogin("statfit", "fit1234"))
        Dim strName As String = "중복" & fnStamp()
        ' The same name is submitted twice through the add form alone. The server list must then
        ' hold a single row, which shows that the second was refused, and that row is deleted by
        ' its GroupKey.
        For i As Integer = 1 To 2
            Using frm As New GalnoZo.frmConfigGroupAdd
                frm.Show()
                frm.txtGroupName.Text = strName
                sbAnswering(Sub() sbClick(frm.btnOk))
            End Using
        Next
        Dim dt As DataTable = GalnoZo.DBCONN.fnGetExecProcSelect(0, "CS_USER_GROUP_SELECT", New SqlParameter("@UserKey", GalnoZo.VARS.VARS_LOGIN_USER_KEY))
        Dim rows = dt.Rows.Cast(Of DataRow).Where(Function(r) r("GroupName").ToString = strName).ToList()
        Assert.Single(rows)
        GalnoZo.DBCONN.fnGetExecProcScalar(0, "CS_USER_GROUP_DELETE", New SqlParameter("@UserKey", GalnoZo.VARS.VARS_LOGIN_USER_KEY),
                                           New SqlParameter("@GroupKey", rows(0)("GroupKey")))
    End Sub

    ' 기초 자료 설정 › 프로그램: add a program, move it above the seeded one, remove it.
    <Fact>
    Public Sub ProductIsAddedReorderedAndRemoved()
        Assert.True(fnLogin("statfit", "fit1234"))
        Dim strName As String = "PT 10회 " & fnStamp()
        Using frm As New GalnoZo.frmConfigBasic
            frm.Show()
            frm.lvConfig.Items.Cast(Of ListViewItem).First(Function(i) i.Tag.ToString = "B").Selected = True
            sbAnswering(Sub() sbClick(frm.btnProductAdd),
                        Function(f)
                            If Not TypeOf f Is GalnoZo.frmConfigProductAdd Then Return Nothing
                            Dim p = CType(f, GalnoZo.frmConfigProductAdd)
                            Return Sub()
                                       p.txtProductName.Text = strName
                                       p.txtProductPrice.Text = "300000"
                                       p.nudLimitMonth.Value = 3
                                       p.nudLimitCount.Value = 10
                                       sbClick(p.btnOk)
                                   End Sub
                        End Function)
            Dim names As List(Of String) = fnNames(frm.lvProduct)
            ' The new program is listed directly after the seeded "헬스 1개월", with its count limit
            ' of 10 shown as "10회" in column 3.
            Assert.Equal(names.IndexOf("헬스 1개월") + 1, names.IndexOf(strName))
            Assert.Equal("10회", frm.lvProduct.Items(names.IndexOf(strName)).SubItems(3).Text)

            frm.lvProduct.Items(names.IndexOf(strName)).Selected = True
            sbClick(frm.btnProductOrderUp)
            names = fnNames(frm.lvProduct)
            ' After moving up, the new program sits directly above the seeded one.
            Assert.Equal(names.IndexOf(strName) + 1, names.IndexOf("헬스 1개월"))

            frm.lvProduct.Items(names.IndexOf(strName)).Selected = True
            sbAnswering(Sub() sbClick(frm.btnProductRemove))
            Assert.DoesNotContain(strName, fnNames(frm.lvProduct))
            ' Only the new program goes, and the seeded one stays for other tests.
            Assert.Contains("헬스 1개월", fnNames(frm.lvProduct))
        End Using
    End Sub

    ' 고객센터 › 문의게시판: an inquiry posted with frmCustomerBoardAdd reads back in frmCustomerBoardDetail.
    <Fact>
    Public Sub BoardPostReadsBack()
        Assert.True(fnLogin("statfit", "fit1234"))
        Dim strTitle As String = "회원 등록 문의 " & fnStamp()
        Using frm As New GalnoZo.frmCustomerBoardAdd(1)
            frm.Show()
            frm.txtBoardTitle.Text = strTitle
            frm.txtBoardContents.Text = "회원을 엑셀로 한꺼번에 등록하는 방법을 알려 주세요."
            sbAnswering(Sub() sbClick(frm.btnOk))
        End Using
        Assert.Contains(messages, Function(m) m.Contains("게시물 작성이 완료되었습니다."))

        ' Board 1 matches the board the add form was opened for, and the stamped title as keyword
        ' leaves exactly one of this login's own articles.
        Dim dt As DataTable = GalnoZo.DBCONN.fnGetExecProcSelect(1, "CO_CALROFEN..CS_BOARD_ARTICLE_SELECT",
                                New SqlParameter("@ProgramCode", "GalnoZo"), New SqlParameter("@BoardDivKey", 1),
                                New SqlParameter("@MyArticleTF", True), New SqlParameter("@UserKey", GalnoZo.VARS.VARS_LOGIN_USER_KEY),
                                New SqlParameter("@LoginUserKey", GalnoZo.VARS.VARS_LOGIN_LOGINUSER_KEY), New SqlParameter("@SearchKeyword", strTitle))
        Assert.Equal(1, dt.Rows.Count)
        Using frm As New GalnoZo.frmCustomerBoardDetail(1, CInt(dt.Rows(0)("ArticleKey")))
            frm.Show()
            Assert.Equal(strTitle, frm.txtArticleTitle.Text)
            ' The author is shown by the nickname of the logged-in statfit account.
            Assert.Equal("정통계", frm.txtUserNickName.Text)
        End Using
    End Sub

    ' 업무 › 업무일지: a log written with frmBizLogAdd reads back in the same form.
    <Fact>
    Public Sub BusinessLogReadsBack()
        Assert.True(fnLogin("statfit", "fit1234"))
        Dim strDesc As String = "회원 상담 " & fnStamp()
        Using frm As New GalnoZo.frmBizLogAdd
            frm.Show()
            frm.txtBizLogDesc.Text = strDesc
            frm.txtBizLogPlan.Text = "재등록 안내"
            sbAnswering(Sub() sbClick(frm.btnOk))
        End Using
        Assert.Contains(messages, Function(m) m.Contains("업무일지 등록이 완료되었습니다."))

        Dim dt As DataTable = GalnoZo.DBCONN.fnGetExecProcSelect(0, "CS_BIZLOG_SELECT", New SqlParameter("@UserKey", GalnoZo.VARS.VARS_LOGIN_USER_KEY),
                                New SqlParameter("@ReadLoginKey", 0), New SqlParameter("@Keyword", strDesc))
        Assert.Equal(1, dt.Rows.Count)
        Using frm As New GalnoZo.frmBizLogAdd(CInt(dt.Rows(0)("BizLogKey")))
            frm.Show()
            Assert.Equal(strDesc, frm.txtBizLogDesc.Text)
            Assert.Equal("재등록 안내", frm.txtBizLogPlan.Text)
        End Using
    End Sub

    ' 업무 › 업무일지: marking a log read is written to the work log as an update.
    <Fact>
    Public Sub BusinessLogStatusChangeIsLoggedAsUpdate()
        Assert.True(fnLogin("statfit", "fit1234"))
        Dim strDesc As String = "상태 변경 " & fnStamp()
        Using frm As New GalnoZo.frmBizLogAdd
            frm.Show()
            frm.txtBizLogDesc.Text = strDesc
            sbAnswering(Sub() sbClick(frm.btnOk))
        End Using
        Dim dt As DataTable = GalnoZo.DBCONN.fnGetExecProcSelect(0, "CS_BIZLOG_SELECT", New SqlParameter("@UserKey", GalnoZo.VARS.VARS_LOGIN_USER_KEY),
                                New SqlParameter("@ReadLoginKey", 0), New SqlParameter("@Keyword", strDesc))
        ' Taken one second early so that rows written by the click still pass the >= filter. Rows
        ' from earlier runs today with the same keyword are left out.
        Dim dtmStart As DateTime = DateTime.Now.AddSeconds(-1)
        Using frm As New GalnoZo.frmBizLogAdd(CInt(dt.Rows(0)("BizLogKey")))
            frm.Show()
            sbAnswering(Sub() sbClick(frm.btnRead))
        End Using
        Dim rows = GalnoZo.DBCONN.fnGetExecProcSelect(0, "CS_USER_WORKLOG_SELECT", New SqlParameter("@UserKey", GalnoZo.VARS.VARS_LOGIN_USER_KEY),
                                New SqlParameter("@StartDate", Now.Date), New SqlParameter("@EndDate", Now.Date),
                                New SqlParameter("@SearchKeyword", "업무일지 상태 변경")).Rows.Cast(Of DataRow)().
                   Where(Function(r) CDate(r("WorkDate")) >= dtmStart).ToList()
        Assert.NotEmpty(rows)
        ' Every row the read click wrote must be of the update kind, not only some of them.
        Assert.All(rows, Sub(r) Assert.Equal(GalnoZo.FUNC_WORKLOG.WORK_UPDATE, CInt(r("WorkDiv"))))
    End Sub

    ' 회원 통계 › 월별 인원: March 2025 of the seed has two new members and two payments.
    <Fact>
    Public Sub MonthlyMemberStatisticsCountTheSeededMonth()
        Assert.True(fnLogin("statfit", "fit1234"))
        Using host As New Form With {.Width = 1300, .Height = 800}
            Dim uc As New GalnoZo.ucStatusMember With {.Dock = DockStyle.Fill}
            host.Controls.Add(uc)
            host.Show()
            sbWait(uc.BackgroundWorker1)
            uc.dtpMonthlyDate.fnSetStartDate = New Date(2025, 3, 1)
            sbWait(uc.BackgroundWorker1)
            uc.TabControl1.SelectedTab = uc.TabPage4
            sbWait(uc.BackgroundWorker1)
            Dim march As ListViewItem = uc.lvMemberMonthly.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "3월")
            Dim april As ListViewItem = uc.lvMemberMonthly.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "4월")
            ' Per the seed, March shows 2 in column 1 and 2 in column 3, and April shows 3 and 1.
            Assert.Equal("2", march.SubItems(1).Text)
            Assert.Equal("2", march.SubItems(3).Text)
            Assert.Equal("3", april.SubItems(1).Text)
            Assert.Equal("1", april.SubItems(3).Text)
        End Using
    End Sub

    ' 매출 통계 › 정산 달력: March 2025 of the seed takes 100,000 on the 5th and 50,000 on the 20th.
    <Fact>
    Public Sub PaymentStatisticsSumTheSeededMonth()
        Assert.True(fnLogin("statfit", "fit1234"))
        Using host As New Form With {.Width = 1300, .Height = 800}
            Dim uc As New GalnoZo.ucStatusPayment With {.Dock = DockStyle.Fill}
            host.Controls.Add(uc)
            host.Show()
            sbWait(uc.BackgroundWorker1)
            uc.dtpPaymentDate.fnSetStartDate = New Date(2025, 3, 1)
            sbClick(uc.btnPaymentRefresh)
            sbWait(uc.BackgroundWorker1)
            Dim days As List(Of ListViewItem) = uc.lvStatusPayment.Items.Cast(Of ListViewItem).ToList()
            ' Each day row carries its day of month in Tag.
            Dim day5 As ListViewItem = days.First(Function(i) CInt(i.Tag) = 5)
            Dim day20 As ListViewItem = days.First(Function(i) CInt(i.Tag) = 20)
            Assert.Equal("100,000", day5.SubItems(2).Text)
            Assert.Equal("50,000", day20.SubItems(2).Text)
            ' Column 3 is the running total: 100,000 on the 5th plus 50,000 on the 20th gives
            ' 150,000.
            Assert.Equal("150,000", day20.SubItems(3).Text)
        End Using
    End Sub
End Class
