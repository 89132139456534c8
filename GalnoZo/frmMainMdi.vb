' Hosts the main window of the membership client. Side-menu screens are swapped inside
' pnlMainContainer, start-up prompts and ads run after login, and logout tears everything down
' before the same start-up runs again. One timer drives several jobs: idle-time screen preloading,
' a daily zero-balance ad, the member status job, and server and balance checks that are slotted
' by the login user key. Caller-ID events from the KTPCBiz or LGUBaseOpenApi ActiveX control, and
' SQL query notifications from the notify database, can end in the same member-info screen, member
' popup and stacked alert windows. State is shared through this form's fields and the global VARS
' and My.Settings values, and sbVitaminFitStart must run after every login because it re-wires
' handlers, status labels and the caller-ID control.
Imports System.IO
Imports System.Runtime.InteropServices
Imports AxKTPCBizLib
Imports AxLGUBASEOPENAPILib
Imports KTPCBizLib
Imports Microsoft.Win32
Imports RiverControl

Public Class frmMainMdi
    ''' <summary>
    ''' Screen control currently in front of pnlMainContainer, or Nothing before the first switch
    ''' and after logout. It is typed Object so F5 and F7 can late-bind fnCallRefresh and
    ''' fnCallMemberInfoPopup on whichever screen is shown; sbCallMainMenu and sbCallMemberInfo cast
    ''' it to UserControl to compare names.
    ''' </summary>
    Dim CurrentForm As Object = Nothing
    ''' <summary>
    ''' Step counter for idle-time screen preloading in TimerSmsCheck_Tick; it counts up to 20 and
    ''' preloading stops there.
    ''' </summary>
    Dim intPreLoading As Integer = 0

    ''' <summary>
    ''' Lazily created screen instances, one per menu entry. Each is built on first use or by the
    ''' preloading timer, kept alive while hidden behind the others, and set back to Nothing on
    ''' logout after its control has been disposed.
    ''' </summary>
    Dim home As ucHome
    Dim community As ucCommunityList
    Dim memberInfo As ucMemberInfo
    Dim memberList As ucMemberList
    Dim sms As ucSms
    Dim inbody As ucBodyList
    Dim locker As ucLockerList
    Dim reserve As ucReserveList
    Dim attend As ucAttendList
    Dim payment As ucPaymentList
    Dim statusMember As ucStatusMember
    Dim statusPayment As ucStatusPayment
    Dim runtimeStatus As ucMemberRuntimeStatus
    Dim customerCenter As ucCustomerCenter

    ''' <summary>
    ''' True while this window is the active form, maintained by Activated and Deactivate. The timer
    ''' preloads only while it is False and shows the zero-balance ad only while it is True; popups
    ''' become TopMost while it is False.
    ''' </summary>
    Dim blnMdiFormActiveTF As Boolean = False

    ''' <summary>
    ''' Caller-ID controls built by sbCidInit for setting A or B respectively; only the one matching
    ''' CONFIG_CID_USEDIV is created, and sbCallLogout disposes both.
    ''' </summary>
    Dim axKt As AxKTPCBizLib.AxKTPCBizX
    Dim axLG As AxLGUBASEOPENAPILib.AxLGUBaseOpenApi
    ''' <summary>
    ''' Own line number taken from the CALLERID field of the LGUBaseOpenApi login result; the ring
    ''' handler uses it as the other side when that control reports an outgoing dial.
    ''' </summary>
    Dim strLGCallerNumber As String = ""

    ''' <summary>
    ''' Set once the zero-balance ad has been shown, so it appears at most once until the timer's
    ''' 06:00:00 reset.
    ''' </summary>
    Dim blnNewAdverTF As Boolean = False
    ''' <summary>
    ''' Starts True so the member status job on BackgroundWorker2 runs on the first tick; cleared
    ''' when the job starts and set again at 06:00:00.
    ''' </summary>
    Dim blnMemberSecedeCheckTF As Boolean = True

    Dim blnAltTF As Boolean = False
    Dim intAdminCall As Integer = 0

    ''' <summary>
    ''' Parameters of the notify query: intNotifyKey holds the key of the last row read, so each
    ''' requery can tell new rows from rows already seen.
    ''' </summary>
    Dim intDateKey As Integer = 0
    Dim intNotifyKey As Integer = 0
    ''' <summary>
    ''' Set by OnDependencyChange for an insert or delete and cleared after one notification row has
    ''' been handled; rows read while it is False only move intNotifyKey forward.
    ''' </summary>
    Dim blnNewNotifyTF As Boolean = False

    Private Sub frmMainMdi_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Double buffering and painting everything in WM_PAINT reduce flicker when the large
        ' docked screens are swapped; UpdateStyles applies the flags before start-up builds the
        ' UI.
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        Me.SetStyle(ControlStyles.EnableNotifyMessage, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.UpdateStyles()
        sbVitaminFitStart()
    End Sub

    ''' <summary>
    ''' Start-up sequence, run after the first load and again from sbCallLogout after each re-login.
    ''' It must leave the form consistent for a new user, which is why event handlers are removed
    ''' before being re-added and the CID label is reset to OFF before the caller-ID control is
    ''' rebuilt.
    ''' </summary>
    Private Sub sbVitaminFitStart()
        sbFormSizeInit()
        sbMenuUseInit()
        sslProgramVersion.Text = "엔트로FIT Version " & Application.ProductVersion

        sslUserName.Image = imgCid.Images(6)
        sslUserName.Text = VARS.VARS_LOGIN_USER_NAME & "님 로그인"
        VARS.VARS_MEMBER_COUNT = FUNC_MEMBER.fnGetMemberCount()
        UcMainTopNew1.initMainTop()
        sbUpdateUseInfo()

        ' Home is the first screen after every login and is in place before the greeting, tutorial
        ' and ad dialogs below.
        sbCallHome()

        ' Real-time notifications are wired only if at least one of the attendance or
        ' member-registration alerts is enabled; each row type is filtered again by its own
        ' setting in sbSqlGetNotifyData.
        If My.Settings.CONFIG_ATTEND_NOTIFY_TF Or My.Settings.CONFIG_MEMREG_NOTIFY_TF Then
            ' The notify server is reached by SqlClient alone: without its connection string (the
            ' data service's HTTP path) there is nothing to start.
            If CanRequestNotifications() AndAlso DBCONN.ConnectionStringNotify.Length > 0 Then
                fnUpdateLog("실시간 노티 알림 시작")
                ' SqlDependency.Start must come before the first dependent query.
                ' sbSqlGetNotifyData then registers the first dependency and records the newest
                ' notify key without raising alerts, because blnNewNotifyTF is still False.
                SqlClient.SqlDependency.Start(DBCONN.ConnectionStringNotify)
                sbSqlGetNotifyData()
                sbSqlInsertNotifyDummy()
            Else
                fnUpdateLog("실시간 노티 알림 불가")
            End If
        End If

        Try
            ' On the very first login the greeting flag is forced back to False, so the greeting
            ' below appears whenever the other conditions hold.
            If VARS.VARS_LOGIN_COUNT = 1 Then My.Settings.CONFIG_NEW_USER_GREETING_TF = False
            ' Greeting and tutorial run only outside test mode, for login user key 0, and only
            ' while the greeting flag is False. They also need fewer than 4 logins or a missing
            ' name authentication. Any exception is swallowed so start-up continues.
            If Not VARS.VARS_LOGIN_TEST_MODE_TF AndAlso (VARS.VARS_LOGIN_COUNT < 4 Or Not VARS.VARS_LOGIN_NAME_AUTH_TF) _
               AndAlso VARS.VARS_LOGIN_LOGINUSER_KEY = 0 AndAlso My.Settings.CONFIG_NEW_USER_GREETING_TF = False Then
                Dim frm As New frmNewUserGreeting
                frm.ShowDialog()
                sbUpdateUseInfo()
                sbCallTutorial()
            End If

        Catch ex As Exception
        End Try

        TimerSmsCheck.Start()
        ' The CID status always starts OFF; sbCidInit, reached through BackgroundWorker1's
        ' completion, later switches it to ON or ERROR.
        VAR_CID_OPEN = False
        sslCidStatus.Text = "CID OFF"
        sslCidStatus.Image = imgCid.Images(0)
        sslCidStatus.ToolTipText = "발신번호를 표시하려면, 070 정보를 입력하여 주세요."

        ' When this worker completes, BackgroundWorker1_RunWorkerCompleted runs on the UI thread
        ' and decides whether to build a caller-ID control.
        BackgroundWorker1.RunWorkerAsync()

        ' frmAutoAttendCheck and frmKiosk are default form instances that outlive a logout;
        ' removing before adding leaves exactly one subscription each time this routine runs
        ' again.
        RemoveHandler frmAutoAttendCheck.MemberAttend, AddressOf frmMemberAttend
        RemoveHandler frmAutoAttendCheck.RfCardRead, AddressOf frmCardRead
        RemoveHandler frmKiosk.MemberAttend, AddressOf frmMemberAttend
        AddHandler frmAutoAttendCheck.MemberAttend, AddressOf frmMemberAttend
        AddHandler frmAutoAttendCheck.RfCardRead, AddressOf frmCardRead
        AddHandler frmKiosk.MemberAttend, AddressOf frmMemberAttend

        If My.Settings.CONFIG_ATTEND_AUTO_START Then
            frmAutoAttendCheck.Show()
        End If
        If My.Settings.CONFIG_KIOSK_AUTO_START Then
            frmKiosk.Show()
        End If


        ' Login-count prompts apply only to the main account outside test, dual and admin mode.
        ' Count 1 registers auto-start and count 10 without a registration id offers the mobile
        ' app. Every other count runs the consent update, the notice and the rotating ads.
        If VARS.VARS_LOGIN_TEST_MODE_TF = False And VARS.VARS_LOGIN_DUAL_MODE_TF = False _
            And VARS.VARS_LOGIN_LOGINUSER_KEY = 0 And VARS.VARS_ADMIN_TF = False Then
            If VARS.VARS_LOGIN_COUNT = 1 Then
                Try
                    ' Adds the executable to the machine-wide Run key so it starts with Windows;
                    ' any failure writing the key is ignored.
                    Registry.LocalMachine.CreateSubKey("SOFTWARE").CreateSubKey("Microsoft").CreateSubKey("Windows").CreateSubKey("CurrentVersion").CreateSubKey("run").SetValue("GalnoZo", Application.StartupPath + "\GalnoZo.exe")
                Catch ex As Exception
                End Try
            ElseIf VARS.VARS_LOGIN_COUNT = 10 And VARS.VARS_LOGIN_USER_REGID.Length = 0 Then
                If FUNC_MSGBOX.ShowMsg("엔트로FIT 안드로이드 어플도 무료로 사용할 수 있습니다. 지금 확인해보시겠습니까?", vbQuestion + vbYesNo) = DialogResult.Yes Then
                    RcUserLib.fnShowWebPage("https://play.google.com/store/apps/details?id=com.example.galnozo")
                End If
            Else
                Try
                    FUNC_COMMON.fnSetEventSmsEmailAgree()
                Catch ex As Exception
                End Try

                Try
                    RcNotice.fnViewNotice("GALNOZO", My.Resources.galnozo_icon_16)
                Catch ex As Exception
                End Try

                Try
                    ' Past 20 logins, ads rotate by count Mod 9. A result of 0 shows the
                    ' frmInnoPayNotice banner when VAR_INNOPAY_MID is empty, 3 shows the CID ad
                    ' when CID use is Z or unset, and 6 shows a random form ad. Example: count 27
                    ' gives 0, 30 gives 3, 33 gives 6; any other count shows none.
                    If VARS.VARS_LOGIN_COUNT > 20 Then
                        If VARS.VARS_LOGIN_COUNT Mod 9 = 0 Then
                            If VAR_INNOPAY_MID.Length = 0 Then sbCallInnoPayAd()
                        ElseIf VARS.VARS_LOGIN_COUNT Mod 9 = 3 Then
                            If My.Settings.CONFIG_CID_USEDIV.ToUpper = "Z" Or My.Settings.CONFIG_CID_USEDIV.ToUpper.Length = 0 Then sbCallCidAd()
                        ElseIf VARS.VARS_LOGIN_COUNT Mod 9 = 6 Then
                            sbCallRandomFormAd()
                        End If
                    End If
                Catch ex As Exception
                End Try
            End If
        End If
        ' Number of the user's sender numbers close to expiry; a positive count offers the
        ' extension dialog and passes the count to it.
        Dim intRemain As Integer = DBCONN.fnGetExecProcScalar(0, "CS_USER_SENDERNUM_SELECT_EXPIRE", New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY))
        If intRemain > 0 Then
            If FUNC_MSGBOX.ShowMsg("유효기간 만료 예정인 발신번호가 있습니다. 지금 유효기간을 연장하시겠습니까?", vbQuestion + vbYesNo) = DialogResult.Yes Then
                Dim frm As New frmConfigSenderNumAdd(intRemain, True)
                frm.ShowDialog()
            End If
        End If
        ' The spam restriction dialog appears only for the main account (login user key 0) while
        ' the spam warning flag is set.
        If VARS.VARS_LOGIN_SPAMWARN_TF And VARS.VARS_LOGIN_LOGINUSER_KEY = 0 Then sbCallSpamWarn()
    End Sub

    ''' <summary>
    ''' Shows the spam notice and, when the user confirms, asks the server to lift the sending
    ''' restriction. Only a scalar result of 1 clears VARS_LOGIN_SPAMWARN_TF; any other result
    ''' leaves the warning to appear again at the next start-up.
    ''' </summary>
    Private Sub sbCallSpamWarn()
        Dim frm As New frmSpamNotice(Me.Icon, VARS.VARS_LOGIN_USER_NAME)
        If frm.ShowDialog = DialogResult.OK Then
            Try
                If DBCONN.fnGetExecProcScalar(0, "CS_USER_SPAM_UPDATE_RELEASE", New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY)) = 1 Then
                    FUNC_MSGBOX.ShowMsg("스팸 신고로 인한 메시지 발송 제한 조치가 해제되었습니다. 감사합니다.", vbInformation)
                    VARS.VARS_LOGIN_SPAMWARN_TF = False
                End If
            Catch ex As Exception
                FUNC_COMMON.fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub

    Private Sub sbCallRandomFormAd()
        Try
            Dim bnd As New frmPopupBanner(31, VARS.VARS_LOGIN_USER_KEY, Me.Icon)
            ' fnGetFormAd must return a positive value before the banner is shown; any error drops
            ' the ad silently.
            If bnd.fnGetFormAd > 0 Then bnd.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub sbCallInnoPayAd()
        Try
            Dim notice As New frmInnoPayNotice(My.Resources.banner_pc_innopay, "https://www.galnozo.example/innopay.aspx", Me.Icon)
            ' The banner is shown only when the notice reports itself valid; confirming it opens
            ' system settings at section S.
            If notice.fnGetShowValidTF Then
                If notice.ShowDialog() = DialogResult.OK Then
                    sbCallSystem("S")
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub sbCallCidAd()
        Try
            Dim cidad As New frmPopupBannerCid(Me.Icon)
            ' Same pattern for the caller-ID banner; confirming opens system settings at section
            ' G, the page sslCidStatus_Click also opens when CID is not active.
            If cidad.fnGetShowValidTF Then
                If cidad.ShowDialog() = DialogResult.OK Then
                    sbCallSystem("G")
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Restores the window from the values VitaminExit saves. Each setting holds position and size
    ''' as 'position;size', e.g. CONFIG_MAIN_X_WIDTH '100;1200' gives X 100 and width 1200. The
    ''' saved maximized flag or an empty setting maximizes; unparsable values throw into the Catch
    ''' and leave the default window state.
    ''' </summary>
    Private Sub sbFormSizeInit()
        Try
            If My.Settings.CONFIG_MAIN_MAX_TF = True Then
                Me.WindowState = FormWindowState.Maximized
            Else
                If My.Settings.CONFIG_MAIN_X_WIDTH.Length = 0 Or _
                    My.Settings.CONFIG_MAIN_Y_HEIGHT.Length = 0 Then
                    Me.WindowState = FormWindowState.Maximized
                Else
                    Dim intLocationX As Integer = CInt(My.Settings.CONFIG_MAIN_X_WIDTH.Split(";")(0))
                    Dim intLocationY As Integer = CInt(My.Settings.CONFIG_MAIN_Y_HEIGHT.Split(";")(0))
                    Dim intSizeWidth As Integer = CInt(My.Settings.CONFIG_MAIN_X_WIDTH.Split(";")(1))
                    Dim intSizeHeight As Integer = CInt(My.Settings.CONFIG_MAIN_Y_HEIGHT.Split(";")(1))

                    ' Bounding box of all monitors' working areas. The bounds start at 0, so the
                    ' box always contains the origin even when every monitor lies at positive
                    ' coordinates.
                    Dim intScreenMinX As Integer = 0
                    Dim intScreenMaxX As Integer = 0
                    Dim intScreenMinY As Integer = 0
                    Dim intScreenMaxY As Integer = 0
                    For intIdx = 0 To Screen.AllScreens.Count - 1
                        intScreenMinX = Math.Min(intScreenMinX, Screen.AllScreens(intIdx).WorkingArea.X)
                        intScreenMaxX = Math.Max(intScreenMaxX, Screen.AllScreens(intIdx).WorkingArea.X + Screen.AllScreens(intIdx).WorkingArea.Width)
                        intScreenMinY = Math.Min(intScreenMinY, Screen.AllScreens(intIdx).WorkingArea.Y)
                        intScreenMaxY = Math.Max(intScreenMaxY, Screen.AllScreens(intIdx).WorkingArea.Y + Screen.AllScreens(intIdx).WorkingArea.Height)
                    Next

                    ' Clamps the saved position so the window fits inside the box; the right and
                    ' bottom clamps run last and win when both apply. Example: one screen 1920
                    ' wide, saved X 2500 and width 1200 gives X = 1920 - 1200 = 720.
                    If intLocationX < intScreenMinX Then intLocationX = intScreenMinX
                    If intLocationX > intScreenMaxX - intSizeWidth Then intLocationX = intScreenMaxX - intSizeWidth
                    If intLocationY < intScreenMinY Then intLocationY = intScreenMinY
                    If intLocationY > intScreenMaxY - intSizeHeight Then intLocationY = intScreenMaxY - intSizeHeight

                    Me.WindowState = FormWindowState.Normal
                    Me.Location = New Point(intLocationX, intLocationY)
                    Me.Size = New Size(intSizeWidth, intSizeHeight)
                End If

            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows or enables menu entries from the permission flags in VARS. mnuMemberExcelAdd.Enabled
    ''' is assigned twice; the later assignment, which also requires non-test mode, is the one that
    ''' holds.
    ''' </summary>
    Private Sub sbMenuUseInit()
        UcAttendMember1.Visible = My.Settings.CONFIG_MAIN_MEMBER_LIST_TF And VARS.VARS_MENU_ATTEND_TF
        btnAttend.Visible = VARS.VARS_MENU_ATTEND_TF
        btnPayment.Visible = VARS.VARS_MENU_PAYMENT_TF
        btnStatus.Visible = VARS.VARS_MENU_STATUS_TF
        mnuCardAttend.Visible = VARS.VARS_MENU_ATTEND_TF
        mnuKioskAttend.Visible = VARS.VARS_MENU_ATTEND_TF
        mnuMemberExcelAdd.Enabled = VARS.VARS_PERMIT_MEMBER_ADD_TF

        btnSmsRecharge.Enabled = Not VARS.VARS_LOGIN_TEST_MODE_TF
        mnuMemberExcelAdd.Enabled = VARS.VARS_PERMIT_MEMBER_ADD_TF And Not VARS.VARS_LOGIN_TEST_MODE_TF
        mnuPaySmsConfirmReq.Enabled = Not VARS.VARS_LOGIN_TEST_MODE_TF
        mnuMemberLimitAdd.Enabled = Not VARS.VARS_LOGIN_TEST_MODE_TF
    End Sub

    ''' <summary>
    ''' Brings a screen to the front of pnlMainContainer, doing nothing when it is already current.
    ''' Before switching, owned popups named frmDateTermSearch or frmListViewSearch are closed.
    ''' </summary>
    Private Sub sbCallMainMenu(uc As UserControl)
        Try
            If Me.CurrentForm Is Nothing OrElse CType(CurrentForm, UserControl).Name <> uc.Name Then
                For Each frm As Form In OwnedForms
                    If frm.Name = "frmDateTermSearch" Then frm.Close()
                    If frm.Name = "frmListViewSearch" Then frm.Close()
                Next

                ' Lookup is by control Name rather than instance. A screen preloaded by the timer
                ' is found and reused here, and a control is added only when none with that name
                ' is in the panel yet.
                If pnlMainContainer.Controls.Find(uc.Name, False).Count > 0 Then
                    Dim ucSearched As Control = pnlMainContainer.Controls.Find(uc.Name, False)(0)
                    ucSearched.Show()
                    ucSearched.BringToFront()
                    CurrentForm = pnlMainContainer.Controls.Find(uc.Name, False)(0)
                Else
                    pnlMainContainer.Controls.Add(uc)
                    uc.Dock = DockStyle.Fill
                    uc.BringToFront()
                    CurrentForm = uc
                End If
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Member-info counterpart of sbCallMainMenu that also loads data. A positive key and/or a
    ''' non-empty keyword are passed to the screen and trigger fnCallRefresh. Key -100 switches the
    ''' screen to tutorial mode and highlights its button. Key 0 with an empty keyword only brings
    ''' the screen forward.
    ''' </summary>
    Private Sub sbCallMemberInfo(intMemberKey As Integer, strSearchKeyword As String)
        Try
            If Me.CurrentForm Is Nothing OrElse Not CType(CurrentForm, UserControl).Name.Equals("ucMemberInfo") Then
                For Each frm As Form In OwnedForms
                    If frm.Name = "frmDateTermSearch" Then frm.Close()
                    If frm.Name = "frmListViewSearch" Then frm.Close()
                Next

                If pnlMainContainer.Controls.Find("ucMemberInfo", False).Count > 0 Then
                    Dim ucSearched As Control = pnlMainContainer.Controls.Find("ucMemberInfo", False)(0)
                    ucSearched.Show()
                    ucSearched.BringToFront()
                    CurrentForm = pnlMainContainer.Controls.Find("ucMemberInfo", False)(0)
                Else
                    ' Created on demand with its phone-call event routed to MemberPhoneCallKt,
                    ' exactly as the preloading timer creates it.
                    If memberInfo Is Nothing Then
                        memberInfo = New ucMemberInfo
                        AddHandler memberInfo.MemberPhoneCall, New ucMemberInfo.MemberPhoneCallEventHandler(AddressOf MemberPhoneCallKt)
                    End If
                    pnlMainContainer.Controls.Add(memberInfo)
                    memberInfo.Dock = DockStyle.Fill
                    memberInfo.BringToFront()
                    Me.CurrentForm = memberInfo
                End If
            End If
            If intMemberKey > 0 Or strSearchKeyword.Length > 0 Then
                If intMemberKey > 0 Then memberInfo.fnSetMemberKey = intMemberKey
                If strSearchKeyword.Length > 0 Then memberInfo.fnSetSearchKeyword = strSearchKeyword
                memberInfo.fnCallRefresh()
            ElseIf intMemberKey = -100 Then
                memberInfo.fnCallTutorialMode()
                sbInitMenuActive()
                btnMemberInfo.fnSetActiveTF = True
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub frmMainMdi_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 and F7 reach the current screen through late binding; a screen without fnCallRefresh
        ' or fnCallMemberInfoPopup throws, and that exception is ignored.
        If Me.CurrentForm IsNot Nothing Then
            If e.KeyData = Keys.F7 Then
                Try
                    CurrentForm.fnCallMemberInfoPopup()
                Catch ex As Exception
                End Try
            ElseIf e.KeyData = Keys.F5 Then
                Try
                    CurrentForm.fnCallRefresh()
                Catch ex As Exception
                End Try
            End If
        End If

        If e.Alt Then blnAltTF = True

        ' The remaining function keys act the same whatever screen is current; F4 goes through the
        ' same service-block check as the top bar's install-sale entry.
        If e.KeyData = Keys.F2 Then
            UcMainTopNew1.CallMenuVisible()

        ElseIf e.KeyData = Keys.F3 Then
            UcMainTopNew1.CallMemberSearch()

        ElseIf e.KeyData = Keys.F4 Then
            sbCallInstallSale()

        ElseIf e.KeyData = Keys.F10 Then
            UcMainTopNew1.CallHeadList()

        ElseIf e.KeyData = Keys.F11 Then
            ' For user key 1 or an admin, F11 and F12 resize the window instead of opening My Page
            ' or system settings. F11 keeps the width and sets the height to two thirds of it,
            ' e.g. width 1500 gives height 1000.
            If VARS.VARS_LOGIN_USER_KEY = 1 Or VARS.VARS_ADMIN_TF Then
                Me.Size = New Size(Me.Size.Width, Me.Size.Width / 3 * 2)
                FUNC_MSGBOX.ShowMsg("3:2 비율로 사이즈 조정 완료" + vbCrLf + "(" & Me.Size.Width & " × " & Me.Size.Height & ")", vbInformation)
            Else
                sbCallMyPage()
            End If

        ElseIf e.KeyData = Keys.F12 Then
            If VARS.VARS_LOGIN_USER_KEY = 1 Or VARS.VARS_ADMIN_TF Then
                Me.Size = New Size(1024, 768)
                FUNC_MSGBOX.ShowMsg("1024×768 사이즈 조정 완료", vbInformation)
            Else
                sbCallSystem()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the highlight on every side-menu button; each menu handler calls this before marking
    ''' its own button, so at most one button stays lit.
    ''' </summary>
    Private Sub sbInitMenuActive()
        btnHome.fnSetActiveTF = False
        btnCommunity.fnSetActiveTF = False
        btnMemberInfo.fnSetActiveTF = False
        btnMemberList.fnSetActiveTF = False
        btnMessage.fnSetActiveTF = False
        btnInBody.fnSetActiveTF = False
        btnLocker.fnSetActiveTF = False
        btnReserve.fnSetActiveTF = False
        btnAttend.fnSetActiveTF = False
        btnPayment.fnSetActiveTF = False
        btnStatus.fnSetActiveTF = False
        btnTool.fnSetActiveTF = False
        btnSmsRecharge.fnSetActiveTF = False
        btnCustomer.fnSetActiveTF = False
    End Sub

    Private Sub btnHome_MenuClick() Handles btnHome.MenuClick
        sbCallHome()
    End Sub

    ''' <summary>
    ''' Home is created once and reused; this also runs at every start-up.
    ''' </summary>
    Private Sub sbCallHome()
        If home Is Nothing Then home = New ucHome
        sbInitMenuActive()
        btnHome.fnSetActiveTF = True
        sbCallMainMenu(home)
    End Sub

    Private Sub btnCommunity_MenuClick() Handles btnCommunity.MenuClick
        If community Is Nothing Then community = New ucCommunityList
        sbInitMenuActive()
        btnCommunity.fnSetActiveTF = True
        sbCallMainMenu(community)
    End Sub

    ''' <summary>
    ''' Goes through sbCallMemberInfo with key 0 and an empty keyword, which only brings the screen
    ''' forward without loading a member.
    ''' </summary>
    Private Sub btnMemberInfo_MenuClick() Handles btnMemberInfo.MenuClick
        sbInitMenuActive()
        btnMemberInfo.fnSetActiveTF = True
        sbCallMemberInfo(0, "")
    End Sub

    Private Sub btnMemberList_MenuClick() Handles btnMemberList.MenuClick
        If memberList Is Nothing Then memberList = New ucMemberList
        sbInitMenuActive()
        btnMemberList.fnSetActiveTF = True
        sbCallMainMenu(memberList)
    End Sub

    ''' <summary>
    ''' Opens a separate non-modal member window owned by this form, independent of the member-info
    ''' screen in the panel.
    ''' </summary>
    Private Sub sbMemberInfoPopup(intMemberKey As Integer)
        Try
            Dim frm As New frmMemberInfo(intMemberKey)
            frm.Owner = Me
            frm.Show()
            frm.BringToFront()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' A member picked in the search dialog opens in the popup window, not in the member-info
    ''' screen.
    ''' </summary>
    Private Sub UcMainTopNew1_Search() Handles UcMainTopNew1.Search
        Try
            Dim frm As New frmMemberSearch("")
            If frm.ShowDialog = DialogResult.OK Then
                sbMemberInfoPopup(frm.fnGetMemberKey)
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub UcMainTopNew1_InstallSale() Handles UcMainTopNew1.InstallSale
        sbCallInstallSale()
    End Sub

    ''' <summary>
    ''' A service block logs the user out at once. Otherwise the runtime status screen is shown with
    ''' no menu button highlighted.
    ''' </summary>
    Private Sub sbCallInstallSale()
        If FUNC_SMS.fnGetServiceBlock Then
            FUNC_MSGBOX.ShowMsg("시스템 접속 문제가 발생하였습니다. 자동 로그아웃됩니다.", MsgBoxStyle.Critical)
            sbCallLogout()
        Else
            If runtimeStatus Is Nothing Then runtimeStatus = New ucMemberRuntimeStatus
            sbInitMenuActive()
            sbCallMainMenu(runtimeStatus)
        End If
    End Sub

    Private Sub btnMessage_MenuClick() Handles btnMessage.MenuClick
        ' Service-block guard shared with the other message-related entries: a block logs out and
        ' stops here.
        If FUNC_SMS.fnGetServiceBlock Then
            FUNC_MSGBOX.ShowMsg("시스템 접속 문제가 발생하였습니다. 자동 로그아웃됩니다.", MsgBoxStyle.Critical)
            sbCallLogout()
            Exit Sub
        End If
        If sms Is Nothing Then
            sms = New ucSms
            AddHandler sms.MemberPhoneCall, New ucSms.MemberPhoneCallEventHandler(AddressOf MemberPhoneCallKt)
        End If
        sbInitMenuActive()
        btnMessage.fnSetActiveTF = True
        sbCallMainMenu(sms)
    End Sub

    Private Sub btnInBody_MenuClick() Handles btnInBody.MenuClick
        If inbody Is Nothing Then inbody = New ucBodyList
        sbInitMenuActive()
        btnInBody.fnSetActiveTF = True
        sbCallMainMenu(inbody)
    End Sub

    Private Sub btnLocker_MenuClick() Handles btnLocker.MenuClick
        If locker Is Nothing Then locker = New ucLockerList
        sbInitMenuActive()
        btnLocker.fnSetActiveTF = True
        sbCallMainMenu(locker)
    End Sub

    Private Sub btnReserve_MenuClick() Handles btnReserve.MenuClick
        If reserve Is Nothing Then
            reserve = New ucReserveList
            AddHandler reserve.MemberPhoneCall, New ucReserveList.MemberPhoneCallEventHandler(AddressOf MemberPhoneCallKt)
        End If
        sbInitMenuActive()
        btnReserve.fnSetActiveTF = True
        sbCallMainMenu(reserve)
    End Sub

    Private Sub btnAttend_MenuClick() Handles btnAttend.MenuClick
        If attend Is Nothing Then
            attend = New ucAttendList
            AddHandler attend.MemberPhoneCall, New ucAttendList.MemberPhoneCallEventHandler(AddressOf MemberPhoneCallKt)
        End If
        sbInitMenuActive()
        btnAttend.fnSetActiveTF = True
        sbCallMainMenu(attend)
    End Sub

    Private Sub btnPayment_MenuClick() Handles btnPayment.MenuClick
        If payment Is Nothing Then
            payment = New ucPaymentList
            AddHandler payment.MemberPhoneCall, New ucPaymentList.MemberPhoneCallEventHandler(AddressOf MemberPhoneCallKt)
        End If
        sbInitMenuActive()
        btnPayment.fnSetActiveTF = True
        sbCallMainMenu(payment)
    End Sub

    Private Sub btnStatus_MenuClick() Handles btnStatus.MenuClick
        ' Status, tool and customer buttons only open their context menus beside the button; the
        ' menu items pick the screen or dialog.
        cmsStatus.Show(btnStatus, New Point(btnStatus.Width, 10))
    End Sub

    Private Sub mnuStatusMember_Click(sender As Object, e As EventArgs) Handles mnuStatusMember.Click
        If statusMember Is Nothing Then statusMember = New ucStatusMember
        sbInitMenuActive()
        btnStatus.fnSetActiveTF = True
        sbCallMainMenu(statusMember)
    End Sub

    Private Sub mnuStatusPayment_Click(sender As Object, e As EventArgs) Handles mnuStatusPayment.Click
        If statusPayment Is Nothing Then statusPayment = New ucStatusPayment
        sbInitMenuActive()
        btnStatus.fnSetActiveTF = True
        sbCallMainMenu(statusPayment)
    End Sub

    Private Sub btnTool_MenuClick() Handles btnTool.MenuClick
        cmsTool.Show(btnTool, New Point(btnTool.Width, 10))
    End Sub

    Private Sub mnuCardAttend_Click(sender As Object, e As EventArgs) Handles mnuCardAttend.Click
        ' Default form instances are shown and activated, so repeated clicks reuse the same
        ' window.
        frmAutoAttendCheck.Show()
        frmAutoAttendCheck.Activate()
    End Sub

    Private Sub mnuKioskAttend_Click(sender As Object, e As EventArgs) Handles mnuKioskAttend.Click
        frmKiosk.Show()
        frmKiosk.Activate()
    End Sub

    Private Sub mnuKioskReserve_Click(sender As Object, e As EventArgs) Handles mnuKioskReserve.Click
        frmKioskReserve.Show()
        frmKioskReserve.Activate()
    End Sub

    Private Sub mnuMemberExcelAdd_Click(sender As Object, e As EventArgs) Handles mnuMemberExcelAdd.Click
        ' Here a service block only shows the message and returns, without the logout that the
        ' other guarded entries perform.
        If FUNC_SMS.fnGetServiceBlock Then
            FUNC_MSGBOX.ShowMsg("시스템 접속 문제가 발생하였습니다. 자동 로그아웃됩니다.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Try
            Dim frmMemberAdd As New frmMemberAddByExcel("")
            frmMemberAdd.ShowDialog()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnSmsRecharge_MenuClick() Handles btnSmsRecharge.MenuClick
        sbCallSmsRecharge()
    End Sub

    ''' <summary>
    ''' The recharge button stays lit only while the payment request runs, and Finally always clears
    ''' it. The balance label refreshes only when sbSmsPayReq returns True.
    ''' </summary>
    Private Sub sbCallSmsRecharge()
        If FUNC_SMS.fnGetServiceBlock Then
            FUNC_MSGBOX.ShowMsg("시스템 접속 문제가 발생하였습니다. 자동 로그아웃됩니다.", MsgBoxStyle.Critical)
            sbCallLogout()
            Exit Sub
        End If
        Try
            sbInitMenuActive()
            btnSmsRecharge.fnSetActiveTF = True
            If FUNC_SMS.sbSmsPayReq(0, "") Then sbUpdateUseInfo()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            btnSmsRecharge.fnSetActiveTF = False
        End Try
    End Sub

    Private Sub btnCustomer_MenuClick() Handles btnCustomer.MenuClick
        cmsCustomer.Show(btnCustomer, New Point(btnCustomer.Width, 10))
    End Sub

    Private Sub mnuCustomerHome_Click(sender As Object, e As EventArgs) Handles mnuCustomerHome.Click
        If customerCenter Is Nothing Then customerCenter = New ucCustomerCenter
        sbInitMenuActive()
        btnCustomer.fnSetActiveTF = True
        sbCallMainMenu(customerCenter)
    End Sub

    Private Sub mnuPaySmsConfirmReq_Click(sender As Object, e As EventArgs) Handles mnuPaySmsConfirmReq.Click
        Dim frmAlimi As New frmPaySmsConfirmReq
        frmAlimi.ShowDialog()
    End Sub

    Private Sub mnuBankInfoView_Click(sender As Object, e As EventArgs) Handles mnuBankInfoView.Click
        Dim frm As New frmCalroFenBankView(31, "", 0, My.Resources.galnozo_icon)
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Paid release of the member limit, run as a chain of modal dialogs where each step continues
    ''' only on OK: price selection, payer details, payment method, then the bank-account view or
    ''' the payment result. A Yes from the first dialog starts real-name authentication instead.
    ''' </summary>
    Private Sub mnuMemberLimitAdd_Click(sender As Object, e As EventArgs) Handles mnuMemberLimitAdd.Click
        Try
            Dim frmRealName As New frmMemberLimitReleasePay
            Dim dlgResult As DialogResult = frmRealName.ShowDialog()
            If dlgResult = DialogResult.OK Then
                Dim frm As New frmSmsPayStep2("")
                If frm.ShowDialog = DialogResult.OK Then
                    Dim frm3 As New frmSmsPayStep3(frm.fnGetUserName, frm.fnGetUserMobile, frm.fnGetUserEmail, "limit", "회원 제한 해제", frmRealName.fnGetPayPrice, False)
                    frm3.LimitIdx = frmRealName.fnGetLimitIdx
                    If frm3.ShowDialog = DialogResult.OK Then
                        Dim strPayMethod = frm3.fnGetPayMethod
                        ' The bank-transfer method ends with the account view for the payer name
                        ' and price; no payment check follows on this path.
                        If strPayMethod = "무통장" Then
                            Dim frm4 As New frmCalroFenBankView(frm.fnGetUserName, frmRealName.fnGetPayPrice, My.Resources.galnozo_icon)
                            frm4.ShowDialog()
                        Else
                            Dim frm4 As New frmSmsPayResult(frm3.fnGetPayKey, frm.fnGetUserName, frm.fnGetUserMobile, "회원 제한 해제", frmRealName.fnGetPayPrice, frm3.fnGetPayReqUrl)
                            frm4.ShowDialog()
                            Try
                                ' After the result window closes, the pay key is looked up on the
                                ' server; a positive data key means the payment was recorded.
                                ' Lookup errors are ignored without any message.
                                Dim intPayDataKey As Integer = DBCONN.fnGetExecProcScalar(1, "CO_CALROFEN..CS_PAY_SELECT_PAYCHECK",
                                               New SqlClient.SqlParameter("@ProjectKey", 31),
                                               New SqlClient.SqlParameter("@PayKey", frm3.fnGetPayKey))
                                If intPayDataKey > 0 Then
                                    FUNC_MSGBOX.ShowMsg("결제가 완료되었습니다. 감사합니다.", MsgBoxStyle.Information)
                                Else
                                    FUNC_MSGBOX.ShowMsg("결제 처리가 되지 않았습니다.", MsgBoxStyle.Information)
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    End If
                End If
            ElseIf dlgResult = DialogResult.Yes Then
                FUNC_SMS.fnAuthRealName(0, "")
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub mnuPaySmsRefundReq_Click(sender As Object, e As EventArgs) Handles mnuPaySmsRefundReq.Click
        Try
            Dim frm As New frmPaySmsRefundReq
            frm.ShowDialog()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub mnuTutorial_Click(sender As Object, e As EventArgs) Handles mnuTutorial.Click
        sbCallTutorial()
    End Sub

    ''' <summary>
    ''' Walks the visible menu buttons in order with one reused modal message box; hidden buttons
    ''' are skipped. For each step the button is marked, the box is placed at x 124 in pnlMainMenu
    ''' coordinates level with the button, and the mark is cleared after the box closes.
    ''' </summary>
    Private Sub sbCallTutorial()
        Dim frm As New frmTutorialMessage
        If btnHome.Visible Then
            btnHome.fnSetTutorialTF = True
            frm.fnSetMessage("[홈] 화면은 요약 정보를 제공하는 화면입니다. 엔트로FIT 시작시 항상 표시되는 화면입니다.")
            frm.Location = pnlMainMenu.PointToScreen(New Point(124,
                                btnHome.Location.Y))
            frm.ShowDialog()
            btnHome.fnSetTutorialTF = False
        End If

        If btnCommunity.Visible Then
            btnCommunity.fnSetTutorialTF = True
            frm.fnSetMessage("[업무]에서 일반적인 운영에 필요한 일정, 메모, 업무일지의 기능을 간단하게 제공하고 있습니다.")
            frm.Location = pnlMainMenu.PointToScreen(New Point(124,
                                btnCommunity.Location.Y))
            frm.ShowDialog()
            btnCommunity.fnSetTutorialTF = False
        End If

        If btnMemberInfo.Visible Then
            btnMemberInfo.fnSetTutorialTF = True
            frm.fnSetMessage("[회원 정보]는 회원 등록 및 회원 상세 정보 조회가 가능하며, 프로그램, 예약 등의 정보를 입력할 수 있습니다.")
            frm.Location = pnlMainMenu.PointToScreen(New Point(124,
                                btnMemberInfo.Location.Y))
            frm.ShowDialog()
            btnMemberInfo.fnSetTutorialTF = False
        End If

        If btnMemberList.Visible Then
            btnMemberList.fnSetTutorialTF = True
            frm.fnSetMessage("[회원 조회]는 등록한 회원을 리스트 형태로 조회할 수 있습니다.")
            frm.Location = pnlMainMenu.PointToScreen(New Point(124,
                                btnMemberList.Location.Y))
            frm.ShowDialog()
            btnMemberList.fnSetTutorialTF = False
        End If

        If btnMessage.Visible Then
            btnMessage.fnSetTutorialTF = True
            frm.fnSetMessage("[메시지]에서 문자를 전송하고, 메시지 전송 현황 확인 및 통화 내역을 확인할 수 있습니다.")
            frm.Location = pnlMainMenu.PointToScreen(New Point(124,
                                btnMessage.Location.Y))
            frm.ShowDialog()
            btnMessage.fnSetTutorialTF = False
        End If

        ' The five list menus share one step, anchored at the InBody button, shown when any of
        ' them is visible.
        If btnReserve.Visible Or btnInBody.Visible Or btnLocker.Visible Or btnAttend.Visible Or btnPayment.Visible Then
            btnReserve.fnSetTutorialTF = True
            btnInBody.fnSetTutorialTF = True
            btnLocker.fnSetTutorialTF = True
            btnAttend.fnSetTutorialTF = True
            btnPayment.fnSetTutorialTF = True
            frm.fnSetMessage("회원 정보에서 등록한 인바디, 사물함, 예약, 출입, 회계의 내용은 각 메뉴에서 보다 다양한 형태로 조회할 수 있습니다.")
            frm.Location = pnlMainMenu.PointToScreen(New Point(124,
                                btnInBody.Location.Y))
            frm.ShowDialog()
            btnReserve.fnSetTutorialTF = False
            btnInBody.fnSetTutorialTF = False
            btnLocker.fnSetTutorialTF = False
            btnAttend.fnSetTutorialTF = False
            btnPayment.fnSetTutorialTF = False
        End If


        If btnTool.Visible Then
            btnTool.fnSetTutorialTF = True
            frm.fnSetMessage("[도구]에는 자동 출결을 위한 키오스크 기능 및 엑셀을 이용한 일괄 회원 등록 기능이 포함되어 있습니다.")
            frm.Location = pnlMainMenu.PointToScreen(New Point(124,
                                btnTool.Location.Y))
            frm.ShowDialog()
            btnTool.fnSetTutorialTF = False
        End If

        If btnSmsRecharge.Visible Then
            btnSmsRecharge.fnSetTutorialTF = True
            frm.fnSetMessage("문자 및 카카오톡 메시지를 전송하기 위해서 [충전]에서 잔액을 충전한 후 사용량에 따라 차감됩니다.")
            frm.Location = pnlMainMenu.PointToScreen(New Point(124,
                                btnSmsRecharge.Location.Y))
            frm.ShowDialog()
            btnSmsRecharge.fnSetTutorialTF = False
        End If

        ' This step opens the real member-info screen in tutorial mode through key -100 instead of
        ' a message box.
        If btnMemberInfo.Visible Then
            btnMemberInfo.fnSetTutorialTF = True
            sbCallMemberInfo(-100, "")
            btnMemberInfo.fnSetTutorialTF = False
        End If

        If btnCustomer.Visible Then
            btnCustomer.fnSetTutorialTF = True
            frm.fnSetMessage("마지막으로 [고객센터]에서 엔트로FIT 이용 문의 및 최신 업데이트 소식을 접할 수 있습니다. 감합니다.")
            frm.Location = pnlMainMenu.PointToScreen(New Point(124,
                                btnCustomer.Location.Y))
            frm.ShowDialog()
            btnCustomer.fnSetTutorialTF = False
        End If
    End Sub

    Private Sub mnuVCrmHomepage_Click(sender As Object, e As EventArgs) Handles mnuVCrmHomepage.Click
        RcUserLib.fnShowWebPage("https://www.galnozo.example")
    End Sub

    Private Sub mnuVCrmKakao_Click(sender As Object, e As EventArgs) Handles mnuVCrmKakao.Click
        RcUserLib.fnShowWebPage("https://plus.kakao.com/home/@efit")
    End Sub

    Private Sub mnuVCrmManual_Click(sender As Object, e As EventArgs) Handles mnuVCrmManual.Click
        RcUserLib.fnShowWebPage("https://manual.galnozo.example/PostList?categoryNo=35")
    End Sub

    Private Sub UcMainTopNew1_MenuVisibleChange() Handles UcMainTopNew1.MenuVisibleChange
        pnlMainMenu.Visible = Not pnlMainMenu.Visible
    End Sub

    Private Sub UcMainTopNew_Logout() Handles UcMainTopNew1.Logout
        sbCallLogout()
    End Sub

    ''' <summary>
    ''' Ends the session and re-runs start-up for the next login. The timer and attendance windows
    ''' stop first and the CID control logs out. Every screen control is then disposed and its field
    ''' nulled so the next session rebuilds it, and the login globals and auto-login are cleared
    ''' before the login dialog appears.
    ''' </summary>
    Private Sub sbCallLogout()
        Try
            FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "로그아웃(" & My.Computer.Name & ")", 0)
            TimerSmsCheck.Stop()
            If frmAutoAttendCheck.Visible Then frmAutoAttendCheck.Close()
            If frmKiosk.Visible Then frmKiosk.Close()
            ' The caller-ID control logs out with the user; the next login's sbCidInit adds a new one.
            If axKt IsNot Nothing Then axKt.Logout() : axKt.Dispose() : axKt = Nothing
            If axLG IsNot Nothing Then axLG.Dispose() : axLG = Nothing

            ' Controls are copied to an array because Clear empties the collection; disposing from
            ' the copy reaches every screen, including preloaded ones that were never shown.
            Dim arrScreens(pnlMainContainer.Controls.Count - 1) As Control
            pnlMainContainer.Controls.CopyTo(arrScreens, 0)
            pnlMainContainer.Controls.Clear()
            For Each ctlScreen As Control In arrScreens
                ctlScreen.Dispose()
            Next
            CurrentForm = Nothing
            home = Nothing
            community = Nothing
            memberInfo = Nothing
            memberList = Nothing
            sms = Nothing
            inbody = Nothing
            locker = Nothing
            reserve = Nothing
            attend = Nothing
            payment = Nothing
            statusMember = Nothing
            statusPayment = Nothing
            runtimeStatus = Nothing
            customerCenter = Nothing

            VARS.VARS_LOGIN_USER_KEY = 0
            VARS.VARS_LOGIN_LOGINUSER_KEY = 0
            VARS.VARS_LOGIN_USER_NAME = ""
            VARS.VARS_LOGIN_USER_TEL = ""
            VARS.VARS_LOGIN_USER_MOBILE = ""
            VARS.VARS_LOGIN_USER_REGID = ""
            VARS.VARS_LOGIN_COUNT = 0
            My.Settings.CONFIG_AUTO_LOGIN_TF = ""
            My.Settings.Save()
            Dim frm As New frmLogin
            ' The main window stays hidden while the login dialog is open, and FormClosing skips
            ' the exit prompt while it is hidden. Only an OK login restarts and shows the form;
            ' any other result leaves it hidden.
            Me.Visible = False
            If frm.ShowDialog() = DialogResult.OK Then
                sbVitaminFitStart()
                Me.Show()
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub frmMainMdi_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Confirmation is asked only when the user closes the visible window; any other close
        ' reason, or a hidden window, closes without the prompt and without VitaminExit.
        If Me.Visible AndAlso e.CloseReason = CloseReason.UserClosing Then
            If FUNC_MSGBOX.ShowMsg("엔트로FIT을 종료하시겠습니까?", vbQuestion + vbYesNo) = DialogResult.Yes Then
                VitaminExit()
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Logs the exit, then saves window geometry in the 'position;size' form that sbFormSizeInit
    ''' reads. A minimized window saves nothing, so the earlier geometry is kept; a maximized one
    ''' saves the flag and empties both strings.
    ''' </summary>
    Private Sub VitaminExit()
        Try
            FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, "프로그램 종료(" & My.Computer.Name & ")", 0)
            TimerSmsCheck.Stop()

            If Me.WindowState <> FormWindowState.Minimized Then
                If Me.WindowState = FormWindowState.Maximized Then
                    My.Settings.CONFIG_MAIN_MAX_TF = True
                    My.Settings.CONFIG_MAIN_X_WIDTH = ""
                    My.Settings.CONFIG_MAIN_Y_HEIGHT = ""
                Else
                    My.Settings.CONFIG_MAIN_MAX_TF = False
                    My.Settings.CONFIG_MAIN_X_WIDTH = Me.Location.X.ToString() & ";" & Me.Size.Width.ToString
                    My.Settings.CONFIG_MAIN_Y_HEIGHT = Me.Location.Y.ToString() & ";" & Me.Size.Height.ToString
                End If
                My.Settings.Save()
            End If

            ' ExitThread ends the message loop on this thread and closes the windows on it, which
            ' ends the application run.
            Application.ExitThread()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' SeedMenu goes to the dialog unchanged; an empty string is passed when none is given.
    ''' </summary>
    Private Sub sbCallMyPage(Optional SeedMenu As String = "")
        Try
            Dim frm As New frmConfigMyPage(SeedMenu)
            frm.ShowDialog()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub sbCallSystem(Optional SeedMenu As String = "")
        Try
            Dim frm As New frmConfigSystem(SeedMenu)
            frm.ShowDialog()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the log box at about 1000 lines: once past that, the text before the first line break
    ''' is cut, so the oldest line goes before the new timestamped line is appended.
    ''' </summary>
    Private Sub fnUpdateLog(strMessage As String)
        If txtLog.Text.Split(vbCr).Length > 1000 Then txtLog.Text = txtLog.Text.Substring(txtLog.Text.IndexOf(vbCrLf))
        txtLog.AppendText(Now.ToString("HH:mm:ss") + vbTab + strMessage + vbCrLf)
    End Sub

    ''' <summary>
    ''' Reads the message balance and shows it with thousands separators, in orange red below 5000:
    ''' e.g. 4800 is orange red, 5000 is black.
    ''' </summary>
    Private Sub sbUpdateUseInfo()
        Dim intSmsMoney As Integer = FUNC_SMS.fnGetSmsMoney()
        sslRemaindSms.Image = imgCid.Images(4)
        sslRemaindSms.Text = "문자 " & RcUserLib.fnFormatComma(intSmsMoney.ToString) & "원"
        If intSmsMoney < 5000 Then
            sslRemaindSms.ForeColor = Color.OrangeRed
        Else
            sslRemaindSms.ForeColor = Color.Black
        End If
    End Sub

    Private Sub sslRemaindSms_Click(sender As Object, e As EventArgs) Handles sslRemaindSms.Click
        ' The balance label is a shortcut to recharge, disabled in test mode like the recharge
        ' button.
        If Not VARS.VARS_LOGIN_TEST_MODE_TF Then sbCallSmsRecharge()
    End Sub

    Private Sub sslCidStatus_Click(sender As Object, e As EventArgs) Handles sslCidStatus.Click
        ' With setting A and an open CID session the click goes to the KTPCBiz control's
        ' SetMyInfo; in every other case system settings open at section G.
        If VAR_CID_OPEN And My.Settings.CONFIG_CID_USEDIV.ToUpper = "A" Then
            axKt.SetMyInfo()
        Else
            sbCallSystem("G")
        End If
    End Sub

    Private Sub lblCompanyZalsanix_Click(sender As Object, e As EventArgs) Handles lblCompanyZalsanix.Click
        RcUserLib.fnShowWebPage("http://www.examplesoft.example")
    End Sub

    Private Sub frmCardRead(strCardNumber As String)
        ' Card reads from the auto-attendance window are forwarded only while frmCard is open,
        ' otherwise they are dropped.
        If frmCard.Visible Then frmCard.fnSetCardNumber(strCardNumber)
    End Sub

    ''' <summary>
    ''' Shared by the attendance events and the notify handler. Refreshes the side attendance list
    ''' and the runtime status screen when they exist, then shows the member in the member-info
    ''' screen.
    ''' </summary>
    Private Sub frmMemberAttend(intMemberKey As Integer)
        If UcAttendMember1.Visible Then UcAttendMember1.UpdateListMember()
        If runtimeStatus IsNot Nothing Then runtimeStatus.Refresh()
        sbInitMenuActive()
        btnMemberInfo.fnSetActiveTF = True
        sbCallMemberInfo(intMemberKey, "")
    End Sub

    ''' <summary>
    ''' Periodic work for the whole form. Each pass refreshes the home screen when it is current,
    ''' preloads screens while the app is in the background and may show the zero-balance ad. It
    ''' also runs the slotted server and balance checks, starts the member status job and, at
    ''' 06:00:00, resets the daily flags.
    ''' </summary>
    Private Sub TimerSmsCheck_Tick(sender As Object, e As EventArgs) Handles TimerSmsCheck.Tick

        ' Checking the type name first keeps the DirectCast to ucHome valid.
        If CurrentForm IsNot Nothing AndAlso CurrentForm.GetType.Name.IndexOf("ucHome") > -1 Then
            DirectCast(CurrentForm, ucHome).sbUpdateComplete()
        End If

        If blnMdiFormActiveTF = False Then
            Dim strForgroundWindow As String = ""
            Try
                strForgroundWindow = RcWin.GetForgroundWindowTitle
            Catch ex As Exception
            End Try

            ' Preloading runs only when the foreground window title does not contain this
            ' process's name. A failed title read leaves an empty title, which also counts as
            ' background.
            If strForgroundWindow.IndexOf(Process.GetCurrentProcess.ProcessName) = -1 Then
                ' One step per tick, 20 steps in all. Only even steps 2 to 16 build a screen, so
                ' up to eight screens are created, one every two ticks, each only if its menu
                ' button is visible and its field is still Nothing. They are added without
                ' BringToFront, and sbCallMainMenu later finds them by Name.
                If intPreLoading < 20 Then
                    Try
                        Me.Cursor = Cursors.WaitCursor
                        Select Case intPreLoading
                            Case 2
                                If btnMemberInfo.Visible Then
                                    If memberInfo Is Nothing Then
                                        memberInfo = New ucMemberInfo
                                        memberInfo.SendToBack()
                                        memberInfo.Dock = DockStyle.Fill
                                        AddHandler memberInfo.MemberPhoneCall, New ucMemberInfo.MemberPhoneCallEventHandler(AddressOf MemberPhoneCallKt)
                                        pnlMainContainer.Controls.Add(memberInfo)
                                    End If
                                End If
                            Case 4
                                If btnMemberList.Visible Then
                                    If memberList Is Nothing Then
                                        memberList = New ucMemberList
                                        memberList.SendToBack()
                                        memberList.Dock = DockStyle.Fill
                                        pnlMainContainer.Controls.Add(memberList)
                                    End If
                                End If
                            Case 6
                                If btnInBody.Visible Then
                                    If inbody Is Nothing Then
                                        inbody = New ucBodyList
                                        inbody.SendToBack()
                                        inbody.Dock = DockStyle.Fill
                                        pnlMainContainer.Controls.Add(inbody)
                                    End If
                                End If
                            Case 8
                                If btnLocker.Visible Then
                                    If locker Is Nothing Then
                                        locker = New ucLockerList
                                        locker.SendToBack()
                                        locker.Dock = DockStyle.Fill
                                        pnlMainContainer.Controls.Add(locker)
                                    End If
                                End If
                            Case 10
                                If btnAttend.Visible Then
                                    If attend Is Nothing Then
                                        attend = New ucAttendList
                                        attend.SendToBack()
                                        attend.Dock = DockStyle.Fill
                                        AddHandler attend.MemberPhoneCall, New ucAttendList.MemberPhoneCallEventHandler(AddressOf MemberPhoneCallKt)
                                        pnlMainContainer.Controls.Add(attend)
                                    End If
                                End If
                            Case 12
                                If btnPayment.Visible Then
                                    If payment Is Nothing Then
                                        payment = New ucPaymentList
                                        payment.SendToBack()
                                        payment.Dock = DockStyle.Fill
                                        AddHandler payment.MemberPhoneCall, New ucPaymentList.MemberPhoneCallEventHandler(AddressOf MemberPhoneCallKt)
                                        pnlMainContainer.Controls.Add(payment)
                                    End If
                                End If
                            Case 14
                                If btnMessage.Visible Then
                                    If sms Is Nothing Then
                                        sms = New ucSms
                                        sms.SendToBack()
                                        sms.Dock = DockStyle.Fill
                                        AddHandler sms.MemberPhoneCall, New ucSms.MemberPhoneCallEventHandler(AddressOf MemberPhoneCallKt)
                                        pnlMainContainer.Controls.Add(sms)
                                    End If
                                End If
                            Case 16
                                If btnCommunity.Visible Then
                                    If community Is Nothing Then
                                        community = New ucCommunityList
                                        community.SendToBack()
                                        community.Dock = DockStyle.Fill
                                        pnlMainContainer.Controls.Add(community)
                                    End If
                                End If
                        End Select
                    Catch ex As Exception
                    Finally
                        Me.Cursor = Cursors.Default
                    End Try
                    intPreLoading += 1
                End If
            End If
        End If

        ' Zero-balance ad, subject to: this window active, not test mode,
        ' VARS_KSNET.VAR_KSNET_VALID_TF False, not shown since the last 06:00 reset, and more than
        ' 30 logins. It is checked at second 0 of each minute from 10:00 to 22:59 and shown only
        ' when the balance is exactly 0.
        If blnMdiFormActiveTF AndAlso VARS.VARS_LOGIN_TEST_MODE_TF = False _
            AndAlso VARS_KSNET.VAR_KSNET_VALID_TF = False _
            AndAlso blnNewAdverTF = False _
            AndAlso VARS.VARS_LOGIN_COUNT > 30 Then

            If Now.Hour >= 10 And Now.Hour <= 22 Then
                If Now.Second = 0 Then
                    If FUNC_SMS.fnGetSmsMoney() = 0 Then
                        blnNewAdverTF = True
                        sbPopupAdver()
                    End If
                End If
            End If
        End If

        '초단위 체크
        If Now.Second = VARS.VARS_LOGIN_USER_KEY Mod 10 Then
            '분단위 체크
            If Now.Minute Mod 20 = VARS.VARS_LOGIN_USER_KEY Mod 20 Then
                ' Each user key gets its own slot: the second must equal key Mod 10 and the minute
                ' Mod 20 must equal key Mod 20. Example: key 123 runs the server status check at
                ' second 3 of minutes 3, 23 and 43.
                sbServerStatusCheck()
            End If

            '10시부터 22시까지 10분단위 체크
            If Now.Hour >= 10 And Now.Hour <= 22 Then
                If VARS.VARS_LOGIN_NAME_AUTH_TF Then
                    ' Balance refresh for name-authenticated users between 10:00 and 22:59 when
                    ' minute Mod 10 equals key Mod 10; key 123 refreshes at second 3 of minutes 3,
                    ' 13, 23 and so on.
                    If Now.Minute Mod 10 = VARS.VARS_LOGIN_USER_KEY Mod 10 Then
                        sbUpdateUseInfo()
                    End If
                End If
            End If
        End If

        ' Starts the member status job whenever the flag is set and the worker is idle; the flag
        ' is cleared first, so each setting of the flag starts it once.
        If blnMemberSecedeCheckTF And Not BackgroundWorker2.IsBusy Then
            blnMemberSecedeCheckTF = False
            BackgroundWorker2.RunWorkerAsync()
        End If

        ' Daily reset at exactly 06:00:00: re-arms the zero-balance ad and the member status job
        ' and refreshes the balance. A tick has to land in that second for the reset to happen.
        If Now.Hour = 6 And Now.Minute = 0 And Now.Second = 0 Then
            blnNewAdverTF = False
            blnMemberSecedeCheckTF = True
            sbUpdateUseInfo()
        End If
    End Sub

    Private Sub sbPopupAdver()
        Try
            ' Ad window placed for a 300 by 280 size at the bottom-right of the primary working
            ' area with a 5-pixel margin; TopMost only when the main window is not active.
            Dim frm As New frmAdverPopup("엔트로FIT", Me.Icon, 11) With {.TopMost = Not blnMdiFormActiveTF}
            frm.Location = New Point(Screen.PrimaryScreen.WorkingArea.Width - 300 - 5,
                                     Screen.PrimaryScreen.WorkingArea.Height - 280 - 5)
            frm.Owner = Me
            frm.Show()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reacts to the server status result: OFF shows a message box, NOTICE and UNABLE open the
    ''' status popup, LOGOUT exits the program. Any other result, or any exception, does nothing.
    ''' </summary>
    Private Sub sbServerStatusCheck()
        Try
            Dim svrstatus As RcServerStatus.ServerStatus = RcServerStatus.fnServerStatusCheck(80)
            Select Case svrstatus.Result
                Case "OFF"
                    MsgBox("현재 서버가 OFF된 상태입니다. 자세한 내용은 공지를 참고하여 주시기 바랍니다.", MsgBoxStyle.Critical)
                Case "NOTICE", "UNABLE"
                    Dim status As New frmServerStatusPopup(Me.Icon, svrstatus)
                    If status.ShowDialog = DialogResult.OK Then
                    End If
                Case "LOGOUT"
                    FUNC_MSGBOX.ShowMsg("서버 점검을 위하여 프로그램이 자동으로 종료합니다.", MsgBoxStyle.Exclamation)
                    VitaminExit()
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs the server-side member status update for the logged-in user on a worker thread so the
    ''' timer tick is not blocked; errors are reported.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        Try
            Me.Cursor = Cursors.WaitCursor
            DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_UPDATE_STATUS_ALL", New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY))
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#Region "DB ERROR"

    ''' <summary>
    ''' Returns True only if a demand for unrestricted SqlClientPermission succeeds; any exception
    ''' from the demand returns False and start-up skips real-time notifications.
    ''' </summary>
    Private Function CanRequestNotifications() As Boolean
        Dim ispStandardPerm As SqlClient.SqlClientPermission =
            New SqlClient.SqlClientPermission(Security.Permissions.PermissionState.Unrestricted)
        Try
            ispStandardPerm.Demand()
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Calls the notify dummy-insert procedure for this user, ignoring errors. It runs after the
    ''' first notify query at start-up and after every Delete notification.
    ''' </summary>
    Private Sub sbSqlInsertNotifyDummy()
        Try
            DBCONN.fnGetExecProcSelect(
                   3, "CO_NOTIFY..CS_NOTIFY_INSERT_DUMMY",
                   New SqlClient.SqlParameter("@ProjectKey", 31),
                   New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY)
                   )
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Runs the notify query with a new SqlDependency attached. A dependency reports only one
    ''' change, so it has to be registered again by re-running the query. OnDependencyChange calls
    ''' this after each change, which keeps the chain going.
    ''' </summary>
    Private Sub sbSqlGetNotifyData()
        Try
            Using cn As New SqlClient.SqlConnection(DBCONN.ConnectionStringNotify)
                Using cmd As New SqlClient.SqlCommand("CO_NOTIFY.dbo.CS_NOTIFY_SELECT_NEW", cn)
                    ' Today as an eight-digit yyyyMMdd number, converted implicitly from the
                    ' formatted string.
                    intDateKey = Now.ToString("yyyyMMdd")
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New SqlClient.SqlParameter("@ProjectKey", 31))
                    cmd.Parameters.Add(New SqlClient.SqlParameter("@UserKey", VARS.VARS_LOGIN_USER_KEY))
                    cmd.Parameters.Add(New SqlClient.SqlParameter("@DateKey", intDateKey))
                    cmd.Parameters.Add(New SqlClient.SqlParameter("@NotifyKey", intNotifyKey))
                    cmd.CommandType = CommandType.StoredProcedure
                    ' The command must have no notification request when the SqlDependency is
                    ' created, and the dependency is attached before ExecuteReader so it watches
                    ' this query's results.
                    cmd.Notification = Nothing
                    Dim dep As New SqlClient.SqlDependency(cmd)
                    AddHandler dep.OnChange, AddressOf OnDependencyChange
                    cn.Open()

                    Using rdr As SqlClient.SqlDataReader = cmd.ExecuteReader
                        If rdr.HasRows Then
                            While rdr.Read()
                                ' A row raises an alert only after a change event, when a previous
                                ' key exists and the row's key differs from it. The flag is
                                ' cleared after the first such row, so one change gives at most
                                ' one alert even if several rows come back.
                                If blnNewNotifyTF And intNotifyKey > 0 And intNotifyKey <> rdr("NotifyKey") Then
                                    Select Case rdr("NotifyType").ToString
                                        Case "ATTEND"
                                            If My.Settings.CONFIG_ATTEND_NOTIFY_TF Then
                                                ' ATTEND rows open the member screen plus an
                                                ' attendance alert, MEMREG rows the member screen
                                                ' plus a new-member alert; NotifyDataKey1 is passed
                                                ' as the member key, and each type is gated by its
                                                ' own setting.
                                                frmMemberAttend(rdr("NotifyDataKey1"))
                                                frmMemberAttendAlert(rdr("NotifyDataKey1"))
                                            End If
                                        Case "MEMREG"
                                            If My.Settings.CONFIG_MEMREG_NOTIFY_TF Then
                                                frmMemberAttend(rdr("NotifyDataKey1"))
                                                sbViewMemberAlert(rdr("NotifyDataKey1"), "", True, False, True)
                                            End If
                                    End Select
                                    blnNewNotifyTF = False
                                End If
                                ' Every row read moves intNotifyKey forward, so the last row's key
                                ' becomes @NotifyKey for the next query.
                                intNotifyKey = rdr("NotifyKey")
                                fnUpdateLog("intNotifyKey: " & intNotifyKey.ToString)
                            End While
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' SqlDependency change callback, raised off the UI thread; Invalid notifications are only
    ''' logged.
    ''' </summary>
    Public Sub OnDependencyChange(sender As Object, e As SqlClient.SqlNotificationEventArgs)
        Try
            If (e.Info = SqlClient.SqlNotificationInfo.Invalid) Then
                fnUpdateLog("SQL Notify 오류: " + e.Type.ToString() + " / " + e.Info.ToString() + " / " + e.Source.ToString() + vbCrLf)
            Else
                fnUpdateLog("SQL Notify 이벤트: " + e.Type.ToString() + " / " + e.Info.ToString() + " / " + e.Source.ToString() + vbCrLf)

                ' Insert arms the alert flag. Delete also resets the last key to 0, so the first
                ' row of the next read fails the key > 0 test and is recorded without an alert,
                ' and then re-inserts the dummy row.
                If e.Info = SqlClient.SqlNotificationInfo.Insert Then
                    blnNewNotifyTF = True
                ElseIf e.Info = SqlClient.SqlNotificationInfo.Delete Then
                    intNotifyKey = 0
                    blnNewNotifyTF = True

                    sbSqlInsertNotifyDummy()
                End If

                ' The requery updates controls and opens alert windows, so it is marshalled to the
                ' UI thread with Invoke when this runs on the notification thread.
                If Me.InvokeRequired Then
                    Me.Invoke(New MethodInvoker(AddressOf sbSqlGetNotifyData))
                Else
                    sbSqlGetNotifyData()
                End If
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Sub sbNotifyTermination()
        Try
            ' Stops the SqlDependency listener that sbVitaminFitStart starts on the notify
            ' connection string.
            SqlClient.SqlDependency.Stop(DBCONN.ConnectionStringNotify)
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Log used by the LGUBaseOpenApi events. Unlike fnUpdateLog, it clears the whole box once it
    ''' passes 10000 characters and separates entries with a dashed line.
    ''' </summary>
    Private Sub fnUpdateStatus(strMessage As String)
        If txtLog.Text.Length > 10000 Then txtLog.Text = ""
        txtLog.AppendText(strMessage & vbCrLf & "--------------------------------" & vbCrLf)
    End Sub

#End Region

#Region "Alert Window"
    ''' <summary>
    ''' Next free slot for an alert window. Alerts stack upward from the bottom-right of the primary
    ''' working area in 385-pixel steps, and a full column moves the next one 605 pixels left. A
    ''' column holds ceil(height / 385) - 1 windows, at least 1. Example: height 1040 holds 2 per
    ''' column, so with 3 alerts open the next goes at x = width - 1210, y = 1040 - 770.
    ''' </summary>
    Private Function fnGetAlertWinPosition() As Point
        Try
            Dim intAlertWins As Integer = 0

            Dim intWinCount As Integer = Math.Ceiling(Screen.PrimaryScreen.WorkingArea.Height / 385) - 1
            If intWinCount < 1 Then intWinCount = 1

            Dim intGroup As Integer = 0
            Dim intMember As Integer = 0

            ' Only owned forms with one of these six names are counted, so alerts must be shown
            ' with this form as Owner, as the three methods below do.
            For Each frm As Form In OwnedForms
                If frm.Name.Equals("frmMemberAlertNew") Or _
                   frm.Name.Equals("frmMemberAlertSms") Or _
                   frm.Name.Equals("frmMemberReserveAlert") Or _
                   frm.Name.Equals("frmMemberAttendAlert") Or _
                   frm.Name.Equals("frmPlanAlert") Or _
                   frm.Name.Equals("frmMemberCounselAlert") _
                Then
                    intAlertWins += 1
                End If
            Next
            intGroup = Math.Floor(intAlertWins / intWinCount)
            intMember = intAlertWins Mod intWinCount

            Return New Point(Screen.PrimaryScreen.WorkingArea.Width - 600 - 5 - (intGroup * (600 + 5)),
                 Screen.PrimaryScreen.WorkingArea.Height - 380 - 5 - (intMember * (380 + 5)))
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Function

    ''' <summary>
    ''' Non-modal member alert for a call or notification, carrying the current VAR_CID_CALL_KEY.
    ''' Location is computed in the initializer before Owner is set, so the count behind it excludes
    ''' the new window.
    ''' </summary>
    Private Sub sbViewMemberAlert(intMemberKey As Integer, strPhoneNumber As String, ReceiveTF As Boolean, Optional BirthTF As Boolean = False, Optional NewTF As Boolean = False, Optional EndTF As Boolean = False, Optional LimitDate As String = "")
        Try
            Dim memberAlertPopup As New frmMemberAlertNew(intMemberKey, VAR_CID_CALL_KEY, strPhoneNumber,
                                               ReceiveTF, BirthTF, NewTF, EndTF, LimitDate) With
                          {
                              .TopMost = Not blnMdiFormActiveTF,
                              .Location = fnGetAlertWinPosition,
                              .Owner = Me
                          }
            memberAlertPopup.Show()
            memberAlertPopup.BringToFront()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub sbViewSmsAlert(intCallKey As Integer, strPhoneNumber As String)
        Try
            ' Alert for an incoming SMS stored under intCallKey, placed in the same stack as the
            ' member alerts.
            Dim memberAlertPopup As New frmMemberAlertSms(intCallKey, strPhoneNumber) With {.TopMost = Not blnMdiFormActiveTF,
                           .Location = fnGetAlertWinPosition,
                           .Owner = Me
                          }
            memberAlertPopup.Show()
            memberAlertPopup.BringToFront()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub frmMemberAttendAlert(intMemberKey As Integer)
        Try
            ' Attendance alert from the notify path, placed in the same stack.
            Dim memberAttendAlert As New frmMemberAttendAlert(intMemberKey) With {.TopMost = Not blnMdiFormActiveTF,
                                               .Location = fnGetAlertWinPosition,
                                               .Owner = Me
                          }
            memberAttendAlert.Show()
            memberAttendAlert.BringToFront()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

#End Region

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' A caller-ID control is built only outside dual mode, with a CID setting that is
            ' neither empty nor Z, and with both a stored ID and a stored password.
            If VARS.VARS_LOGIN_DUAL_MODE_TF = False AndAlso My.Settings.CONFIG_CID_USEDIV.Length > 0 And _
                My.Settings.CONFIG_CID_USEDIV <> "Z" And My.Settings.CONFIG_CID_ID.Length > 0 And My.Settings.CONFIG_CID_PW.Length > 0 Then
                sbCidInit()
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds and logs in the caller-ID control chosen by CONFIG_CID_USEDIV: A uses KTPCBiz, B uses
    ''' LGUBaseOpenApi, and any other value builds none. When fnOcxTF reports the component missing
    ''' and its file exists, each path runs regsvr32 and checks again. The control is added hidden,
    ''' with its events wired before login.
    ''' </summary>
    Private Sub sbCidInit()

        Select Case My.Settings.CONFIG_CID_USEDIV.ToUpper
            Case "A"
                Try
                    If RcUserLib.fnOcxTF("KTPCBiz").Length = 0 Then
                        If System.IO.File.Exists(Application.StartupPath & "\KT\KTOpenAPI.dll") Then
                            Process.Start("regsvr32", ChrW(34) & Application.StartupPath & "\KT\KTOpenAPI.dll" & ChrW(34))
                        End If
                    End If

                    If RcUserLib.fnOcxTF("KTPCBiz").Length > 0 Then
                        axKt = New AxKTPCBizLib.AxKTPCBizX
                        axKt.Name = "KTCID"
                        axKt.Enabled = True
                        AddHandler axKt.EventCID, AddressOf AxKTPCBizX_EventCID
                        AddHandler axKt.EventCTC, AddressOf AxKTPCBizX_EventCTC
                        AddHandler axKt.EventSMS, AddressOf AxKTPCBizX_EventSMS
                        AddHandler axKt.EventLogin, AddressOf AxKTPCBizX_EventLogin
                        AddHandler axKt.EventConnect, AddressOf AxKTPCBizX_EventConnect
                        Me.Controls.Add(axKt)
                        axKt.Visible = False
                        ' Login result 200 opens the CID session. Every other code sets the ERROR
                        ' label with a matching tooltip, closes the session and hands the tooltip
                        ' text to fnCidLogin.
                        Dim nResult As Integer = axKt.Login(1, "YOUR_KT_API_KEY", My.Settings.CONFIG_CID_ID, My.Settings.CONFIG_CID_PW)

                        Dim blnIdErrorTF As Boolean = False

                        If nResult = 200 Then
                            VAR_CID_OPEN = True
                            FUNC_CID.fnCidLogin("")
                            sslCidStatus.Text = "CID ON"
                            sslCidStatus.Image = imgCid.Images(1)
                            sslCidStatus.ToolTipText = "발신번호가 표시중입니다."
                        Else
                            sslCidStatus.Image = imgCid.Images(3)
                            sslCidStatus.Text = "CID ERROR"
                            Select Case nResult
                                Case 301
                                    sslCidStatus.ToolTipText = "다른 위치에서 로그인 중"
                                    ' Code 301 offers to force out the other session through
                                    ' LoginKickOut.
                                    If FUNC_MSGBOX.ShowMsg("다른 PC에서 로그인 중이거나 이전에 로그인한 세션이 정상 종료되지 않았습니다. 강제 로그아웃을 진행하시겠습니까?", vbQuestion + vbYesNo) = DialogResult.Yes Then
                                        axKt.LoginKickOut()
                                    End If
                                Case 401
                                    ' Codes 401 and 405 clear the stored ID or password, so the
                                    ' next start-up skips CID init because RunWorkerCompleted
                                    ' needs both, and they offer to re-enter the credentials in
                                    ' system settings section G.
                                    blnIdErrorTF = True
                                    sslCidStatus.ToolTipText = "미등록 아이디"
                                    My.Settings.CONFIG_CID_ID = ""
                                    My.Settings.Save()
                                Case 402
                                    sslCidStatus.ToolTipText = "비밀번호 오류 횟수 초과"
                                Case 405
                                    blnIdErrorTF = True
                                    sslCidStatus.ToolTipText = "비밀번호 오류"
                                    My.Settings.CONFIG_CID_PW = ""
                                    My.Settings.Save()
                                Case 407
                                    sslCidStatus.ToolTipText = "접속 IP 오류"
                                Case 408
                                    sslCidStatus.ToolTipText = "미등록 PC"
                                Case 1000
                                    sslCidStatus.ToolTipText = "이미 로그인"
                                Case 1001
                                    sslCidStatus.ToolTipText = "서버 타입 에러"
                                Case 1502
                                    sslCidStatus.ToolTipText = "협정 만료일 지남"
                                Case 1503
                                    sslCidStatus.ToolTipText = "인증키 유효기간 지남"
                                Case 1504
                                    sslCidStatus.ToolTipText = "인증키 비활성"
                                Case 1505
                                    sslCidStatus.ToolTipText = "인증키 타입이 틀림"
                                Case 1506, 1507
                                    sslCidStatus.ToolTipText = "잘못된 인증키 타입"
                                Case 1700
                                    sslCidStatus.ToolTipText = "환경 정보 얻지 못함"
                                Case 1701
                                    sslCidStatus.ToolTipText = "데이터 파일 초기화 에러"
                                Case 1702
                                    sslCidStatus.ToolTipText = "PC 메모리 부족"
                                Case Else
                                    sslCidStatus.ToolTipText = "기타 요청 실패"
                                    ' For unlisted codes, a user who is not an administrator on OS
                                    ' major version 6 or later gets the admin permission window;
                                    ' any failure of this check is ignored.
                                    Try
                                        Dim identity As Security.Principal.WindowsIdentity = Security.Principal.WindowsIdentity.GetCurrent
                                        Dim principal As New Security.Principal.WindowsPrincipal(identity)
                                        If principal.IsInRole(Security.Principal.WindowsBuiltInRole.Administrator) = False And Environment.OSVersion.Version.Major >= 6 Then
                                            Dim frmPermitError As New RiverControl.frmAdminPermitErrorView("엔트로FIT", My.Resources.galnozo_icon)
                                            frmPermitError.ShowDialog()
                                        End If
                                    Catch ex As Exception
                                    End Try
                            End Select
                            VAR_CID_OPEN = False
                            FUNC_CID.fnCidLogin(sslCidStatus.ToolTipText)

                            If blnIdErrorTF Then
                                If FUNC_MSGBOX.ShowMsg("KT 발신번호 연동을 위하여 아이디 및 비밀번호를 다시 설정하시겠습니까?", vbQuestion + vbYesNo) = DialogResult.Yes Then
                                    sbCallSystem("G")
                                End If
                            End If
                        End If
                    Else
                        FUNC_MSGBOX.ShowMsg("KT 발신번호표시 모듈이 설치되지 않았습니다. 프로그램을 재시작하여 주세요.", vbExclamation)
                    End If

                Catch ex As Exception
                    FUNC_COMMON.fnErrorReport(Me.Text, ex)
                End Try

            Case "B"
                Try
                    If RcUserLib.fnOcxTF("LGUBaseOpenApi").Length = 0 Then
                        If System.IO.File.Exists(Application.StartupPath & "\LGUBaseOpenApi.ocx") Then
                            Process.Start("regsvr32", ChrW(34) & Application.StartupPath & "\LGUBaseOpenApi.ocx" & ChrW(34))
                        End If
                    End If

                    If RcUserLib.fnOcxTF("LGUBaseOpenApi").Length > 0 Then
                        axLG = New AxLGUBaseOpenApi
                        axLG.Name = "LGUCID"
                        axLG.Enabled = True
                        AddHandler axLG.SendLoginResultEvent, AddressOf AxLGUBaseOpenApi1_SendLoginResultEvent
                        AddHandler axLG.SendRingEvent, AddressOf AxLGUBaseOpenApi1_SendRingEvent
                        AddHandler axLG.SendChannelListEvent, AddressOf AxLGUBaseOpenApi1_SendChannelListEvent
                        AddHandler axLG.SendChannelOutEvent, AddressOf AxLGUBaseOpenApi1_SendChannelOutEvent
                        AddHandler axLG.SendSMSEvent, AddressOf AxLGUBaseOpenApi1_SendSmsEvent
                        AddHandler axLG.SendCmdErrorEvent, AddressOf AxLGUBaseOpenApi1_SendCmdErrorEvent
                        AddHandler axLG.SendCommandResultEvent, AddressOf AxLGUBaseOpenApi1_SendCommandResultEvent
                        Me.Controls.Add(axLG)
                        axLG.Visible = False

                        ' LoginServer's Boolean result alone decides ON or ERROR; this path has no
                        ' detailed codes.
                        If axLG.LoginServer(My.Settings.CONFIG_CID_ID, My.Settings.CONFIG_CID_PW, "") Then
                            VAR_CID_OPEN = True
                            FUNC_CID.fnCidLogin("")
                            sslCidStatus.Text = "CID ON"
                            sslCidStatus.Image = imgCid.Images(1)
                            sslCidStatus.ToolTipText = "발신번호가 표시중입니다."
                        Else
                            VAR_CID_OPEN = False
                            FUNC_CID.fnCidLogin("발신번호 로그인 오류")
                            sslCidStatus.Image = imgCid.Images(3)
                            sslCidStatus.Text = "CID ERROR"
                            sslCidStatus.ToolTipText = "발신번호 로그인 오류"
                        End If
                    Else
                        FUNC_MSGBOX.ShowMsg("LG 발신번호표시 모듈이 설치되지 않았습니다. 프로그램을 재설치하여 주세요.", vbExclamation)
                    End If
                Catch ex As Exception
                    FUNC_COMMON.fnErrorReport(Me.Text, ex)
                End Try

            Case Else

        End Select
    End Sub

    Private Sub AxKTPCBizX_EventLogin(sender As Object, e As _IKTPCBizXEvents_EventLoginEvent)
        ' Later login-state changes matter only while the session is open. Any code other than 200
        ' turns the label OFF, and 300, 400 and 401 also set a tooltip and log through fnCidLogin.
        If e.nResult <> 200 Then
            If VAR_CID_OPEN Then
                VAR_CID_OPEN = False
                sslCidStatus.Text = "CID OFF"
                sslCidStatus.Image = imgCid.Images(0)

                Select Case e.nResult
                    Case 300
                        sslCidStatus.ToolTipText = "로그아웃"
                        FUNC_CID.fnCidLogin("로그아웃(300)")
                    Case 400
                        sslCidStatus.ToolTipText = "강제 로그아웃"
                        FUNC_CID.fnCidLogin("로그아웃(400)")
                    Case 401
                        sslCidStatus.ToolTipText = "CP 강제 로그아웃"
                        FUNC_CID.fnCidLogin("로그아웃(401)")
                End Select

            End If
        End If
    End Sub

    Private Sub AxKTPCBizX_EventConnect(sender As Object, e As _IKTPCBizXEvents_EventConnectEvent)
        ' Connection result 2 during an open session marks a network failure; other results
        ' besides 1 are ignored.
        If e.nResult <> 1 Then
            If e.nResult = 2 AndAlso VAR_CID_OPEN Then
                VAR_CID_OPEN = False
                sslCidStatus.Text = "CID ERROR"
                sslCidStatus.Image = imgCid.Images(3)
                sslCidStatus.ToolTipText = "네트워크 접속 실패"
                FUNC_CID.fnCidLogin("네트워크 접속 실패")
            End If
        End If
    End Sub

    ''' <summary>
    ''' KTPCBiz call events by result code. 201 records the call with the caller first and the
    ''' incoming flag True, then, by settings, opens the member screen, popup and alert, and calls
    ''' fnCallRefreshCID when the SMS screen is current. 200 calls fnPhoneStart, 202 to 204 clear
    ''' VAR_CID_START_CALL_TF and update the call, and 407 and 408 only update it.
    ''' </summary>
    Private Sub AxKTPCBizX_EventCID(sender As Object, e As _IKTPCBizXEvents_EventCIDEvent)
        Try
            If e.sResult = "201" Then
                Dim intMemberKey As Integer = FUNC_CID.fnPhoneInsert(e.sCaller, e.sCallee, True, 0)
                If intMemberKey > 0 Then
                    If My.Settings.CONFIG_CID_MEMBER_TF Then
                        sbInitMenuActive()
                        btnMemberInfo.fnSetActiveTF = True
                        sbCallMemberInfo(intMemberKey, e.sCaller)
                    End If

                    If My.Settings.CONFIG_CID_POPUP_TF Then
                        sbMemberInfoPopup(intMemberKey)
                    End If
                End If

                ' The alert appears even when fnPhoneInsert finds no member; the returned key is
                ' passed as is.
                If My.Settings.CONFIG_CID_ALERT_TF Then
                    sbViewMemberAlert(intMemberKey, e.sCaller, True)
                End If

                If CurrentForm IsNot Nothing AndAlso CType(CurrentForm, UserControl).Name = "ucSms" Then
                    CType(CurrentForm, ucSms).fnCallRefreshCID()
                End If

            ElseIf e.sResult = "200" Then
                FUNC_CID.fnPhoneStart()

            ElseIf e.sResult = "202" Or e.sResult = "203" Or e.sResult = "204" Then
                VAR_CID_START_CALL_TF = False
                FUNC_CID.fnPhoneUpdate(e.sCaller)
            ElseIf e.sResult = "407" Or e.sResult = "408" Then
                FUNC_CID.fnPhoneUpdate(e.sCaller)
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Counterpart of EventCID with the numbers swapped and the incoming flag False, so the callee
    ''' is recorded first and used to open the member. 000 records the call, 291 joins 407 and 408
    ''' as update-only, and 204 is not handled here.
    ''' </summary>
    Private Sub AxKTPCBizX_EventCTC(sender As Object, e As _IKTPCBizXEvents_EventCTCEvent)
        Try
            If e.sResult = "000" Then
                Dim intMemberKey As Integer = FUNC_CID.fnPhoneInsert(e.sCallee, e.sCaller, False, 0)
                If intMemberKey > 0 Then
                    If My.Settings.CONFIG_CID_MEMBER_TF Then
                        sbInitMenuActive()
                        btnMemberInfo.fnSetActiveTF = True
                        sbCallMemberInfo(intMemberKey, e.sCallee)
                    End If

                    If My.Settings.CONFIG_CID_POPUP_TF Then
                        sbMemberInfoPopup(intMemberKey)
                    End If
                End If

                If My.Settings.CONFIG_CID_ALERT_TF Then
                    sbViewMemberAlert(intMemberKey, e.sCallee, False)
                End If

                If CurrentForm IsNot Nothing AndAlso CType(CurrentForm, UserControl).Name = "ucSms" Then
                    CType(CurrentForm, ucSms).fnCallRefreshCID()
                End If

            ElseIf e.sResult = "200" Then
                FUNC_CID.fnPhoneStart()

            ElseIf e.sResult = "202" Or e.sResult = "203" Then
                VAR_CID_START_CALL_TF = False
                FUNC_CID.fnPhoneUpdate(e.sCallee)
            ElseIf e.sResult = "291" Or e.sResult = "407" Or e.sResult = "408" Then
                FUNC_CID.fnPhoneUpdate(e.sCallee)
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub AxKTPCBizX_EventSMS(sender As Object, e As _IKTPCBizXEvents_EventSMSEvent)
        Try
            ' Stores the SMS with sender, receiver and text; a positive call key opens the SMS
            ' alert.
            Dim intCallKey As Integer = FUNC_CID.fnPhoneInsertSms(e.sCaller, e.sCallee, e.sMessage)
            If intCallKey > 0 Then
                sbViewSmsAlert(intCallKey, e.sCaller)
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Places a call for a screen's phone-call event, only while a CID session is open. Setting A
    ''' uses the first listed phone whose Ctc is 1 as the originating number, or an empty one if
    ''' none qualifies, and reports any SendCTC result other than 200. Setting B hands the number to
    ''' Click2Call; other settings do nothing.
    ''' </summary>
    Private Sub MemberPhoneCallKt(intMemberKey As Integer, strPhoneNumber As String)
        Try
            If VAR_CID_OPEN Then
                Dim strFrom As String = ""
                Select Case My.Settings.CONFIG_CID_USEDIV.ToUpper
                    Case "A"
                        Dim objPhone As Object = axKt.GetPhoneList
                        If objPhone IsNot Nothing Then
                            If DirectCast(objPhone, Array).Length > 0 Then
                                For Each objectPhone As KTDPhone In objPhone
                                    If objectPhone.Ctc = 1 Then
                                        strFrom = objectPhone.Telnum
                                        Exit For
                                    End If
                                Next
                            End If
                        End If

                        Dim nResult As Integer = axKt.SendCTC(strFrom, strPhoneNumber)
                        If nResult <> 200 Then
                            FUNC_MSGBOX.ShowMsg("전화를 걸 수 없습니다." & vbCrLf & "(오류번호: " & nResult & ")", vbExclamation)
                        End If
                    Case "B"
                        axLG.Click2Call(strPhoneNumber, "", "")
                    Case Else
                End Select
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub AxLGUBaseOpenApi1_SendCmdErrorEvent(sender As Object, e As _DLGUBaseOpenApiEvents_SendCmdErrorEventEvent)
        sslCidStatus.ToolTipText = (e.bstrEventName & " " & e.bstrMsgValue)
        fnUpdateStatus("SendCmdErrorEvent:" + e.bstrEventName + "/" + e.bstrMsgValue)
    End Sub

    Private Sub AxLGUBaseOpenApi1_SendCommandResultEvent(sender As Object, e As _DLGUBaseOpenApiEvents_SendCommandResultEventEvent)
        fnUpdateStatus("SendCommandResultEvent:" + e.bstrCommandResult)
    End Sub

    Private Sub AxLGUBaseOpenApi1_SendLoginResultEvent(sender As Object, e As _DLGUBaseOpenApiEvents_SendLoginResultEventEvent)

        ' Parses the 'NAME:VALUE|NAME:VALUE' login result and keeps the CALLERID value as this
        ' line's own number; only the text between the first and second colon is kept.
        Dim arrLoginResult() As String = e.bstrLoginResult.Split("|")
        For Each resValue As String In arrLoginResult
            Dim varName As String = resValue.Split(":")(0)
            Select Case varName
                Case "CALLERID"
                    strLGCallerNumber = resValue.Split(":")(1)
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Parses the ring fields the same way. ISDIAL:1 is recorded with the dialled number first, the
    ''' stored own number as the other side and the incoming flag False. Otherwise the call is
    ''' recorded as incoming with INEXTEN as the callee. Both branches then follow the same settings
    ''' as the KTPCBiz event.
    ''' </summary>
    Private Sub AxLGUBaseOpenApi1_SendRingEvent(sender As Object, e As _DLGUBaseOpenApiEvents_SendRingEventEvent)
        Dim strRingEvent As String = e.bstrRingEvent
        Dim strCallerId As String = ""
        Dim strInExtent As String = ""
        Dim IsInDial As Boolean = False

        Dim strObjectName As String = DirectCast(sender, AxLGUBaseOpenApi).Name
        fnUpdateStatus("SendRingEvent:" + strObjectName + "/" + strRingEvent)


        Try
            Dim arrRingEvent() As String = strRingEvent.Split("|")
            For Each resValue As String In arrRingEvent
                Dim varName As String = resValue.Split(":")(0)
                Select Case varName
                    Case "CALLERID"
                        strCallerId = resValue.Split(":")(1)
                    Case "CALLERNONUMBER"
                    Case "ISDIAL"
                        IsInDial = resValue.Split(":")(1) = "1"
                    Case "INEXTEN"
                        strInExtent = resValue.Split(":")(1)
                End Select
            Next

            If IsInDial Then
                'I'm a caller and callee dialed the number.
                Dim intMemberKey As Integer = FUNC_CID.fnPhoneInsert(strCallerId, strLGCallerNumber, False, 0)
                If intMemberKey > 0 Then
                    If My.Settings.CONFIG_CID_MEMBER_TF Then
                        sbInitMenuActive()
                        btnMemberInfo.fnSetActiveTF = True
                        sbCallMemberInfo(intMemberKey, strCallerId)
                    End If

                    If My.Settings.CONFIG_CID_POPUP_TF Then
                        sbMemberInfoPopup(intMemberKey)
                    End If
                End If

                If My.Settings.CONFIG_CID_ALERT_TF Then
                    sbViewMemberAlert(intMemberKey, strCallerId, False)
                End If

                If CurrentForm IsNot Nothing AndAlso CType(CurrentForm, UserControl).Name = "ucSms" Then
                    CType(CurrentForm, ucSms).fnCallRefreshCID()
                End If

            Else
                Dim intMemberKey As Integer = FUNC_CID.fnPhoneInsert(strCallerId, strInExtent, True, 0)
                If intMemberKey > 0 Then
                    If My.Settings.CONFIG_CID_MEMBER_TF Then
                        sbInitMenuActive()
                        btnMemberInfo.fnSetActiveTF = True
                        sbCallMemberInfo(intMemberKey, strCallerId)
                    End If

                    If My.Settings.CONFIG_CID_POPUP_TF Then
                        sbMemberInfoPopup(intMemberKey)
                    End If
                End If

                If My.Settings.CONFIG_CID_ALERT_TF Then
                    sbViewMemberAlert(intMemberKey, strCallerId, True)
                End If

                If CurrentForm IsNot Nothing AndAlso CType(CurrentForm, UserControl).Name = "ucSms" Then
                    CType(CurrentForm, ucSms).fnCallRefreshCID()
                End If
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub AxLGUBaseOpenApi1_SendChannelListEvent(sender As Object, e As _DLGUBaseOpenApiEvents_SendChannelListEventEvent)
        ' Logs the channel list for this control and then calls fnPhoneStart.
        Dim strChannelList As String = e.bstrChannelList

        Dim strObjectName As String = DirectCast(sender, AxLGUBaseOpenApi).Name
        fnUpdateStatus("SendChannelListEvent:" + strObjectName + "/" + strChannelList)

        Try
            Dim arrRingEvent() As String = strChannelList.Split("|")
            For Each resValue As String In arrRingEvent
                Dim varName As String = resValue.Split(":")(0)
                Select Case varName
                    Case "CALLER1ID"
                        Dim strCaller1 As String = resValue.Split(":")(1)
                    Case "CALLER2ID"
                        Dim strCaller2 As String = resValue.Split(":")(1)
                End Select
            Next
            FUNC_CID.fnPhoneStart()
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub


    Private Sub AxLGUBaseOpenApi1_SendChannelOutEvent(sender As Object, e As _DLGUBaseOpenApiEvents_SendChannelOutEventEvent)
        ' Logs the channel-out event for this control and then calls fnPhoneUpdate.
        Dim strChannelOut As String = e.bstrChannelOut
        Dim strOutCallNumber As String = ""

        Dim strObjectName As String = DirectCast(sender, AxLGUBaseOpenApi).Name
        fnUpdateStatus("SendChannelOutEvent:" + strObjectName + "/" + strChannelOut)

        Try
            If VAR_CID_START_CALL_TF = False And VAR_CID_NUMBER.Length > 0 Then
                If VAR_CID_RECEIVE_TF Then
                Else
                End If
            End If
            FUNC_CID.fnPhoneUpdate(strOutCallNumber)
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub AxLGUBaseOpenApi1_SendSmsEvent(sender As Object, e As _DLGUBaseOpenApiEvents_SendSMSEventEvent)
        Try
            Dim strSMSValue As String = e.bstrSMSValue
            Dim strFrom As String = ""
            Dim strSMSTo As String = ""
            Dim strMessage As String = ""
            Dim intCallKey As Integer

            ' Field names are matched case-insensitively. MSG or MESSAGE keeps everything after
            ' the first colon, so a body containing colons stays whole, while FROM and SMSTO keep
            ' only the first segment after the colon.
            Dim arrSmsValue() As String = strSMSValue.Split("|")
            For Each resValue As String In arrSmsValue
                Dim varName As String = resValue.Split(":")(0).ToUpper
                Select Case varName
                    Case "FROM"
                        strFrom = resValue.Split(":")(1)
                    Case "SMSTO"
                        strSMSTo = resValue.Split(":")(1)
                    Case "MSG", "MESSAGE"
                        strMessage = resValue.Substring(resValue.IndexOf(":") + 1)
                End Select
            Next

            intCallKey = FUNC_CID.fnPhoneInsertSms(strFrom, strSMSTo, strMessage)
            If intCallKey > 0 Then
                sbViewSmsAlert(intCallKey, strFrom)
            End If

        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub UcAttendMember1_AttendMemberHide() Handles UcAttendMember1.AttendMemberHide
        ' Saving the setting keeps the attendance list hidden on later start-ups, since
        ' sbMenuUseInit reads it; the splitter is hidden with it.
        My.Settings.CONFIG_MAIN_MEMBER_LIST_TF = False
        My.Settings.Save()
        UcAttendMember1.Visible = False
        splMemberAttend.Visible = False
    End Sub

    Private Sub frmMainMdi_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        blnMdiFormActiveTF = True
    End Sub

    Private Sub frmMainMdi_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        blnMdiFormActiveTF = False
    End Sub

    Private Sub RiverButton1_Click(sender As Object, e As EventArgs)
        sbViewMemberAlert(1, "01012345678", True)
    End Sub

End Class
