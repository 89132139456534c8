''' <summary>
''' Lets the logged-in user manage messaging settings on five panels: sender phone numbers, a
''' KakaoTalk channel, KakaoTalk templates, automatic KakaoTalk notifications and automatic
''' text-message notifications. The lvConfig list holds one entry per panel, tagged D, F, K, H or G,
''' and selecting an entry shows that panel and reloads its list through a stored procedure keyed by
''' VARS_LOGIN_USER_KEY. Every list row carries its DataRow in the item Tag as an RcCode, and the
''' selection handlers copy a key from it into form fields (intSenderKey, intKakaoTempKey, intKey).
''' The add, modify, remove and reorder handlers read those fields, open child dialogs or run
''' procedures, and call the matching update_ method to reload after an OK result or a successful
''' delete. Load has to run update_info and update_kakao before any panel is used, because the
''' sender limit, balance, KakaoTalk sender key and template flag they fill are the gates that later
''' checks test.
''' </summary>
Public Class frmConfigMessage
    ''' <summary>
    ''' Tag letter of the lvConfig entry that was last selected (D, F, K, G or H); the Select Case
    ''' in lvConfig_SelectedIndexChanged uses it to pick the panel.
    ''' </summary>
    Private strCurrentMenuIndex As String = ""
    ''' <summary>
    ''' Index into lvConfig.Items that Load selects. It is only read and stays 0, so the first entry
    ''' (sender numbers) is selected unless a seed menu switches to another one.
    ''' </summary>
    Private intDisplayIndex As Integer = 0                  '화면에 보일 처음 메뉴
    ''' <summary>
    ''' Set only by the constructor. When it is not empty, Load hands it to ViewPnlConfig, so it has
    ''' to be one of the Tag letters D, F, K, G or H; any other value leaves the first entry
    ''' selected.
    ''' </summary>
    Private strSeedMenu As String = ""                      '화면로딩시 보일 메뉴
    ''' <summary>
    ''' Holds an SmsType when lvAutoSms selection changes and a TalkType when lvTalk selection
    ''' changes. It is 0 when the current list has no selection, and update_auto_sms and update_talk
    ''' compare each row's type with it to restore the selection.
    ''' </summary>
    Private intKey As Integer = 0                           '입력 키값
    ''' <summary>
    ''' SenderKey of the selected lvSenderNum row. 0 means nothing is chosen, and it is reset to 0
    ''' after a successful delete. The expire, document, modify and remove handlers require it to be
    ''' non-zero as well as a selected row.
    ''' </summary>
    Private intSenderKey As Integer = 0                     '발신번호 키값
    ''' <summary>
    ''' Comes from the SenderLimit column of CS_USER_SELECT. It stays 0 until update_info finds a
    ''' user row, and while it is 0 fnSenderValidCheck refuses every new sender number.
    ''' </summary>
    Private intSenderLimit As Integer = 0                   '발신번호 입력 최대값
    Private intSmsIdx As Integer = 0                        'SmsIdx
    ''' <summary>
    ''' Charge balance read by update_info. A value of 0 makes fnSenderValidCheck refuse sender
    ''' number registration.
    ''' </summary>
    Private intSmsMoney As Integer = 0                      'SmsMoney
    Private dtpRegDate As Date = Now                        '등록일자
    ''' <summary>
    ''' TempKey of the selected template row, and 0 when nothing is selected or after a delete.
    ''' update_kakao_template reselects the row with this key after each reload.
    ''' </summary>
    Private intKakaoTempKey As Integer = 0                  '카카오톡 템플릿 Key값
    ''' <summary>
    ''' Sender key of the registered KakaoTalk channel, filled by update_kakao. It is an empty
    ''' string when the user has no channel row, and template add/modify and talk editing refuse to
    ''' open while it is empty.
    ''' </summary>
    Private strKakaoSenderKey As String = ""                '카카오톡 Sender Key
    ''' <summary>
    ''' Result of RcKakao.fnKakaoSenderSearch. update_kakao only repeats the lookup while this is
    ''' False, so once it becomes True it stays True until update_kakao finds no channel row and
    ''' clears it.
    ''' </summary>
    Private blnKakaoSenderStatus As Boolean = False         '카카오톡 상태
    ''' <summary>
    ''' Copied from the TalkTemplateAddTF column, and it also drives whether pnlTalkTemplateAddTF is
    ''' enabled. Template add, modify and remove all refuse while it is False.
    ''' </summary>
    Private blnTalkTemplateAddTF As Boolean = False         '카카오톡 템플릿 사용 설정 여부

    '-------------------------#01 초기화------------------------------
    '   (1) Sub New()                       --Public
    '   (2) frmConfigMessage_Load           --Private
    '-----------------------------------------------------------------

    '-------------------------#02 화면제어----------------------------
    '   (1) update_combo()                  --Private
    '   (2) lvConfig_SelectedIndexChanged   --Private
    '   (3) ViewPnlConfig()                 --Private
    '-----------------------------------------------------------------

    '-------------------------#03 쿼리실행----------------------------
    '   (1) update_info()                   --Private
    '   (2) update_kakao()                  --Private
    '   (3) update_kakao_template()         --Private
    '   (3) update_auto_sms()               --Private
    '   (3) update_talk()                   --Private
    '-----------------------------------------------------------------

    '-------------------------#04 입력 체크---------------------------
    '   (1) fnFormValidCheck                --Private
    '   (1) fnSenderValidCheck              --Private
    '-----------------------------------------------------------------

    '-------------------------#11 메뉴 설정---------------------------
    '   (1) btnOk_Click                     --Private
    '-----------------------------------------------------------------

    '-------------------------#12 발신번호 설정----------------------
    '   (1) btnSenderNumAdd_Click           --Private
    '   (2) btnSenderNumModify_Click        --Private
    '   (2) lvSenderNum_DoubleClick         --Private
    '   (2) sbSenderNumModify               --Private
    '   (3) btnSenderNumRemove_Click        --Private
    '   (4) btnSenderDocAdd_Click           --Private
    '   (5) btnSenderExpire_Click           --Private
    '-----------------------------------------------------------------

    '-------------------------#13 카카오채널 설정--------------------
    '   (1) btnSenderIdAdd_Click            --Private
    '   (1) sbYellowIdModify                --Private
    '   (2) btnSenderIdRemove_Click         --Private
    '-----------------------------------------------------------------

    '-------------------------#16 카톡 템플릿 설정-------------------
    '   (1) lvKakaoTemplate_SelectedIndexChanged--Private
    '   (2) btnTemplateAdd_Click            --Private
    '   (2) btnTemplateModify_Click         --Private
    '   (2) lvKakaoTemplate_DoubleClick     --Private
    '   (2) sbTemplateModify                --Private
    '   (3) btnTemplateRemove_Click         --Private
    '   (4) btnTemplateUp_Click             --Private
    '   (5) btnTemplateDown_Click           --Private
    '-----------------------------------------------------------------

    '-------------------------#17 문자 알림 설정---------------------
    '   (1) lvAutoSms_SelectedIndexChanged  --Private
    '   (2) btnAutoSmsModify_Click          --Private
    '   (2) lvAutoSms_DoubleClick           --Private
    '   (2) sbAutoSmsModify                 --Private
    '-----------------------------------------------------------------

    '-------------------------#18 카톡 알림 설정---------------------
    '   (1) lvTalk_SelectedIndexChanged     --Private
    '   (2) btnTalkModify_Click             --Private
    '   (2) lvTalk_DoubleClick              --Private
    '   (2) sbAutoTalkModify                --Private
    '-----------------------------------------------------------------

#Region "(01) =============== 초기화 ==============="
    '-----------------------------------------------------------------
    ' (2) 화면표시 - 로드
    Public Sub New(Optional ByVal SeedMenu As String = "")
        InitializeComponent()
        ' InitializeComponent has already created the controls. The seed letter is only stored
        ' here and takes effect at the end of Load, after the menu entries exist.
        Me.strSeedMenu = SeedMenu
    End Sub

    ''' <summary>
    ''' Builds the menu, loads the account and channel data, disables buttons according to login
    ''' state, and finally selects a menu entry; that selection is what loads the first panel's
    ''' list.
    ''' </summary>
    Private Sub frmConfigMessage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Cursor = Cursors.WaitCursor

            ' The Tag letters are the keys that lvConfig_SelectedIndexChanged and ViewPnlConfig
            ' match on. The order of these Add calls sets the indexes that intDisplayIndex refers
            ' to, with 0 being the sender number entry.
            lvConfig.Items.Add("발신번호 관리", 0).Tag = "D"
            lvConfig.Items.Add("카카오톡 관리", 0).Tag = "F"
            lvConfig.Items.Add("카카오톡 템플릿", 0).Tag = "K"
            lvConfig.Items.Add("카카오톡 알림", 0).Tag = "H"
            lvConfig.Items.Add("문자 알림", 0).Tag = "G"

        Catch ex As Exception
            '에러 로그 기록
            fnErrorReport(Me.Text, ex)
        Finally
            ' The cursor is reset in Finally, so a failure while building the menu does not leave
            ' the wait cursor showing. The loads below still run after such a failure.
            Me.Cursor = Cursors.Default
        End Try

        '화면 항목 업데이트
        Call update_combo()
        ' This must come before any sender number add, because fnSenderValidCheck tests
        ' intSenderLimit and intSmsMoney, which only this call fills.
        Call update_info()
        ' This fills strKakaoSenderKey, blnKakaoSenderStatus and blnTalkTemplateAddTF before the
        ' template or talk panel can be opened, and it sets btnSenderIdAdd/Remove enabled
        ' according to whether a channel exists.
        Call update_kakao()

        'SpamBlock 이면 2단계 인증 기능 사용 못함
        If VARS_LOGIN_SPAMBLOCK_TF = True Then
            ' The restrictions below run after update_kakao because that call sets btnSenderIdAdd
            ' and btnSenderIdRemove itself; placed before it, these settings would be overwritten.
            btnSenderIdAdd.Enabled = False
            btnSenderIdRemove.Enabled = False
            btnSenderNumAdd.Enabled = False
            btnSenderNumModify.Enabled = False
            btnSenderNumRemove.Enabled = False
        End If

        '데모 버전에서는 수정 불가
        If VARS_LOGIN_TEST_MODE_TF = True Then
            ' Demo mode disables the same five buttons as spam block. The phone-auth add, company
            ' add, document and expire buttons are not disabled here; each of them checks demo
            ' mode in its own handler.
            btnSenderIdAdd.Enabled = False
            btnSenderIdRemove.Enabled = False
            btnSenderNumAdd.Enabled = False
            btnSenderNumModify.Enabled = False
            btnSenderNumRemove.Enabled = False
        End If

        '관리자 및 메인회원은 수정, 삭제 가능, 서브회원은 불가능
        If VARS_LOGIN_LOGINUSER_KEY <> 0 And VARS_ADMIN_PERMIT_TF = False Then
            ' A non-zero VARS_LOGIN_LOGINUSER_KEY without admin permission only loses modify and
            ' remove here; adding numbers stays possible.
            btnSenderNumModify.Enabled = False
            btnSenderNumRemove.Enabled = False
        End If

        ' Setting Selected raises lvConfig_SelectedIndexChanged, which shows the panel for that
        ' entry and loads its list.
        lvConfig.Items(intDisplayIndex).Selected = True

        '각 설정 화면으로 전환
        If strSeedMenu.Length > 0 Then
            ' This selects the entry whose Tag equals the seed letter, which raises the selection
            ' handler again and loads that panel's data as well.
            Call ViewPnlConfig(strSeedMenu)
        End If

    End Sub

#End Region

#Region "(02) =============== 화면 제어 ==============="
    '-----------------------------------------------------------------
    Private Sub update_combo()

    End Sub

    '-----------------------------------------------------------------
    Private Sub lvConfig_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvConfig.SelectedIndexChanged
        ' An empty selection leaves the current panel as it is. This happens on the intermediate
        ' event raised while the selection moves from one entry to another.
        If lvConfig.SelectedItems.Count = 0 Then
        Else
            Try
                ' This reads the letter assigned to the entry in Load.
                strCurrentMenuIndex = lvConfig.SelectedItems(0).Tag.ToString

                ' All five panels are hidden first, so exactly one is visible after the Select
                ' Case; a tag that matches no case leaves all of them hidden.
                pnlSenderNumber.Visible = False
                pnlKakaoSender.Visible = False
                pnlKakaoTemplate.Visible = False
                pnlAutoSmsList.Visible = False
                pnlAutoTalkList.Visible = False

                Select Case strCurrentMenuIndex
                    Case "D"
                        pnlSenderNumber.Visible = True
                        ' The list is reloaded every time the panel is shown, so it reflects
                        ' changes made since it was last opened.
                        Call update_sendernum()
                    Case "F"
                        ' The channel panel has no reload here. Its fields are filled by
                        ' update_kakao in Load and again after a channel is added or removed.
                        pnlKakaoSender.Visible = True
                    Case "K"
                        pnlKakaoTemplate.Visible = True
                        Call update_kakao_template()
                    Case "G"
                        pnlAutoSmsList.Visible = True
                        Call update_auto_sms()
                    Case "H"
                        pnlAutoTalkList.Visible = True
                        Call update_talk()
                End Select


            Catch ex As Exception
                '에러 로그 기록
                fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub

    '-----------------------------------------------------------------
    Private Sub ViewPnlConfig(ByVal ItemIndex As String)

        ' This finds the lvConfig entry by its Tag letter and selects it, which raises
        ' lvConfig_SelectedIndexChanged to swap the panel.
        Dim lsi As ListViewItem

        For Each lsi In lvConfig.Items
            ' Only the first matching entry is selected. If no entry matches, the current
            ' selection is left unchanged.
            If lsi.Tag.ToString = ItemIndex Then
                lsi.Selected = True
                Exit Sub
            End If
        Next

    End Sub

#End Region

#Region "(03) =============== 쿼리 실행 ==============="
    '-----------------------------------------------------------------
    ' (1) 
    Private Sub update_info()
        ' This reads the user row to get the sender number limit and the charge balance.
        ' fnSenderValidCheck depends on both.
        Try
            Me.Cursor = Cursors.WaitCursor

            '기존정보 저장
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_SELECT", _
                                                        New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))

            ' Every loader in this class writes into the same dt, so its rows only belong to this
            ' query until the next update_ call. If there are several rows, the last one's values
            ' win; if there are none, both fields keep their previous values.
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    '회원 기본정보
                    intSenderLimit = dr("SenderLimit")
                    intSmsMoney = dr("SmsMoney")
                Next
            End If

        Catch ex As Exception
            '에러 로그 기록
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    '-----------------------------------------------------------------
    ' (2) 
    Private Sub update_sendernum()
        ' This rebuilds lvSenderNum from CS_USER_SENDERNUM_SELECT and refreshes the shared
        ' sender-number combo table, showing approval status, use and block flags, and dates for
        ' each number.
        Try
            Me.Cursor = Cursors.WaitCursor

            ' The combo table in VARS_COMBO is refreshed before the list, so it is updated
            ' together with each reload of this panel.
            VARS_COMBO.dtSenderNum = DBCONN.fnGetExecProcSelect(0, "CS_USER_SENDERNUM_SELECT_COMBO", _
                                                        New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))

            '정보를 정리한다.
            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_SENDERNUM_SELECT", _
                                                        New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                                                        New SqlClient.SqlParameter("@BlockTF", -1), _
                                                        New SqlClient.SqlParameter("@UseTF", -1))

            ' BeginUpdate stops repainting while the list is cleared and refilled. The EndUpdate
            ' in Finally resumes it even if a row throws partway through.
            lvSenderNum.BeginUpdate()
            lvSenderNum.Items.Clear()

            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    ' The column order of lvSenderNum follows these Add calls: name as the item
                    ' text, then formatted number, approval status, use flag, block flag,
                    ' registration date and limit date.
                    With lvSenderNum.Items.Add("", 0)
                        ' This is required for the per-cell ForeColor values below to show;
                        ' otherwise every cell takes the item's style.
                        .UseItemStyleForSubItems = False
                        ' The whole DataRow is kept in the Tag. The expire, document, modify and
                        ' remove handlers read BlockTF, ValidStatus, ValidCheckTF and LimitDate
                        ' from it instead of querying again, so they see the values as of the last
                        ' reload.
                        .Tag = New RiverControl.RcCode("", dr)

                        .Text = dr("SenderName").ToString
                        .SubItems.Add(RiverControl.RcUserLib.fnFormatPhoneNumber(dr("SenderNumber")))

                        '승인상태
                        If dr("ValidCheckTF") = True Then
                            ' For approved numbers, the date text is converted back to a Date at
                            ' midnight of the day before comparing. With today as day D: a
                            ' LimitDate on D-1 shows 기간만료 (expired) in silver, a LimitDate up to
                            ' midnight of D+10 shows 만료예정 (expiring soon) in orange-red, and D+11
                            ' shows 등록 (registered) in green.
                            Dim LimitDate As DateTime = dr("LimitDate")
                            Dim NowDate As DateTime = Now()

                            If LimitDate < NowDate.ToString("yyyy-MM-dd") Then
                                .SubItems.Add("기간만료").ForeColor = Color.Silver
                            ElseIf LimitDate <= NowDate.AddDays(10).ToString("yyyy-MM-dd") Then
                                .SubItems.Add("만료예정").ForeColor = Color.OrangeRed
                            Else
                                .SubItems.Add("등록").ForeColor = Color.MediumSeaGreen
                            End If
                        Else
                            ' For numbers that are not approved, the status code decides the cell:
                            ' empty means 서류미제출 (no documents submitted), REQ means 확인중 (under
                            ' review), REJ means 등록불가 (rejected), EXP means 기간만료 (expired). Any
                            ' other code still adds an empty cell, which keeps the later columns
                            ' aligned.
                            If dr("ValidStatus").ToString.Length = 0 Then
                                .SubItems.Add("서류미제출").ForeColor = Color.OrangeRed
                            ElseIf dr("ValidStatus").ToString = "REQ" Then
                                .SubItems.Add("확인중").ForeColor = Color.DodgerBlue
                            ElseIf dr("ValidStatus").ToString = "REJ" Then
                                .SubItems.Add("등록불가").ForeColor = Color.Silver
                            ElseIf dr("ValidStatus").ToString = "EXP" Then
                                .SubItems.Add("기간만료").ForeColor = Color.Silver
                            Else
                                .SubItems.Add("")
                            End If
                        End If

                        '사용
                        If dr("UseTF") = True Then
                            ' The use and block columns both show ○ in green for True and × in
                            ' orange-red for False, using the same mapping for each flag.
                            .SubItems.Add("○").ForeColor = Color.MediumSeaGreen
                        Else
                            .SubItems.Add("×").ForeColor = Color.OrangeRed
                        End If

                        '차단
                        If dr("BlockTF") = True Then
                            .SubItems.Add("○").ForeColor = Color.MediumSeaGreen
                        Else
                            .SubItems.Add("×").ForeColor = Color.OrangeRed
                        End If

                        '등록일자,
                        .SubItems.Add(RiverControl.RcUserLib.fnFormatDate(dr("RegDate")))
                        '만료일자,
                        .SubItems.Add(RiverControl.RcUserLib.fnFormatDate(dr("LimitDate")))

                    End With
                Next
            End If

        Catch ex As Exception
            '에러 로그 기록
            fnErrorReport(Me.Text, ex)
        Finally
            ' Rows added before a failure stay in the list. The cursor is only restored after
            ' repainting resumes.
            lvSenderNum.EndUpdate()

            Me.Cursor = Cursors.Default
        End Try
    End Sub

    '-----------------------------------------------------------------
    ' (3) 
    Private Sub update_kakao()
        ' This loads the user's KakaoTalk channel row. It sets the add/remove buttons, the
        ' displayed channel ID and the three channel fields that the template and talk handlers
        ' test.
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_KAKAO_SELECT", _
                                                New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))

            ' A row means a channel is registered, so adding is disabled, removing is enabled, and
            ' the stored ID is shown with an @ prefix.
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    btnSenderIdAdd.Enabled = False
                    btnSenderIdRemove.Enabled = True
                    txtYellowId.Text = "@" + dr("YellowID").ToString
                    strKakaoSenderKey = dr("SenderKey")
                    ' The remote lookup runs only when a sender key is present and the status is
                    ' still False. A False result is retried on the next call, while a True result
                    ' is not queried again.
                    If strKakaoSenderKey.Length > 0 Then
                        If blnKakaoSenderStatus = False Then
                            blnKakaoSenderStatus = RiverControl.RcKakao.fnKakaoSenderSearch(strKakaoSenderKey)
                        End If
                    End If
                    '개별 템플릿 등록 설정
                    blnTalkTemplateAddTF = dr("TalkTemplateAddTF")
                    ' The panel's enabled state follows the same flag that gates template add,
                    ' modify and remove.
                    pnlTalkTemplateAddTF.Enabled = blnTalkTemplateAddTF
                Next
            Else
                ' With no channel row, everything is reset. After this, btnTemplateAdd,
                ' sbTemplateModify and sbAutoTalkModify refuse to open their dialogs.
                btnSenderIdAdd.Enabled = True
                btnSenderIdRemove.Enabled = False
                txtYellowId.Text = ""
                strKakaoSenderKey = ""
                blnKakaoSenderStatus = False
                blnTalkTemplateAddTF = False
                pnlTalkTemplateAddTF.Enabled = False
            End If

        Catch ex As Exception
            '에러 로그 기록
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    '-----------------------------------------------------------------
    ' (4) 
    Private Sub update_kakao_template()
        ' This rebuilds lvKakaoTemplate from CS_USER_AUTOTALK_TEMPLATE_SELECT; the row order shown
        ' is the order the procedure returns, which the up/down buttons change.
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_AUTOTALK_TEMPLATE_SELECT", _
                                                        New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))

            lvKakaoTemplate.BeginUpdate()
            lvKakaoTemplate.Items.Clear()

            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    ' The columns are template name, status, message text and registration date,
                    ' each row keeping its DataRow in the Tag.
                    With lvKakaoTemplate.Items.Add("", 0)
                        .UseItemStyleForSubItems = False
                        .Tag = New RiverControl.RcCode("", dr)

                        .Text = dr("TempName").ToString

                        ' Status codes map as follows: REG is 접수 (received), APL is 등록
                        ' (registered), INS is 검수중 (in inspection), COM is 승인 (approved), REJ is
                        ' 반려 (returned). Any other code is shown as the raw code.
                        ' btnTemplateRemove only deletes REG, APL and REJ.
                        Select Case dr("TempStatus").ToString
                            Case "REG"
                                .SubItems.Add("접수").ForeColor = Color.DodgerBlue
                            Case "APL"
                                .SubItems.Add("등록").ForeColor = Color.DodgerBlue
                            Case "INS"
                                .SubItems.Add("검수중").ForeColor = Color.DodgerBlue
                            Case "COM"
                                .SubItems.Add("승인").ForeColor = Color.MediumSeaGreen
                            Case "REJ"
                                .SubItems.Add("반려").ForeColor = Color.OrangeRed
                            Case Else
                                .SubItems.Add(dr("TempStatus").ToString)
                        End Select
                        .SubItems.Add(dr("TempMessage").ToString)
                        '등록일자,
                        .SubItems.Add(RiverControl.RcUserLib.fnFormatDate(dr("RegDate")))

                        ' This selects and scrolls to the row whose TempKey equals
                        ' intKakaoTempKey, which keeps an edited or moved template highlighted
                        ' after the reload.
                        If intKakaoTempKey = dr("TempKey") Then
                            .Selected = True
                            .EnsureVisible()
                        End If

                    End With
                Next
            End If

        Catch ex As Exception
            '에러 로그 기록
            fnErrorReport(Me.Text, ex)
        Finally
            lvKakaoTemplate.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    '-----------------------------------------------------------------
    ' (5) 
    Private Sub update_auto_sms()
        ' This rebuilds lvAutoSms from CS_USER_AUTOSMS_SELECT with one row per notification type:
        ' name, description, formatted sender number and state.
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_AUTOSMS_SELECT", _
                                                        New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))

            lvAutoSms.BeginUpdate()
            lvAutoSms.Items.Clear()

            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    With lvAutoSms.Items.Add("", 0)
                        .UseItemStyleForSubItems = False
                        .Tag = New RiverControl.RcCode("", dr)

                        .Text = dr("SmsTypeName").ToString
                        .SubItems.Add(dr("SmsTypeDesc").ToString)
                        .SubItems.Add(RiverControl.RcUserLib.fnFormatPhoneNumber(dr("Sender").ToString))
                        ' A disabled entry shows 미사용 (unused) in silver whatever ValidTF is. An
                        ' enabled entry shows 사용 (in use) in green when ValidTF is True, and
                        ' 발신번호오류 (sender number error) in orange-red otherwise.
                        If dr("UseTF") = True Then
                            If dr("ValidTF") = True Then
                                .SubItems.Add("사용").ForeColor = Color.MediumSeaGreen
                            Else
                                .SubItems.Add("발신번호오류").ForeColor = Color.OrangeRed
                            End If
                        Else
                            .SubItems.Add("미사용").ForeColor = Color.Silver
                        End If

                        ' The row whose SmsType equals intKey is selected again, so the entry just
                        ' edited through sbAutoSmsModify stays selected after the reload.
                        If intKey = dr("SmsType") Then
                            .Selected = True
                            .EnsureVisible()
                        End If

                    End With
                Next
            End If

        Catch ex As Exception
            '에러 로그 기록
            fnErrorReport(Me.Text, ex)
        Finally
            lvAutoSms.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    '-----------------------------------------------------------------
    ' (6) 
    Private Sub update_talk()
        ' This does the same as update_auto_sms for KakaoTalk notifications from
        ' CS_USER_AUTOTALK_SELECT, but without a sender number column: name, description and
        ' state.
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_USER_AUTOTALK_SELECT", _
                                                        New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))

            lvTalk.BeginUpdate()
            lvTalk.Items.Clear()

            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    With lvTalk.Items.Add("", 0)
                        .UseItemStyleForSubItems = False
                        .Tag = New RiverControl.RcCode("", dr)

                        .Text = dr("TalkTypeName").ToString
                        .SubItems.Add(dr("TalkTypeDesc").ToString)
                        If dr("UseTF") = True Then
                            If dr("ValidTF") = True Then
                                .SubItems.Add("사용").ForeColor = Color.MediumSeaGreen
                            Else
                                .SubItems.Add("발신번호오류").ForeColor = Color.OrangeRed
                            End If
                        Else
                            .SubItems.Add("미사용").ForeColor = Color.Silver
                        End If

                        ' This matches TalkType against intKey to restore the selection after an
                        ' edit through sbAutoTalkModify.
                        If intKey = dr("TalkType") Then
                            .Selected = True
                            .EnsureVisible()
                        End If

                    End With
                Next
            End If

        Catch ex As Exception
            '에러 로그 기록
            fnErrorReport(Me.Text, ex)
        Finally
            lvTalk.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "(04) =============== 입력 체크 ==============="
    '-----------------------------------------------------------------
    ' (2) 입력 체크
    Private Function fnFormValidCheck() As Boolean
        ' The main panel and both buttons are disabled before the check and are not re-enabled
        ' here. btnOk_Click restores them on a False result and in its Finally on True, so any new
        ' caller must also re-enable them.
        pnlMain.Enabled = False
        btnOk.Enabled = False
        btnCancel.Enabled = False

        '데모버전에서는 추가/수정 불가
        If VARS_LOGIN_TEST_MODE_TF = True Then
            ShowMsg("데모 모드에서는 수정할 수 없습니다.", MsgBoxStyle.Exclamation)
            Return False
        Else
            Return True
        End If
    End Function

    '-----------------------------------------------------------------
    ' (3) 입력 체크
    Private Function fnSenderValidCheck() As Boolean
        '데모버전에서는 추가/수정 불가
        If VARS_LOGIN_TEST_MODE_TF = True Then
            ' The checks run in a fixed order: demo mode, identity verification, balance, then
            ' count limit. The first one that fails shows its message and returns False, so only
            ' one reason is reported at a time.
            ShowMsg("데모 모드에서는 번호를 등록할 수 없습니다.", MsgBoxStyle.Exclamation)
            Return False
        End If

        '본인인증 되지 않았으면 등록 불가
        If Not VARS_LOGIN_NAME_AUTH_TF Then
            ShowMsg("발신번호 등록을 위해서 본인 인증을 먼저 진행해 주세요.", MsgBoxStyle.Exclamation)
            Return False
        End If

        '유료 서비스 이용중이 아니면 추가 불가
        If intSmsMoney = 0 Then
            ShowMsg("문자 및 카카오 전송은 유료 부가서비스입니다." + vbNewLine + "발신번호 등록은 충전 잔액이 있을 경우만 할 수 있습니다.", MsgBoxStyle.Exclamation)
            Return False
        End If

        ' The count includes every row in lvSenderNum, whatever its status, including expired,
        ' rejected, unused or blocked. For example, with SenderLimit 3 and three rows listed, a
        ' fourth is refused. The list is filled whenever the sender panel is shown, and the add
        ' buttons are on that panel.
        If lvSenderNum.Items.Count >= intSenderLimit Then
            ShowMsg("발신번호는 최대 " + intSenderLimit.ToString + "개까지 등록할 수 있습니다." + _
                    "더 많은 발신번호 등록을 위해서는 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            Return False
        End If

        '입력 체크 결과
        Return True
    End Function

#End Region

#Region "(11) =============== 메시지 설정 ==============="

    ''' <summary>
    ''' Nothing is saved here. After the demo check it logs the action, shows a confirmation and
    ''' sets DialogResult to OK, which closes the form when it was opened with ShowDialog.
    ''' </summary>
    Private Overloads Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        '데모버전에서는 추가/수정 불가
        If fnFormValidCheck() = False Then
            ' These controls were disabled inside fnFormValidCheck, so a refused check has to turn
            ' them back on before leaving.
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            '작업 로그 기록
            Call fnAddWorking(WORK_RUN, "[설정] 메시지 설정 변경", 0)

            '시작화면으로 설정
            ShowMsg("메시지 설정이 변경되었습니다.", MsgBoxStyle.Information)

            '화면 닫기
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            '에러 로그 기록
            fnErrorReport(Me.Text, ex)
        Finally
            ' The controls are re-enabled even on success, so they are usable again if the form
            ' stays open after an exception.
            pnlMain.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "(12) =============== 발신번호 설정 ==============="
    Private Sub lvSenderNum_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvSenderNum.SelectedIndexChanged
        ' This keeps the selected row's SenderKey for the expire, document, modify and remove
        ' handlers. Each of them also checks SelectedItems.Count before reading the Tag.
        intSenderKey = lvSenderNum.fnSelectKey("SenderKey")
    End Sub

    ''' <summary>
    ''' This registers a number through identity verification. After the shared sender checks, it
    ''' opens a waiting dialog for the external authentication page, then either reloads the list or
    ''' goes on to document submission.
    ''' </summary>
    Private Sub btnSenderPhoneAdd_Click(sender As Object, e As EventArgs) Handles btnSenderPhoneAdd.Click

        If fnSenderValidCheck() = False Then
            Exit Sub
        End If

        Try
            Dim strSendNumCore As String = ""       '연동서버 URL
            Dim strOutParam As String = ""          'OutParam
            Dim strHash As String = ""              'Hash

            '주민번호 인증 응답대기 화면 (SMS)
            strHash = RiverControl.RcUserLib.fnGetMD5("VF" & VARS_LOGIN_USER_KEY & VARS_LOGIN_USER_ID & "YOUR_SENDER_HASH_KEY")
            ' The request text (program code, user key, mode SENDER and an MD5 hash built from the
            ' program code, user key and login ID plus a fixed key) is AES-encrypted, and the
            ' result becomes the q value of the authentication address.
            strOutParam = RiverControl.RcUserLib.fnGetEncryptAES("ProgramDiv=VF&UserKey=" & VARS_LOGIN_USER_KEY & "&Mode=SENDER&hash=" & strHash, "YOUR_AES_KEY")
            strSendNumCore = "https://auth.example/auth/?q=" & strOutParam

            ' The waiting dialog receives the program icon, a project name, the procedure name
            ' CS_USER_SENDERNUM_SELECT_NEW, the user key and the address. After ShowDialog, its
            ' intSenderKey and blnValidCheckTF report what was registered.
            Dim frm As New RiverControl.frmNameAuthWaiting(My.Resources.Resources.galnozo_icon, _
                                                           "PJ_Tinkle", _
                                                           "CS_USER_SENDERNUM_SELECT_NEW", _
                                                           VARS_LOGIN_USER_KEY, _
                                                           strSendNumCore)
            frm.strMode = "SENDER"
            frm.ShowDialog()

            ' A key of 0 means nothing was registered, and the list is not reloaded. An
            ' immediately validated number only needs a reload; otherwise the document dialog
            ' opens for the new key first, and the list reloads however that dialog closes.
            If frm.intSenderKey > 0 Then
                If frm.blnValidCheckTF = True Then
                    '인증 즉시 완료 처리
                    update_sendernum()
                Else
                    '서류 제출 화면 바로 띄워줌
                    Dim frmDoc As New GalnoZo.frmConfigSenderNumDocAdd(frm.intSenderKey)
                    frmDoc.ShowDialog()

                    update_sendernum()
                End If
            End If

        Catch ex As Exception
            '에러 로그 기록
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' This registers a number through frmConfigSenderNumAdd in SMS mode. After OK, the document
    ''' dialog is always opened for the key the add dialog returns, then the list reloads whatever
    ''' the document dialog's result.
    ''' </summary>
    Private Sub btnSenderCoPhoneAdd_Click(sender As Object, e As EventArgs) Handles btnSenderCoPhoneAdd.Click
        If fnSenderValidCheck() = False Then
            Exit Sub
        End If

        Try
            '발신번호 등록
            Dim frm As New GalnoZo.frmConfigSenderNumAdd("SMS")
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                '서류제출
                Dim frmDoc As New GalnoZo.frmConfigSenderNumDocAdd(frm.fnGetSenderKey)
                frmDoc.ShowDialog()
                '리스트업
                update_sendernum()
            End If

        Catch ex As Exception
            '에러 로그 기록
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' This follows the same flow as btnSenderCoPhoneAdd_Click, but opens frmConfigSenderNumAdd in
    ''' ARS mode.
    ''' </summary>
    Private Sub btnSenderNumAdd_Click(sender As Object, e As EventArgs) Handles btnSenderNumAdd.Click
        If fnSenderValidCheck() = False Then
            Exit Sub
        End If

        Try
            '발신번호 등록
            Dim frm As New GalnoZo.frmConfigSenderNumAdd("ARS")
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                '서류제출
                Dim frmDoc As New GalnoZo.frmConfigSenderNumDocAdd(frm.fnGetSenderKey)
                frmDoc.ShowDialog()
                '리스트업
                update_sendernum()
            End If

        Catch ex As Exception
            '에러 로그 기록
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub


    ''' <summary>
    ''' This extends the validity of the selected number. It refuses demo mode, no selection,
    ''' blocked numbers, any unapproved ValidStatus and dates outside the allowed window, then opens
    ''' frmConfigSenderNumAdd with the extend flag True.
    ''' </summary>
    Private Sub btnSenderExpire_Click(sender As Object, e As EventArgs) Handles btnSenderExpire.Click
        '데모버전에서는 추가/수정 불가
        If VARS_LOGIN_TEST_MODE_TF = True Then
            ShowMsg("테스트 모드에서는 유효기간을 연장할 수 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        '선택한 키가 없으면 (신규)
        If intSenderKey = 0 Or lvSenderNum.SelectedItems.Count = 0 Then
            ShowMsg("유효기간을 연장할 발신번호를 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            ' The status values come from the row stored in the Tag at the last reload, not from a
            ' fresh query.
            Dim rcItem As RiverControl.RcCode = RiverControl.RcCode.fnCtype(lvSenderNum.SelectedItems(0).Tag)

            '유효기간 연장이 가능한지 확인
            If rcItem.fnCodeRow("BlockTF") Then
                ShowMsg("차단된 번호는 연장할 수 없습니다.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            '유효기간 연장이 가능한지 확인
            If rcItem.fnCodeRow("ValidStatus").ToString.Length = 0 Then
                ShowMsg("선택한 번호는 유효기간을 연장할 수 없습니다. 삭제 후 재등록하여 주세요.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            If rcItem.fnCodeRow("ValidStatus").ToString = "REQ" Then
                ShowMsg("서류 확인중인 번호는 연장할 수 없습니다.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            If rcItem.fnCodeRow("ValidStatus").ToString = "REJ" Then
                ShowMsg("반려된 번호는 연장할 수 없습니다.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            If rcItem.fnCodeRow("ValidStatus").ToString = "EXP" Then
                ShowMsg("이미 만료된 번호는 연장할 수 없습니다.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            '유효기간 연장 조건식 (만료 10일전부터 만료 후 10일까지)
            If CDate(rcItem.fnCodeRow("LimitDate")).AddDays(10) < Now Then
                ShowMsg("만료 후 10일내에만 연장할 수 있습니다.", MsgBoxStyle.Exclamation)
                Exit Sub
            ElseIf Not (CDate(rcItem.fnCodeRow("LimitDate")).AddDays(-10) <= Now And CDate(rcItem.fnCodeRow("LimitDate")).AddDays(1) > Now) Then
                ShowMsg("만료 10일전부터 연장할 수 있습니다.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            ' This is the same dialog as in sbSenderNumModify, opened with True instead of False;
            ' the list reloads only on OK.
            Dim frm As New GalnoZo.frmConfigSenderNumAdd(intSenderKey, True)
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                '리스트업
                update_sendernum()
            End If

        Catch ex As Exception
            '에러 로그 기록
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' This opens document submission for the selected number. It refuses approved (ValidCheckTF),
    ''' blocked, under-review (REQ) and expired (EXP) rows, so an empty status or REJ reaches the
    ''' dialog.
    ''' </summary>
    Private Sub btnSenderDocAdd_Click(sender As Object, e As EventArgs) Handles btnSenderDocAdd.Click
        '데모버전에서는 추가/수정 불가
        If VARS_LOGIN_TEST_MODE_TF = True Then
            ShowMsg("테스트 모드에서는 서류를 등록할 수 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        '선택한 키가 없으면 (신규)
        If intSenderKey = 0 Or lvSenderNum.SelectedItems.Count = 0 Then
            ShowMsg("서류를 제출할 발신번호를 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim rcItem As RiverControl.RcCode = RiverControl.RcCode.fnCtype(lvSenderNum.SelectedItems(0).Tag)

            '등록 완료된 번호는 서류 수정 불가
            If rcItem.fnCodeRow("ValidCheckTF") = True Then
                ShowMsg("등록 완료된 번호는 서류를 수정할 수 없습니다.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            '차단중인지 확인
            If rcItem.fnCodeRow("BlockTF") Then
                ShowMsg("차단된 번호는 서류를 제출할 수 없습니다.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            '서류 확인중
            If rcItem.fnCodeRow("ValidStatus").ToString = "REQ" Then
                ShowMsg("현재 제출하신 서류를 검토중입니다.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            '유효기간 만료 상태
            If rcItem.fnCodeRow("ValidStatus").ToString = "EXP" Then
                ShowMsg("만료된 번호는 서류를 등록할 수 없습니다.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            Dim frm As New GalnoZo.frmConfigSenderNumDocAdd(intSenderKey)
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                '리스트업
                update_sendernum()
            End If

        Catch ex As Exception
            '에러 로그 기록
            fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    Private Sub btnSenderNumModify_Click(sender As Object, e As EventArgs) Handles btnSenderNumModify.Click
        Call sbSenderNumModify()
    End Sub

    Private Sub lvSenderNum_DoubleClick(sender As Object, e As EventArgs) Handles lvSenderNum.DoubleClick
        Call sbSenderNumModify()
    End Sub

    ''' <summary>
    ''' This is shared by the modify button and a double-click on the list. In demo mode it returns
    ''' without a message, whereas the other sender handlers show one.
    ''' </summary>
    Private Sub sbSenderNumModify()
        '데모버전에서는 추가/수정 불가
        If VARS_LOGIN_TEST_MODE_TF = True Then
            Exit Sub
        End If

        '선택한 키가 없으면 (신규)
        If intSenderKey = 0 Or lvSenderNum.SelectedItems.Count = 0 Then
            ShowMsg("수정할 발신번호를 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            ' Only the block flag is checked before editing; approval status does not matter here.
            Dim rcItem As RiverControl.RcCode = RiverControl.RcCode.fnCtype(lvSenderNum.SelectedItems(0).Tag)

            '차단중인지 확인
            If rcItem.fnCodeRow("BlockTF") Then
                ShowMsg("차단된 번호는 수정할 수 없습니다.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            '발신번호 수정
            Dim frm As New GalnoZo.frmConfigSenderNumAdd(intSenderKey, False)
            ' This opens the edit dialog for intSenderKey with the extend flag False and reloads
            ' the list only on OK.
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                '리스트업
                update_sendernum()
            End If

        Catch ex As Exception
            '에러 로그 기록
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' This deletes the selected number after a Yes/No confirmation. The block flag is checked
    ''' after the confirmation, so a blocked number is asked about first and then refused.
    ''' </summary>
    Private Sub btnSenderNumRemove_Click(sender As Object, e As EventArgs) Handles btnSenderNumRemove.Click
        '선택한 키가 없으면 (신규)
        If (intSenderKey = 0 Or lvSenderNum.SelectedItems.Count = 0) Then
            ShowMsg("삭제할 발신번호를 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If ShowMsg("발신번호를 삭제하시겠습니까?" + vbNewLine + "(마지막 확인 질문입니다.)", _
                   MsgBoxStyle.Question + MsgBoxStyle.YesNo) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim intResult As Integer = 0

        Try
            Dim rcItem As RiverControl.RcCode = RiverControl.RcCode.fnCtype(lvSenderNum.SelectedItems(0).Tag)

            '차단중인지 확인
            If rcItem.fnCodeRow("BlockTF") Then
                ShowMsg("차단된 번호는 삭제할 수 없습니다.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            '발신번호 삭제
            intResult = DBCONN.fnGetExecProcScalar(0, "CS_USER_SENDERNUM_DELETE", _
                                                            New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                                                            New SqlClient.SqlParameter("@SenderKey", intSenderKey))
            ' The procedure's result decides the outcome: 1 means deleted, so the key is cleared,
            ' the action logged and the list reloaded; -1 means the number was registered through
            ' identity verification and cannot be deleted; any other value is shown as a general
            ' error.
            If intResult = 1 Then
                ' The row no longer exists, so the key is cleared; otherwise the next handler
                ' could act on a deleted SenderKey before the selection changes.
                intSenderKey = 0
                '작업 로그 기록
                Call fnAddWorking(WORK_DELETE, "[설정] 발신 번호 삭제", 0)
                ShowMsg("발신번호가 삭제되었습니다.", MsgBoxStyle.Information)
                update_sendernum()
            ElseIf intResult = -1 Then
                ShowMsg("본인 인증으로 등록된 발신번호는 삭제할 수 없습니다.", MsgBoxStyle.Exclamation)
            Else
                '프로그램 오류
                ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception
            '에러 로그 기록
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnSenderIdAdd_Click(sender As Object, e As EventArgs) Handles btnSenderIdAdd.Click
        Call sbYellowIdModify()
    End Sub

    ''' <summary>
    ''' This opens the channel registration dialog. After OK, update_kakao reloads the channel row,
    ''' which disables the add button and fills the sender key fields.
    ''' </summary>
    Private Sub sbYellowIdModify()
        Try
            Dim frm As New GalnoZo.frmConfigSenderYellowIdAdd()
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                '리스트업
                update_kakao()
            End If

        Catch ex As Exception
            '에러 로그 기록
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' This deletes the channel registration with CS_USER_KAKAO_DELETE, where 1 means success. The
    ''' reload that follows then takes update_kakao's no-row path if the row is gone, clearing the
    ''' sender key and flags.
    ''' </summary>
    Private Sub btnSenderIdRemove_Click(sender As Object, e As EventArgs) Handles btnSenderIdRemove.Click
        If ShowMsg("카카오톡채널 아이디를 삭제하시겠습니까?", _
                    MsgBoxStyle.YesNo + MsgBoxStyle.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Try
            Dim result As Integer = DBCONN.fnGetExecProcScalar(0, "CS_USER_KAKAO_DELETE",
                                                                New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY))
            If result = 1 Then
                '작업 로그 기록
                Call fnAddWorking(WORK_DELETE, "[설정] 카카오채널 아이디 삭제", 0)

                ShowMsg("카카오채널 아이디가 삭제되었습니다.", MsgBoxStyle.Information)

                '리스트업
                update_kakao()
            Else
                '프로그램 오류
                ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception
            '에러 로그 기록
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' This stores the selected template's TempKey, or 0 when nothing is selected. The modify,
    ''' remove and reorder handlers read this key.
    ''' </summary>
    Private Sub lvKakaoTemplate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvKakaoTemplate.SelectedIndexChanged
        If lvKakaoTemplate.SelectedItems.Count = 0 Then
            intKakaoTempKey = 0
            Exit Sub
        End If

        Try
            intKakaoTempKey = RiverControl.RcCode.fnCtype(lvKakaoTemplate.SelectedItems(0).Tag).fnCodeRow("TempKey")

        Catch ex As Exception
            '에러 로그 기록
            fnErrorReport(Me.Text, ex)
        End Try

    End Sub

#End Region

#Region "(16) =============== 알림톡 템플릿 설정 ==============="
    ''' <summary>
    ''' Three gates must pass in order: a registered sender key, a confirmed channel status and the
    ''' per-user template permission. The sender key is then handed to frmConfigTalkTemplateAdd, and
    ''' the list reloads on OK.
    ''' </summary>
    Private Sub btnTemplateAdd_Click(sender As Object, e As EventArgs) Handles btnTemplateAdd.Click

        '설정된 발신프로파일 정보가 없으면
        If strKakaoSenderKey.Length = 0 Then
            ShowMsg("카카오채널을 먼저 등록 완료하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If blnKakaoSenderStatus = False Then
            ShowMsg("카카오채널이 차단 또는 삭제되었습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If blnTalkTemplateAddTF = False Then
            ShowMsg("개별 템플릿을 등록하려면 고객센터로 사용 요청을 해주시기 바랍니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim frm As New GalnoZo.frmConfigTalkTemplateAdd(strKakaoSenderKey)
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                '리스트업
                update_kakao_template()
            End If

        Catch ex As Exception
            '에러 로그 기록
            fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    Private Sub btnTemplateModify_Click(sender As Object, e As EventArgs) Handles btnTemplateModify.Click
        Call sbTemplateModify()
    End Sub

    Private Sub lvKakaoTemplate_DoubleClick(sender As Object, e As EventArgs) Handles lvKakaoTemplate.DoubleClick
        Call sbTemplateModify()
    End Sub

    ''' <summary>
    ''' This applies the same three gates as adding a template, plus a selected template, before
    ''' opening frmConfigTalkTemplateModify with both the sender key and TempKey.
    ''' </summary>
    Private Sub sbTemplateModify()
        '설정된 발신프로파일 정보가 없으면
        If strKakaoSenderKey.Length = 0 Then
            ShowMsg("카카오채널을 먼저 등록 완료하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If blnKakaoSenderStatus = False Then
            ShowMsg("카카오채널이 차단 또는 삭제되었습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If blnTalkTemplateAddTF = False Then
            ShowMsg("개별 템플릿을 등록하려면 고객센터로 사용 요청을 해주시기 바랍니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If intKakaoTempKey = 0 Or lvKakaoTemplate.SelectedItems.Count = 0 Then
            ShowMsg("수정할 템플릿을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim frm As New GalnoZo.frmConfigTalkTemplateModify(strKakaoSenderKey, intKakaoTempKey)
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                '리스트업
                update_kakao_template()
            End If

        Catch ex As Exception
            '에러 로그 기록
            fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Removing needs a selection and the template permission but does not test the sender key or
    ''' channel status. The state check then limits deletion to REG, APL or REJ templates.
    ''' </summary>
    Private Sub btnTemplateRemove_Click(sender As Object, e As EventArgs) Handles btnTemplateRemove.Click
        '선택한 키가 없으면 
        If intKakaoTempKey = 0 Or lvKakaoTemplate.SelectedItems.Count = 0 Then
            ShowMsg("삭제할 템플릿을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        '개별 템플릿 등록이 불가능한 회원은 수정, 삭제 불가
        If blnTalkTemplateAddTF = False Then
            ShowMsg("개별 템플릿을 등록하려면 고객센터로 사용 요청을 해주시기 바랍니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If ShowMsg("템플릿을 삭제하시겠습니까?" + vbNewLine + "(마지막 확인 질문입니다.)", _
                   MsgBoxStyle.Question + MsgBoxStyle.YesNo) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim intResult As Integer = 0

        Try
            ' The template code and status are read from the row stored at the last reload. The
            ' code identifies the template to the remote delete; TempKey identifies the local row.
            Dim TemplateCode As String = RiverControl.RcCode.fnCtype(lvKakaoTemplate.SelectedItems(0).Tag).fnCodeRow("TempCode")
            Dim TemplateState As String = RiverControl.RcCode.fnCtype(lvKakaoTemplate.SelectedItems(0).Tag).fnCodeRow("TempStatus")

            ' The order matters: the remote template is deleted first through RcKakao, and the
            ' local row is removed only if that call returns True. When it returns False, nothing
            ' local changes.
            If Not (TemplateState = "REG" Or TemplateState = "APL" Or TemplateState = "REJ") Then
                ShowMsg("선택한 템플릿은 현재 삭제할 수 없는 상태입니다..", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            '임시 보관함에 보관중이면 삭제 가능
            If RiverControl.RcKakao.fnKakaoTemplateDelete(strKakaoSenderKey, TemplateCode) Then
                '완료 되었으면, 목록에서 삭제
                intResult = DBCONN.fnGetExecProcScalar(0, "CS_USER_AUTOTALK_TEMPLATE_DELETE", _
                                                        New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                                                        New SqlClient.SqlParameter("@TempKey", intKakaoTempKey))
                ' A result of 1 clears the selection key before reloading, so no row is
                ' reselected. Any other result shows a general error.
                If intResult = 1 Then
                    intKakaoTempKey = 0
                    '작업 로그 기록
                    Call fnAddWorking(WORK_DELETE, "[설정] 알림톡 템플릿 삭제", 0)

                    ShowMsg("알림톡 템플릿이 삭제되었습니다.", MsgBoxStyle.Information)
                    '리스트업
                    update_kakao_template()
                Else
                    '프로그램 오류
                    ShowMsg("프로그램 오류가 발생하였습니다. 같은 오류가 계속되면 고객센터로 문의하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
                End If
            Else
                ShowMsg("선택한 템플릿은 현재 삭제할 수 없는 상태입니다..", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            '에러 로그 기록
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' This swaps the selected template with the one directly above it, through
    ''' CS_USER_AUTOTALK_TEMPLATE_UPDATE_SWAP with Key1 as the selection and Key2 as the neighbour.
    ''' The top row (index 0) does nothing, and the procedure's return value is not checked.
    ''' </summary>
    Private Sub btnTemplateUp_Click(sender As Object, e As EventArgs) Handles btnTemplateUp.Click

        If intKakaoTempKey = 0 Or lvKakaoTemplate.SelectedItems.Count = 0 Then
            ShowMsg("순서를 변경할 템플릿을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim intTempKey As Integer = 0 '위에 templatekey
            If lvKakaoTemplate.SelectedItems(0).Index > 0 Then
                intTempKey = RiverControl.RcCode.fnCtype(lvKakaoTemplate.Items(lvKakaoTemplate.SelectedItems(0).Index - 1).Tag).fnCodeRow("TempKey")

                ' After the swap, the list is rebuilt in whatever order the select procedure now
                ' returns, and intKakaoTempKey keeps the moved template selected.
                DBCONN.fnGetExecProcScalar(0, "CS_USER_AUTOTALK_TEMPLATE_UPDATE_SWAP", _
                                            New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                                            New SqlClient.SqlParameter("@Key1", intKakaoTempKey), _
                                            New SqlClient.SqlParameter("@Key2", intTempKey))

                '리스트업
                update_kakao_template()
            End If

        Catch ex As Exception
            '에러 로그 기록
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' This mirrors btnTemplateUp_Click using the row directly below. The last row does nothing
    ''' because it has no lower neighbour.
    ''' </summary>
    Private Sub btnTemplateDown_Click(sender As Object, e As EventArgs) Handles btnTemplateDown.Click

        If intKakaoTempKey = 0 Or lvKakaoTemplate.SelectedItems.Count = 0 Then
            ShowMsg("순서를 변경할 템플릿을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim intTempKey As Integer = 0 '바로 아래 templatekey
            If lvKakaoTemplate.SelectedItems(0).Index < lvKakaoTemplate.Items.Count - 1 Then
                intTempKey = RiverControl.RcCode.fnCtype(lvKakaoTemplate.Items(lvKakaoTemplate.SelectedItems(0).Index + 1).Tag).fnCodeRow("TempKey")

                DBCONN.fnGetExecProcScalar(0, "CS_USER_AUTOTALK_TEMPLATE_UPDATE_SWAP", _
                                        New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY), _
                                        New SqlClient.SqlParameter("@Key1", intKakaoTempKey), _
                                        New SqlClient.SqlParameter("@Key2", intTempKey))

                '리스트업
                update_kakao_template()
            End If

        Catch ex As Exception
            '에러 로그 기록
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub


#End Region

#Region "(17) =============== 문자 알림 설정 ==============="
    ''' <summary>
    ''' This writes the selected row's SmsType into the shared intKey, or 0 when nothing is
    ''' selected.
    ''' </summary>
    Private Sub lvAutoSms_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvAutoSms.SelectedIndexChanged
        If lvAutoSms.SelectedItems.Count = 0 Then
            intKey = 0
            Exit Sub
        End If

        Try
            intKey = RiverControl.RcCode.fnCtype(lvAutoSms.SelectedItems(0).Tag).fnCodeRow("SmsType")
        Catch ex As Exception
            '에러 로그 기록
            fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    Private Sub btnAutoSmsModify_Click(sender As Object, e As EventArgs) Handles btnAutoSmsModify.Click
        Call sbAutoSmsModify()
    End Sub

    Private Sub lvAutoSms_DoubleClick(sender As Object, e As EventArgs) Handles lvAutoSms.DoubleClick
        Call sbAutoSmsModify()
    End Sub

    Private Sub sbAutoSmsModify()
        ' Both the key and a selection in this list are required, since the key is shared with the talk list.
        If intKey = 0 Or lvAutoSms.SelectedItems.Count = 0 Then
            ShowMsg("수정할 문자 항목을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            ' The edit dialog receives the SmsType, not a row key. On OK, the reload reselects the
            ' row whose SmsType equals intKey.
            Dim frm As New GalnoZo.frmConfigAutoSmsEdit(intKey)
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                '리스트업
                update_auto_sms()
            End If

        Catch ex As Exception
            '에러 로그 기록
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

#End Region

#Region "(18) =============== 카톡 알림 설정 ==============="
    ''' <summary>
    ''' This writes the selected row's TalkType into the same intKey the text list uses, or 0 when
    ''' nothing is selected.
    ''' </summary>
    Private Sub lvTalk_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvTalk.SelectedIndexChanged
        If lvTalk.SelectedItems.Count = 0 Then
            intKey = 0
            Exit Sub
        End If

        Try
            intKey = RiverControl.RcCode.fnCtype(lvTalk.SelectedItems(0).Tag).fnCodeRow("TalkType")
        Catch ex As Exception
            '에러 로그 기록
            fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    Private Sub btnTalkModify_Click(sender As Object, e As EventArgs) Handles btnTalkModify.Click
        Call sbAutoTalkModify()
    End Sub

    Private Sub lvTalk_DoubleClick(sender As Object, e As EventArgs) Handles lvTalk.DoubleClick
        Call sbAutoTalkModify()
    End Sub

    ''' <summary>
    ''' Editing a talk notification needs a selected type and a registered channel sender key.
    ''' Unlike the template handlers, the channel status and template permission are not checked.
    ''' </summary>
    Private Sub sbAutoTalkModify()
        If intKey = 0 Or lvTalk.SelectedItems.Count = 0 Then
            ShowMsg("수정할 알림톡 항목을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If strKakaoSenderKey.Length = 0 Then
            ShowMsg("카카오톡 알림 사용을 위해서 [카카오톡 관리]에서 카카오톡 채널을 먼저 등록해 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            ' The edit dialog receives the TalkType. On OK, update_talk reloads and reselects the
            ' row with that type.
            Dim frm As New GalnoZo.frmConfigAutoTalkEdit(intKey)
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                '리스트업
                update_talk()
            End If

        Catch ex As Exception
            '에러 로그 기록
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

#End Region
End Class
