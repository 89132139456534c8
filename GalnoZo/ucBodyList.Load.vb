' Sets up the body-measurement list control, then loads the list for the selected tab on a
' BackgroundWorker while a progress panel covers the view. The Load handler fills the combos and
' applies the permission flags, then sets FORM_LOAD_COMPLETE_TF before its first update_list; any
' earlier update_list call does nothing. update_list either starts the worker or cancels the busy
' one and flags a reload, which RunWorkerCompleted then runs. DoWork picks the member or the body
' list from the selected tab. Completion hides the panel and refreshes the selected member's body
' list.
Partial Public Class ucBodyList : Inherits uc00UserControl

#Region " Windows Form Designer generated code "

    Public WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents btnMemberBodyPrint As RiverControl.RiverButtonTop
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents btnMemberBodyRemove As RiverControl.RiverButtonTop
    Public WithEvents btnMemberBodyModify As RiverControl.RiverButtonTop
    Public WithEvents btnMemberBodyAdd As RiverControl.RiverButtonTop
    Public WithEvents btnMemberBodySms As RiverControl.RiverButtonTop
    Public WithEvents btnMemberBodyRefresh As RiverControl.RiverButtonTop
    Public WithEvents btnMemberBodyExcel As RiverControl.RiverButtonTop
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Panel5 As System.Windows.Forms.Panel
    Public WithEvents btnMemberInfoPopup As RiverControl.RiverButtonTop
    Public WithEvents btnMemberInfoPopupMonthly As RiverControl.RiverButtonTop

#End Region

    Private intProductKey As Integer = 0
    Private intMemberKey As Integer = 0
    Private intMemberDataKey As Integer = 0
    ''' <summary>
    ''' Gate for update_list, which does nothing until Load has finished setting up the combos.
    ''' </summary>
    Private FORM_LOAD_COMPLETE_TF As Boolean = False
    ''' <summary>
    ''' Set by update_list when the worker is busy, and cleared and acted on in RunWorkerCompleted.
    ''' </summary>
    Private blnReloadAfterCancel As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Stores the given member key; changing tabs resets it to 0.
    ''' </summary>
    Public Sub New(ByVal InMemberKey As Integer)
        InitializeComponent()
        intMemberKey = InMemberKey
    End Sub
    Private Sub ucBodyList_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call FUNC_COMBO.fnSetAutoComboMemberStatus(cboMemberStatus, "회원 등록 상태", 1)
        Call FUNC_COMBO.fnSetAutoComboCopy(cboMemberStatus, cboMemberStatus3)
        Call FUNC_COMBO.fnSetAutoComboGroup(cboMemberGroup, "그룹 선택") ' 회원그룹적용
        Call FUNC_COMBO.fnSetAutoComboCopy(cboMemberGroup, cboMemberGroup2)

        ' Each entry pairs display text with a code; the first entry has an empty code and means
        ' no chart.
        cboChartType1.Items.Add(New RiverControl.RcCode("미표시", ""))
        cboChartType1.Items.Add(New RiverControl.RcCode("체중", "Weight"))
        cboChartType1.Items.Add(New RiverControl.RcCode("골격근량", "SkeletalMuscleMass"))
        cboChartType1.Items.Add(New RiverControl.RcCode("체지방량", "BodyFatMass"))
        cboChartType1.Items.Add(New RiverControl.RcCode("체수분", "TotalBodyWater"))
        cboChartType1.Items.Add(New RiverControl.RcCode("제지방량", "FatFreeMass"))
        cboChartType1.Items.Add(New RiverControl.RcCode("단백질", "Protein"))
        cboChartType1.Items.Add(New RiverControl.RcCode("무기질", "Mineral"))
        cboChartType1.Items.Add(New RiverControl.RcCode("BMI", "BMI"))
        cboChartType1.Items.Add(New RiverControl.RcCode("복부지방률", "WaistHipRatio"))
        cboChartType1.Items.Add(New RiverControl.RcCode("체지방률", "PercentBodyFat"))
        cboChartType1.Items.Add(New RiverControl.RcCode("기초대사량", "BasalMetabolicRatio"))
        cboChartType1.Items.Add(New RiverControl.RcCode("내장지방", "ViscaeralFat"))
        cboChartType1.Items.Add(New RiverControl.RcCode("신체발달점수", "FitnessScore"))

        ' Copies cboChartType1's entries, so they must all be added above first.
        Call FUNC_COMBO.fnSetAutoComboCopy(cboChartType1, cboChartType2)
        Call FUNC_COMBO.fnSetAutoComboCopy(cboChartType1, cboChartType3)


        ' With the order above, index 1 is Weight, 8 is BMI and 13 is FitnessScore.
        cboChartType1.SelectedIndex = 1
        cboChartType2.SelectedIndex = 8
        cboChartType3.SelectedIndex = 13

        ' The buttons on both tabs follow the same global Excel, print and SMS flags.
        btnMemberBodyExcel.Enabled = VARS.VARS_EXCEL_TF
        btnMemberBodyPrint.Enabled = VARS.VARS_PRINT_TF
        btnMemberBodySms.Enabled = VARS.VARS_SMS_TF
        btnBodyExcel.Enabled = VARS.VARS_EXCEL_TF
        btnPrint3.Enabled = VARS.VARS_PRINT_TF
        btnBodySms.Enabled = VARS.VARS_SMS_TF

        ' Must be set before update_list, or that call would be ignored.
        FORM_LOAD_COMPLETE_TF = True
        Call update_list()
    End Sub
    Private Sub update_list()
        If FORM_LOAD_COMPLETE_TF = True Then
            ' A call made while a load is running asks that load to cancel, and a new load starts
            ' once it completes.
            If BackgroundWorker1.IsBusy = True Then
                blnReloadAfterCancel = True
                BackgroundWorker1.CancelAsync()
            Else
                ' Resets the progress display left by the previous run before the panel is shown
                ' again.
                ProgressBar1.Value = 0
                txtRate.Text = "0%"
                pnlProgress.Visible = True ' visible을  true로 해야 button 등 조작 가능
                pnlProgress.BringToFront()
                BackgroundWorker1.RunWorkerAsync()
            End If
        End If
    End Sub
    Private Sub BackgroundWorker1_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' A selected tab other than these two loads nothing. Exceptions are reported here, so
            ' the worker still completes without an error result.
            If TabControl1.SelectedTab.Name = TabPage1.Name Then
                UpdateList_Member()
            ElseIf TabControl1.SelectedTab.Name = TabPage4.Name Then
                UpdateList_Body()
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport(Text, ex)
        End Try
    End Sub
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ' Runs on the UI thread; the reported percentage must lie within the bar's range.
        ProgressBar1.Value = e.ProgressPercentage
        txtRate.Text = ProgressBar1.Value & " %"
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        pnlProgress.Visible = False
        ' The member UpdateList_Member selects again raises no SelectedIndexChanged (RiverLsitView drops it
        ' inside BeginUpdate), so a new measurement or another period reaches that member's list here.
        If TabControl1.SelectedTab.Name = TabPage1.Name AndAlso lvMember.SelectedItems.Count > 0 Then UpdateList_MemberBody()
        ' The worker is no longer busy here, so update_list starts a fresh run. The flag is
        ' cleared first so that this run is not taken for another pending reload.
        If blnReloadAfterCancel Then
            blnReloadAfterCancel = False
            update_list()
        End If
    End Sub
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Clears the keys so a selection made on the previous tab does not carry over into the new
        ' tab's load.
        intMemberKey = 0
        intMemberDataKey = 0
        Call update_list()
    End Sub


End Class
