' Provides the main window's top bar. It turns clicks on its buttons into events (menu toggle,
' member search, install sale, logout) that its container handles. It shows two context menus
' anchored under their buttons, and opens the settings dialogs modally from their menu items. Load
' sets the drawing styles and then runs initMainTop, which reads the global login values to show
' or hide the admin-only menu items. The My Page, system and message settings handlers first ask
' FUNC_SMS.fnGetServiceBlock whether service is blocked. If it is, they raise Logout instead of
' opening the dialog.
Imports RiverControl

Public Class ucMainTopNew
    Dim dt As New DataTable
    Dim bVisibleAdver As Boolean = True

    ''' <summary>
    ''' The control raises these events but does no navigation itself; the form that hosts it must
    ''' subscribe and act on each one.
    ''' </summary>
    Public Event MenuVisibleChange()
    Public Event HeadUserChange()
    Public Event Search()
    Public Event InstallSale()
    Public Event Logout()

    '======================================================================================
    ' Form Events
    '======================================================================================
    Private Sub ucMainTopNew_Load(sender As Object, e As EventArgs) Handles Me.Load
        SetStyle(ControlStyles.OptimizedDoubleBuffer, True)                ' 컨트롤 깜빡임 방지
        SetStyle(ControlStyles.EnableNotifyMessage, True)                  ' 버튼 포커스 시 테두리 제거
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)                 ' 윈도우 재페인트 효과 제거
        ' SetStyle only records the flags, and UpdateStyles applies them to the control so they
        ' take effect before the first paint.
        UpdateStyles()

        initMainTop() '이벤트 등록 후 최초에 한번 실행하기 위해 배치
    End Sub

    '================================================================================
    ' 버튼 활성정보_탑
    '================================================================================
    Sub initMainTop()

        ' The seven admin items are shown together or hidden together, and the other menu items
        ' are left as they are. For example, key 0 with the permit flag False shows them, key 5
        ' with the flag True shows them, and key 5 with the flag False hides them.
        If VARS_LOGIN_LOGINUSER_KEY = 0 Or VARS_ADMIN_PERMIT_TF Then
            update_useinfo()

            mnuWorkLog.Visible = True
            mnuUserSecede.Visible = True
            ToolStripSeparator3.Visible = True
            mnuConfigBasic.Visible = True
            mnuConfigAttend.Visible = True
            mnuConfigReserve.Visible = True
            mnuConfigCatalog.Visible = True

        Else

            mnuWorkLog.Visible = False
            mnuUserSecede.Visible = False
            ToolStripSeparator3.Visible = False
            mnuConfigBasic.Visible = False
            mnuConfigAttend.Visible = False
            mnuConfigReserve.Visible = False
            mnuConfigCatalog.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Shows the wait cursor while the block runs and reports any exception through fnErrorReport
    ''' instead of letting it escape to the Load handler.
    ''' </summary>
    Private Sub update_useinfo()
        Try

            Me.Cursor = Cursors.WaitCursor


        Catch ex As Exception
            fnErrorReport(Me.Text, ex)

        Finally
            ' Placed in Finally so the cursor goes back to the default even when an exception was
            ' caught.
            Me.Cursor = Cursors.Default

        End Try
    End Sub


    '================================================================================================================================
    ' 주메뉴 보이기 숨기기
    '================================================================================================================================
    Public Sub CallMenuVisible()
        ' Public counterpart of the button click, so the host can toggle the menu (for example
        ' from a shortcut) through the same event its handler already listens to.
        RaiseEvent MenuVisibleChange()
    End Sub
    Private Sub btnMenuVisible_Click(sender As Object, e As EventArgs) Handles btnMenuVisible.Click
        RaiseEvent MenuVisibleChange()
    End Sub


    '================================================================================================================================
    ' 회원 검색 Form
    '================================================================================================================================
    Public Sub CallMemberSearch()
        ' Same event as the Search button raises, so both routes reach a single handler in the
        ' host.
        RaiseEvent Search()
    End Sub
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        RaiseEvent Search()
    End Sub
    Private Sub btnInstallSale_Click(sender As Object, e As EventArgs) Handles btnInstallSale.Click
        RaiseEvent InstallSale()
    End Sub

    '================================================================================================================================
    ' 매장 관리 Form
    '================================================================================================================================
    Public Sub CallHeadList()
        ' The public call and the button click both go through sbCallHeadList, so the visibility
        ' check below applies to both.
        sbCallHeadList()
    End Sub
    Private Sub btnHeadList_Click(sender As Object, e As EventArgs) Handles btnHeadList.Click
        sbCallHeadList()
    End Sub
    Private Sub sbCallHeadList()
        ' Returns at once when the button is hidden, so calling CallHeadList from outside does
        ' nothing in that state.
        If btnHeadList.Visible = False Then Exit Sub

    End Sub

    Private Sub btnLogout_Click(sender As Object, e As EventArgs) Handles btnLogout.Click
        ' Logout is only announced here; clearing the session and showing the login screen is up
        ' to whoever handles the event.
        RaiseEvent Logout()
    End Sub
    '================================================================================================================================
    ' 마이페이지 메뉴
    '================================================================================================================================
    Private Sub btnMyInfo_Click(sender As Object, e As EventArgs) Handles btnMyInfo.Click
        ' The X offset lines up the menu's right edge with the button's right edge, and the Y
        ' offset places it just below the button. With a button 80 wide and 30 high and a menu 200
        ' wide, the point is (-120, 30), so the menu runs from 120 px left of the button to its
        ' right edge.
        cmsMyPage.Show(btnMyInfo, New Point(btnMyInfo.Width - cmsMyPage.Width, btnMyInfo.Height))
    End Sub
    Private Sub btnSettings_Click(sender As Object, e As EventArgs) Handles btnSettings.Click
        ' Same anchoring as the My Page menu: the settings menu opens below the button,
        ' right-aligned to it.
        cmsConfig.Show(btnSettings, New Point(btnSettings.Width - cmsConfig.Width, btnSettings.Height))
    End Sub
    '================================================================================================================================
    ' config_마이페이지 설정
    '================================================================================================================================
    Private Sub mnuMyPage_Click(sender As Object, e As EventArgs) Handles mnuMyPage.Click
        ' Calls with no SeedMenu, so the empty default is passed on to the dialog.
        sbCallMyPage()
    End Sub
    Private Sub sbCallMyPage(Optional SeedMenu As String = "")
        ' When service is blocked, the user is told, Logout is raised and the method returns
        ' before the dialog is created.
        If FUNC_SMS.fnGetServiceBlock() Then
            ShowMsg("시스템 접속 문제가 발생하였습니다. 자동 로그아웃됩니다.", MsgBoxStyle.Critical)
            RaiseEvent Logout()
            Exit Sub
        End If

        ' 폼 열기
        Try
            ' SeedMenu goes to the dialog's constructor unchanged. ShowDialog blocks here until
            ' the user closes the form.
            Dim frm As New frmConfigMyPage(SeedMenu)
            frm.ShowDialog()
        Catch ex As Exception
            ' The exception is reported under this control's Text and then swallowed, so a failing
            ' dialog does not take down the top bar.
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    '================================================================================================================================
    '   config_비밀번호 변경
    '================================================================================================================================
    Private Sub mnuPasswordChange_Click(sender As Object, e As EventArgs) Handles mnuPasswordChange.Click
        ' 폼 열기
        Try
            ' Opens with no service-block check, unlike the My Page, system and message handlers.
            Dim frm As New frmUserPwdModify
            frm.ShowDialog()
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    '================================================================================================================================
    '   config_작업현황
    '================================================================================================================================
    Private Sub mnuWorkLog_Click(sender As Object, e As EventArgs) Handles mnuWorkLog.Click
        ' 폼 열기
        Try
            Dim frm As New frmUserWorkLog
            frm.ShowDialog()
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub mnuUserSecede_Click(sender As Object, e As EventArgs) Handles mnuUserSecede.Click
        ' 폼 열기
        Try
            Dim frmMisc As New frmUserSecede
            ' Only an OK result is acted on; Cancel or closing the dialog leaves the session as it
            ' was.
            If frmMisc.ShowDialog = DialogResult.OK Then
                ' All three conditions must hold: the user key is 0 and both the name and mobile
                ' strings are empty. Only then is Logout raised. If any one of them still holds a
                ' value, the app stays where it is.
                If VARS_LOGIN_USER_KEY = 0 And VARS_LOGIN_USER_NAME = "" And VARS_LOGIN_USER_MOBILE = "" Then
                    '로그인 화면으로 넘어가도록 수정 
                    RaiseEvent Logout()
                End If
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    '================================================================================================================================
    ' config_환경설정
    '================================================================================================================================
    Private Sub mnuConfigSystem_Click(sender As Object, e As EventArgs) Handles mnuConfigSystem.Click
        sbCallConfigSystem()
    End Sub
    Private Sub sbCallConfigSystem(Optional SeedMenu As String = "")
        ' Same blocking check as sbCallMyPage: message, Logout, and no dialog.
        If FUNC_SMS.fnGetServiceBlock() Then
            ShowMsg("시스템 접속 문제가 발생하였습니다. 자동 로그아웃됩니다.", MsgBoxStyle.Critical)
            RaiseEvent Logout()
            Exit Sub
        End If

        ' 폼 열기
        Try
            ' The optional SeedMenu is passed straight to the system settings dialog.
            Dim frm As New frmConfigSystem(SeedMenu)
            frm.ShowDialog()
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    '================================================================================================================================
    '   config_메시지 설정
    '================================================================================================================================
    Private Sub mnuConfigMessage_Click(sender As Object, e As EventArgs) Handles mnuConfigMessage.Click
        ' Same service-block check as the My Page and system handlers, written inline here instead
        ' of through a helper.
        If FUNC_SMS.fnGetServiceBlock() Then
            ShowMsg("시스템 접속 문제가 발생하였습니다. 자동 로그아웃됩니다.", MsgBoxStyle.Critical)

            RaiseEvent Logout()
            Exit Sub
        End If
        ' 폼 열기
        Try
            ' Passes an empty string, the same value the optional-parameter helpers use by
            ' default.
            Dim frm As New frmConfigMessage("")
            frm.ShowDialog()
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    '================================================================================================================================
    '   config_기초자료
    '================================================================================================================================
    Private Sub mnuConfigBasic_Click(sender As Object, e As EventArgs) Handles mnuConfigBasic.Click
        ' 폼 열기
        Try
            ' Reachable only when initMainTop made this item visible. Like the other admin items,
            ' it opens without a service-block check.
            Dim frm As New frmConfigBasic
            frm.ShowDialog()
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    '================================================================================================================================
    ' config_출입설정
    '================================================================================================================================
    Private Sub mnuConfigAttend_Click(sender As Object, e As EventArgs) Handles mnuConfigAttend.Click
        ' 폼 열기
        Try
            ' Admin-only item. Errors while creating or showing the dialog are reported and
            ' swallowed.
            Dim frm As New frmConfigAttend("")
            frm.ShowDialog()
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    '================================================================================================================================
    ' config_예약설정
    '================================================================================================================================
    Private Sub mnuConfigReserve_Click(sender As Object, e As EventArgs) Handles mnuConfigReserve.Click
        ' 폼 열기
        Try
            ' Admin-only item, opened modally with an empty string argument like the attendance
            ' dialog.
            Dim frm As New frmConfigReserve("")
            frm.ShowDialog()
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    '================================================================================================================================
    ' config_출력물설정
    '================================================================================================================================
    Private Sub mnuConfigReceipt_Click(sender As Object, e As EventArgs) Handles mnuConfigReceipt.Click
    End Sub
    '================================================================================================================================
    ' config_카타로그
    '================================================================================================================================
    Private Sub mnuConfigCatalog_Click(sender As Object, e As EventArgs) Handles mnuConfigCatalog.Click
        ' 폼 열기
        Try
            ' Admin-only item, opened the same way as the reserve and attendance dialogs.
            Dim frm As New frmConfigCatalog("")
            frm.ShowDialog()
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    '================================================================================================================================
    ' config_모바일앱
    '================================================================================================================================
    Private Sub mnuMobileApps_Click(sender As Object, e As EventArgs) Handles mnuMobileApps.Click
        ' Opens an external web page through RcUserLib.fnShowWebPage. There is no Try block here,
        ' so any exception from that call is not reported through fnErrorReport.
        RcUserLib.fnShowWebPage("https://play.google.com/store/apps/dev?id=DEVELOPER_ID")
    End Sub
    '================================================================================================================================
    ' config_프로그램 정보
    '================================================================================================================================
    Private Sub mnuProgramInfo_Click(sender As Object, e As EventArgs) Handles mnuProgramInfo.Click
        ' 폼 열기
        Try
            ' Opens the program information dialog modally, with the same report-and-continue
            ' error handling as the other menu items.
            Dim frm As New frmProgramInfo
            frm.ShowDialog()
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

End Class
