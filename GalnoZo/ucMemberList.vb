' Sets up a member list control with several tabs, each with its own filter combos and list, and
' loads the selected tab's list on a BackgroundWorker. Load fills the filter combos, applies
' permission flags to the buttons, sets FORM_LOAD_COMPLETE_TF, then loads the product list and the
' current tab. update_list is the single entry for refreshing: changing tabs and the initial load
' both go through it. If a load is already running, it cancels it and sets a pending flag, and
' RunWorkerCompleted starts the reload. The progress panel is shown at start, updated from
' ProgressChanged, and hidden on completion.
Imports System.ComponentModel

Partial Public Class ucMemberList
    Inherits uc00UserControl

    Friend WithEvents TabPage7 As TabPage
    Public WithEvents btnAbsentSmsSend As RiverControl.RiverButtonTop
    Public WithEvents btnAbsentPrint As RiverControl.RiverButtonTop
    Public WithEvents btnAbsentMemberModify As RiverControl.RiverButtonTop
    Public WithEvents btnAbsentExcel As RiverControl.RiverButtonTop
    Friend WithEvents cboUserName1 As RiverControl.RiverCombo
    Friend WithEvents cboGender1 As RiverControl.RiverCombo
    Friend WithEvents cboAgeRange1 As RiverControl.RiverCombo
    Friend WithEvents cboMemberGroup1 As RiverControl.RiverCombo
    Friend WithEvents cboUserName7 As RiverControl.RiverCombo
    Friend WithEvents cboGender7 As RiverControl.RiverCombo
    Friend WithEvents cboAgeRange7 As RiverControl.RiverCombo
    Friend WithEvents cboMemberGroup7 As RiverControl.RiverCombo
    Friend WithEvents cboAbsentDay As RiverControl.RiverCombo
    Friend WithEvents cboEventMonth As RiverControl.RiverCombo
    Friend WithEvents btnDelayKeyword As RiverControl.RiverButton
    Friend WithEvents txtDelayKeyword As RiverControl.RiverTextBox
    Friend WithEvents btnEventSearch As RiverControl.RiverButton
    Friend WithEvents txtEventSearch As RiverControl.RiverTextBox
    Friend WithEvents ColumnHeader82 As ColumnHeader
    Public WithEvents btnProgramSms As RiverControl.RiverButtonTop
    Public WithEvents btnMemberSms As RiverControl.RiverButtonTop
    Public WithEvents btnCompanySms As RiverControl.RiverButtonTop
    Friend WithEvents cboWillCount As RiverControl.RiverCombo
    Friend WithEvents cboWillDay As RiverControl.RiverCombo

    ''' <summary>
    ''' Among these fields, only intMemberKey, intMemberDataKey and the two flags are read or
    ''' written in the code here. The two member keys are both reset to 0 on every tab change.
    ''' </summary>
    Private intProductKey As Integer = 0
    Private intMemberKey As Integer = 0
    Private intMemberDataKey As Integer = 0
    Private strIndexKey As String = ""
    ''' <summary>
    ''' Guards update_list: until Load sets this, calls to update_list do nothing, so loads started
    ''' while combos are still being filled are dropped.
    ''' </summary>
    Private FORM_LOAD_COMPLETE_TF As Boolean = False
    ''' <summary>
    ''' Set when a refresh is asked for during a running load; RunWorkerCompleted clears it and
    ''' calls update_list once, so several requests during one load collapse into one reload.
    ''' </summary>
    Private blnReloadPending As Boolean = False

    Public Sub New()
        '  화면 디자인 전 필요한 초기화를 여기에 추가합니다.
        InitializeComponent()
        '  InitializeComponent() 호출 뒤에 초기화 코드가 있습니다.
    End Sub

    ''' <summary>
    ''' Stores the given member key; the parameterless constructor leaves it at 0.
    ''' </summary>
    Public Sub New(ByVal InMemberKey As Integer)
        '  화면 디자인 전 필요한 초기화를 여기에 추가합니다.
        InitializeComponent()
        '  InitializeComponent() 호출 뒤에 초기화 코드가 있습니다.
        intMemberKey = InMemberKey
    End Sub


    Private Sub ucMemberList_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '회원상태
        fnSetAutoComboMemberStatus(Me.cboMemberStatus, "회원 등록 상태", 1)
        ' Each group fills its first combo with a helper, then hands it as the source to
        ' fnSetAutoComboCopy for the same filter on the other tabs.
        fnSetAutoComboCopy(cboMemberStatus, cboMemberStatus2)
        fnSetAutoComboCopy(cboMemberStatus, cboMemberStatus4)
        fnSetAutoComboCopy(cboMemberStatus, cboMemberStatus5)

        'Member 그룹
        fnSetAutoComboGroup(Me.cboMemberGroup, "그룹 선택")
        fnSetAutoComboCopy(cboMemberGroup, cboMemberGroup1)
        fnSetAutoComboCopy(cboMemberGroup, cboMemberGroup3)
        fnSetAutoComboCopy(cboMemberGroup, cboMemberGroup5)
        fnSetAutoComboCopy(cboMemberGroup, cboMemberGroup7)


        '트레이너
        fnSetAutoComboLoginUserName(Me.cboUserName, "코치 선택")
        fnSetAutoComboCopy(cboUserName, cboUserName0)
        fnSetAutoComboCopy(cboUserName, cboUserName1)
        fnSetAutoComboCopy(cboUserName, cboUserName7)

        '연령대
        fnSetAutoComboAgeRange(Me.cboAgeRange, "연령대 선택")
        fnSetAutoComboCopy(cboAgeRange, cboAgeRange0)
        fnSetAutoComboCopy(cboAgeRange, cboAgeRange1)
        fnSetAutoComboCopy(cboAgeRange, cboAgeRange7)

        '성별
        fnSetAutoComboGender(cboGender, "성별 선택")
        fnSetAutoComboCopy(cboGender, cboGender0)
        fnSetAutoComboCopy(cboGender, cboGender1)
        fnSetAutoComboCopy(cboGender, cboGender7)

        Call RiverControl.RcCombo.fnSetComboMonth(cboEventMonth, "", "")
        Call RiverControl.RcCombo.fnSetComboDay(cboEventDay, "일", 0)
        cboEventDay.SelectedIndex = 0

        '만기일- 2016-07-29 추가
        cboWillDay.Items.Add(New RiverControl.RcCode("3일내 만기 또는", 3))
        cboWillDay.Items.Add(New RiverControl.RcCode("5일내 만기 또는", 5))
        cboWillDay.Items.Add(New RiverControl.RcCode("10일내 만기 또는", 10))
        cboWillDay.Items.Add(New RiverControl.RcCode("15일내 만기 또는", 15))
        cboWillDay.Items.Add(New RiverControl.RcCode("20일내 만기 또는", 20))
        cboWillDay.Items.Add(New RiverControl.RcCode("25일내 만기 또는", 25))
        ' The default is set through fnSetKey with 15, one of the keys added above.
        cboWillDay.fnSetKey("") = 15

        ' Each stored key is one above the count in its label, e.g. the "5회이하" entry stores 6, so
        ' code reading the key gets that value, not the label's number.
        cboWillCount.Items.Add(New RiverControl.RcCode("1회이하 남음", 2))
        cboWillCount.Items.Add(New RiverControl.RcCode("3회이하 남음", 4))
        cboWillCount.Items.Add(New RiverControl.RcCode("5회이하 남음", 6))
        cboWillCount.Items.Add(New RiverControl.RcCode("7회이하 남음", 8))
        cboWillCount.Items.Add(New RiverControl.RcCode("10회이하 남음", 11))
        cboWillCount.Items.Add(New RiverControl.RcCode("15회이하 남음", 16))
        cboWillCount.Items.Add(New RiverControl.RcCode("20회이하 남음", 21))
        cboWillCount.fnSetKey("") = 6

        '2016-09-27 SMS 바로가기 추가
        cboAbsentDay.Items.Add(New RiverControl.RcCode("3일", 3))
        cboAbsentDay.Items.Add(New RiverControl.RcCode("5일", 5))
        cboAbsentDay.Items.Add(New RiverControl.RcCode("7일", 7))
        cboAbsentDay.Items.Add(New RiverControl.RcCode("10일", 10))
        cboAbsentDay.Items.Add(New RiverControl.RcCode("15일", 15))
        cboAbsentDay.Items.Add(New RiverControl.RcCode("30일", 30))
        ' Index 1 is the second entry added, the 5-day item.
        cboAbsentDay.SelectedIndex = 1

        ' Keys here are strings "0" to "3", unlike the integer keys of the combos above; index 0
        ' selects the "0" entry.
        Me.cboEventDiv.Items.Add(New RiverControl.RcCode("기념일 구분", "0"))
        Me.cboEventDiv.Items.Add(New RiverControl.RcCode("생일", "1"))
        Me.cboEventDiv.Items.Add(New RiverControl.RcCode("결혼기념일", "2"))
        Me.cboEventDiv.Items.Add(New RiverControl.RcCode("기타", "3"))
        Me.cboEventDiv.SelectedIndex = 0

        '2016-09-01 기타 1 2 변경가능
        If VARS.VAR_ETC1_NAME.Length > 0 Then
            chEtc1.Text = VARS.VAR_ETC1_NAME
        End If
        If VARS.VAR_ETC2_NAME.Length > 0 Then
            chEtc2.Text = VARS.VAR_ETC2_NAME
        End If

        ' Modify buttons share the add permission flag; remove buttons use their own flag.
        btnMemberAdd.Enabled = VARS.VARS_PERMIT_MEMBER_ADD_TF
        btnMemberModify.Enabled = VARS.VARS_PERMIT_MEMBER_ADD_TF
        btnSecedeMemberModify.Enabled = VARS.VARS_PERMIT_MEMBER_ADD_TF
        btnMemberModifyAll.Enabled = VARS.VARS_PERMIT_MEMBER_ADD_TF
        btnAbsentMemberModify.Enabled = VARS.VARS_PERMIT_MEMBER_ADD_TF
        btnMemberRemove.Enabled = VARS.VARS_PERMIT_MEMBER_REMOVE_TF
        btnSecedeMemberRemove.Enabled = VARS.VARS_PERMIT_MEMBER_REMOVE_TF
        btnMemberRemoveAll.Enabled = VARS.VARS_PERMIT_MEMBER_REMOVE_TF

        btnProgramExcel.Enabled = VARS.VARS_EXCEL_TF
        btnSecedeExcel.Enabled = VARS.VARS_EXCEL_TF
        btnMemberExcel.Enabled = VARS.VARS_EXCEL_TF
        btnCompanyExcel.Enabled = VARS.VARS_EXCEL_TF
        btnAbsentExcel.Enabled = VARS.VARS_EXCEL_TF
        btnDelayExcel.Enabled = VARS.VARS_EXCEL_TF
        btnEventExcel.Enabled = VARS.VARS_EXCEL_TF

        btnProgramPrint.Enabled = VARS.VARS_PRINT_TF
        btnSecedePrint.Enabled = VARS.VARS_PRINT_TF
        btnPrint1.Enabled = VARS.VARS_PRINT_TF
        btnPrint2.Enabled = VARS.VARS_PRINT_TF
        btnAbsentPrint.Enabled = VARS.VARS_PRINT_TF
        btnDelayPrint.Enabled = VARS.VARS_PRINT_TF
        btnPrint4.Enabled = VARS.VARS_PRINT_TF

        btnProgramSms.Enabled = VARS.VARS_SMS_TF
        btnSecedeSms.Enabled = VARS.VARS_SMS_TF
        btnMemberSms.Enabled = VARS.VARS_SMS_TF
        btnCompanySms.Enabled = VARS.VARS_SMS_TF
        btnAbsentSmsSend.Enabled = VARS.VARS_SMS_TF
        btnDelaySms.Enabled = VARS.VARS_SMS_TF
        btnEventSmsSend.Enabled = VARS.VARS_SMS_TF

        ' Set only after every combo is filled, so the two loads below are the first to run.
        FORM_LOAD_COMPLETE_TF = True

        UpdateList_Product()

        update_list()
    End Sub

    Private Sub update_list()
        ' RunWorkerAsync throws InvalidOperationException if the worker is busy, which is why a
        ' busy worker is cancelled and marked instead of started again.
        If FORM_LOAD_COMPLETE_TF Then
            ' While a load is running, this requests cancellation and marks a reload, so the newly
            ' selected tab is loaded once the running load ends.
            If BackgroundWorker1.IsBusy Then
                blnReloadPending = True
                BackgroundWorker1.CancelAsync()
            Else
                ' Progress display is reset here on the UI thread before the worker starts, so a
                ' new run never shows the previous run's percentage.
                ProgressBar1.Value = 0
                txtRate.Text = "0%"
                pnlProgress.Visible = True
                pnlProgress.BringToFront()

                BackgroundWorker1.RunWorkerAsync()
            End If
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Picks the loader by comparing the selected tab's Name with each tab page's Name; a
            ' tab matching none runs nothing and the worker simply completes.
            If TabControl1.SelectedTab.Name = TabPage6.Name Then
                Call UpdateList_ProgramMemberList()
            ElseIf TabControl1.SelectedTab.Name = TabPage4.Name Then
                Call UpdateList_MemberSecede()
            ElseIf TabControl1.SelectedTab.Name = TabPage1.Name Then
                Call UpdateList_MemberList()
            ElseIf TabControl1.SelectedTab.Name = TabPage3.Name Then
                Call UpdateList_Event()
            ElseIf TabControl1.SelectedTab.Name = TabPage2.Name Then
                Call UpdateList_Delay()
            ElseIf TabControl1.SelectedTab.Name = TabPage5.Name Then
                Call UpdateList_Company()
            ElseIf TabControl1.SelectedTab.Name = TabPage7.Name Then
                Call UpdateList_MemberAbsent()
            End If

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ' ProgressPercentage is assigned straight to the bar, so the loaders must report values
        ' inside the bar's Minimum to Maximum range.
        ProgressBar1.Value = e.ProgressPercentage
        txtRate.Text = ProgressBar1.Value & " %"
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Runs on the UI thread after every run, whether it finished, was cancelled, or caught an
        ' error.
        pnlProgress.Visible = False
        ' A pending reload starts here, after the previous run has ended, so the worker is no
        ' longer busy and update_list takes its start branch.
        If blnReloadPending Then
            blnReloadPending = False
            update_list()
        End If
    End Sub
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Both member keys are cleared before the new tab loads, so the new load starts with
        ' neither key set.
        Me.intMemberKey = 0
        Me.intMemberDataKey = 0
        update_list()
    End Sub
End Class
