Partial Class ucSms
    Inherits uc00UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.btnNoticeRefresh = New RiverControl.RiverButtonTop()
        Me.tabSmsList = New System.Windows.Forms.TabPage()
        Me.RiverPanel2 = New RiverControl.RiverPanel()
        Me.lvSmsSmsList = New RiverControl.RiverLsitView()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSmsSearch = New RiverControl.RiverButton()
        Me.txtSmsKeyword = New RiverControl.RiverTextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnSmsRefresh = New RiverControl.RiverButtonTop()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnSmsExcel = New RiverControl.RiverButtonTop()
        Me.btnSmsRecharge = New RiverControl.RiverButtonTop()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.dtpReserveDate = New System.Windows.Forms.DateTimePicker()
        Me.chkReserveTF = New RiverControl.rcCheckBox()
        Me.dtpReserveTime = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtContents = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabSmsSend = New System.Windows.Forms.TabPage()
        Me.RiverPanel1 = New RiverControl.RiverPanel()
        Me.lvSmsMember = New RiverControl.RiverLsitView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cboMemberGroup = New RiverControl.RiverCombo()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.txtMemberCount = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.RiverPanel5 = New RiverControl.RiverPanel()
        Me.pnlMmsImage = New System.Windows.Forms.Panel()
        Me.picMmsImage = New System.Windows.Forms.PictureBox()
        Me.txtMmsFileRemove = New System.Windows.Forms.Label()
        Me.txtMmsFileName = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.pbUpload = New System.Windows.Forms.ProgressBar()
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnMemberModify = New RiverControl.RiverButtonTop()
        Me.btnSmsCancel = New RiverControl.RiverButtonTop()
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader()
        Me.chEtcInfo1 = New System.Windows.Forms.ColumnHeader()
        Me.chEtcInfo2 = New System.Windows.Forms.ColumnHeader()
        Me.cboUserName = New RiverControl.RiverCombo()
        Me.cboGender = New RiverControl.RiverCombo()
        Me.cboAgeRange = New RiverControl.RiverCombo()
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader()
        Me.btnSmsDetail = New RiverControl.RiverButtonTop()
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader()
        Me.chkAdverTF = New RiverControl.rcCheckBox()
        Me.chkDelayTF = New RiverControl.rcCheckBox()
        Me.btnSaveMessage = New RiverControl.RiverButtonTop()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboSender = New RiverControl.RiverCombo()
        Me.btnSelectReverse = New RiverControl.RiverButtonTop()
        Me.btnDeSelectAll = New RiverControl.RiverButtonTop()
        Me.btnSelectAll = New RiverControl.RiverButtonTop()
        Me.btnKeywordSearch = New RiverControl.RiverButton()
        Me.txtSearchKeyword = New RiverControl.RiverTextBox()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.cboMemberStatus = New RiverControl.RiverCombo()
        Me.chkDupliCheckTF = New RiverControl.rcCheckBox()
        Me.btnSenderList = New RiverControl.RiverButtonTop()
        Me.tabCallList = New System.Windows.Forms.TabPage()
        Me.RiverPanel6 = New RiverControl.RiverPanel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnCallSearch = New RiverControl.RiverButton()
        Me.txtCallKeyword = New RiverControl.RiverTextBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.btnCallMemberPopup = New RiverControl.RiverButtonTop()
        Me.btnMemberAdd = New RiverControl.RiverButtonTop()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnCallModify = New RiverControl.RiverButtonTop()
        Me.btnCallRefresh = New RiverControl.RiverButtonTop()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnCallExcel = New RiverControl.RiverButtonTop()
        Me.tabCallStatus = New System.Windows.Forms.TabPage()
        Me.RiverPanel7 = New RiverControl.RiverPanel()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lvSmsCallStatus = New RiverControl.RiverLsitView()
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader38 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader41 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader42 = New System.Windows.Forms.ColumnHeader()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnCallStatusExcel = New RiverControl.RiverButtonTop()
        Me.btnCallStatusRefresh = New RiverControl.RiverButtonTop()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnCallCall = New RiverControl.RiverButtonTop()
        Me.btnUsMemberCallList = New RiverControl.RiverButtonTop()
        Me.lvSmsCallList = New RiverControl.RiverLsitView()
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader()
        Me.chMemberNameCall = New System.Windows.Forms.ColumnHeader()
        Me.chNickNameCall = New System.Windows.Forms.ColumnHeader()
        Me.chMemberGroupCall = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader61 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader62 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader63 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader64 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader65 = New System.Windows.Forms.ColumnHeader()
        Me.btnCallSms = New RiverControl.RiverButtonTop()
        Me.dtpCallStatusDate = New RiverControl.rcDateTermSearch()
        Me.tabTalk = New System.Windows.Forms.TabPage()
        Me.RiverPanel10 = New RiverControl.RiverPanel()
        Me.lvSmsTalkList = New RiverControl.RiverLsitView()
        Me.ColumnHeader51 = New System.Windows.Forms.ColumnHeader()
        Me.chMemberNameTalk = New System.Windows.Forms.ColumnHeader()
        Me.chMobile1Talk = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader60 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader55 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader56 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader57 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader54 = New System.Windows.Forms.ColumnHeader()
        Me.statusTalk = New RiverControl.rcStatusLabel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.chkTalkSendingViewTF = New RiverControl.rcCheckBox()
        Me.dtpTalkDate = New RiverControl.rcDateTermSearch()
        Me.btnTalkSearch = New RiverControl.RiverButton()
        Me.txtTalkKeyword = New RiverControl.RiverTextBox()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.btnTalkMemberPopup = New RiverControl.RiverButtonTop()
        Me.btnTalkCancel = New RiverControl.RiverButtonTop()
        Me.btnMemberModifyTalk = New RiverControl.RiverButtonTop()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnTalkSendSms = New RiverControl.RiverButtonTop()
        Me.btnTalkDetail = New RiverControl.RiverButtonTop()
        Me.btnTalkRefresh = New RiverControl.RiverButtonTop()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnTalkExcel = New RiverControl.RiverButtonTop()
        Me.tabFaxList = New System.Windows.Forms.TabPage()
        Me.RiverPanel9 = New RiverControl.RiverPanel()
        Me.lvSmsFaxList = New RiverControl.RiverLsitView()
        Me.ColumnHeader43 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader44 = New System.Windows.Forms.ColumnHeader()
        Me.chMemberNameFax = New System.Windows.Forms.ColumnHeader()
        Me.chFaxFax = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader46 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader47 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader50 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader49 = New System.Windows.Forms.ColumnHeader()
        Me.statusFax = New RiverControl.rcStatusLabel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.dtpFaxFade = New RiverControl.rcDateTermSearch()
        Me.btnFaxSearch = New RiverControl.RiverButton()
        Me.txtFaxKeyword = New RiverControl.RiverTextBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.btnFaxMemberPopup = New RiverControl.RiverButtonTop()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.btnFaxDetail = New RiverControl.RiverButtonTop()
        Me.btnFaxCancel = New RiverControl.RiverButtonTop()
        Me.btnFaxRefresh = New RiverControl.RiverButtonTop()
        Me.btnFaxExcel = New RiverControl.RiverButtonTop()
        Me.tab080Deny = New System.Windows.Forms.TabPage()
        Me.RiverPanel3 = New RiverControl.RiverPanel()
        Me.lvDenyList = New RiverControl.RiverLsitView()
        Me.chMemberNoBank = New System.Windows.Forms.ColumnHeader()
        Me.chMemberNameBank = New System.Windows.Forms.ColumnHeader()
        Me.chNickNameBank = New System.Windows.Forms.ColumnHeader()
        Me.chDenyMemberGroup = New System.Windows.Forms.ColumnHeader()
        Me.chGenderBank = New System.Windows.Forms.ColumnHeader()
        Me.chMobile1Bank = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader()
        Me.slDeny = New RiverControl.rcStatusLabel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.btnDenyKeyword = New RiverControl.RiverButton()
        Me.txtDenyKeyword = New RiverControl.RiverTextBox()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.btnDenyMemberModify = New RiverControl.RiverButtonTop()
        Me.btnDenyCall = New RiverControl.RiverButtonTop()
        Me.btnDenySms = New RiverControl.RiverButtonTop()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.btnDenyMemberPopup = New RiverControl.RiverButtonTop()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.btnDenyRefresh = New RiverControl.RiverButtonTop()
        Me.btnDenyExcel = New RiverControl.RiverButtonTop()
        Me.cboRcvUserName = New RiverControl.RiverCombo()
        Me.dtpCallDate = New RiverControl.rcDateTermSearch()
        Me.cboSendSender = New RiverControl.RiverCombo()
        Me.dtpSendDate = New RiverControl.rcDateTermSearch()
        Me.chkSendingViewTF = New RiverControl.rcCheckBox()
        Me.btnNameAuth = New RiverControl.RiverButtonTop()
        Me.btnMemberPopup = New RiverControl.RiverButtonTop()
        Me.btnSmsSend = New RiverControl.RiverButton()
        Me.lblAdverFooter = New System.Windows.Forms.Label()
        Me.lblAdverHeader = New System.Windows.Forms.Label()
        Me.pnlKakaoButton = New System.Windows.Forms.Panel()
        Me.RiverPanel11 = New RiverControl.RiverPanel()
        Me.txtKaKaoButton = New System.Windows.Forms.Label()
        Me.lblKakaoTalk = New System.Windows.Forms.Label()
        Me.slSmsMember = New RiverControl.rcStatusLabel()
        Me.btnAttachLinkButton = New RiverControl.RiverButton()
        Me.btnSpCharAdd = New RiverControl.RiverButton()
        Me.btnKakaoTemplateSelect = New RiverControl.RiverButton()
        Me.btnAttachImage = New RiverControl.RiverButton()
        Me.txtSmsDiv = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.clNoMoney = New RiverControl.rcCommentLabel()
        Me.RcDottedLine2 = New RiverControl.rcDottedLine()
        Me.rsMessageDiv = New RiverControl.rcSwitch()
        Me.statusCall = New RiverControl.rcStatusLabel()
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader()
        Me.btnAutoReleaseDenyMarketing = New RiverControl.RiverButtonTop()
        Me.btnAutoReleaseDeny = New RiverControl.RiverButtonTop()
        Me.btnSmsCall = New RiverControl.RiverButtonTop()
        Me.btnSmsSms = New RiverControl.RiverButtonTop()
        Me.tabRecordList = New System.Windows.Forms.TabPage()
        Me.RiverPanel13 = New RiverControl.RiverPanel()
        Me.lvRecordOn = New RiverControl.RiverLsitView()
        Me.ColumnHeader68 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader69 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader70 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader71 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader72 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader73 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader74 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader75 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader79 = New System.Windows.Forms.ColumnHeader()
        Me.statusRecord = New RiverControl.rcStatusLabel()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.chkMemberMatchTF = New RiverControl.rcCheckBox()
        Me.cboRecordRcvDiv = New RiverControl.RiverCombo()
        Me.RiverButton1 = New RiverControl.RiverButton()
        Me.txtRecordSearchKeyword = New RiverControl.RiverTextBox()
        Me.dtpRecordDate = New RiverControl.rcDateTermSearch()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.btnRecordStop = New RiverControl.RiverButtonTop()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.btnRecordDownload = New RiverControl.RiverButtonTop()
        Me.btnRecordCall = New RiverControl.RiverButtonTop()
        Me.btnRecordSms = New RiverControl.RiverButtonTop()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.RiverButtonTop4 = New RiverControl.RiverButtonTop()
        Me.btnRecordPlay = New RiverControl.RiverButtonTop()
        Me.btnRecordRefresh = New RiverControl.RiverButtonTop()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.btnRecordExcel = New RiverControl.RiverButtonTop()
        Me.rsShowDivTF = New RiverControl.rcSwitch()
        Me.rsTalkShowDivTF = New RiverControl.rcSwitch()
        Me.statusSms = New RiverControl.rcStatusLabel()
        Me.btnMmsImageView = New RiverControl.RiverButtonTop()
        Me.tabSmsList.SuspendLayout()
        Me.RiverPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabSmsSend.SuspendLayout()
        Me.RiverPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.RiverPanel5.SuspendLayout()
        Me.pnlMmsImage.SuspendLayout()
        Me.tabCallList.SuspendLayout()
        Me.RiverPanel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.tabCallStatus.SuspendLayout()
        Me.RiverPanel7.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.tabTalk.SuspendLayout()
        Me.RiverPanel10.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.tabFaxList.SuspendLayout()
        Me.RiverPanel9.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.tab080Deny.SuspendLayout()
        Me.RiverPanel3.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.pnlKakaoButton.SuspendLayout()
        Me.RiverPanel11.SuspendLayout()
        Me.tabRecordList.SuspendLayout()
        Me.RiverPanel13.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel23.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMmsImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tabSmsSend)
        Me.TabControl1.Controls.Add(Me.tabSmsList)
        Me.TabControl1.Controls.Add(Me.tabCallList)
        Me.TabControl1.Controls.Add(Me.tabCallStatus)
        Me.TabControl1.Controls.Add(Me.tabTalk)
        Me.TabControl1.Controls.Add(Me.tabFaxList)
        Me.TabControl1.Controls.Add(Me.tab080Deny)
        Me.TabControl1.Controls.Add(Me.tabRecordList)
        Me.TabControl1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.TabControl1.Location = New System.Drawing.Point(-1, -1)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(12, 8)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1416, 663)
        Me.TabControl1.TabIndex = 0
        '
        'tabSmsSend
        '
        Me.tabSmsSend.Location = New System.Drawing.Point(4, 34)
        Me.tabSmsSend.Margin = New System.Windows.Forms.Padding(0)
        Me.tabSmsSend.Name = "tabSmsSend"
        Me.tabSmsSend.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabSmsSend.Size = New System.Drawing.Size(1408, 625)
        Me.tabSmsSend.TabIndex = 0
        Me.tabSmsSend.Text = "문자 전송"
        Me.tabSmsSend.UseVisualStyleBackColor = True
        Me.tabSmsSend.Controls.Add(Me.RiverPanel1)
        '
        'RiverPanel1
        '
        Me.RiverPanel1.BackColor = System.Drawing.Color.White
        Me.RiverPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel1.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel1.Name = "RiverPanel1"
        Me.RiverPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel1.Size = New System.Drawing.Size(1394, 610)
        Me.RiverPanel1.TabIndex = 0
        Me.RiverPanel1.Controls.Add(Me.lvSmsMember)
        Me.RiverPanel1.Controls.Add(Me.Label6)
        Me.RiverPanel1.Controls.Add(Me.Panel6)
        Me.RiverPanel1.Controls.Add(Me.slSmsMember)
        Me.RiverPanel1.Controls.Add(Me.Panel2)
        Me.RiverPanel1.Controls.Add(Me.Panel4)
        '
        'lvSmsMember
        '
        Me.lvSmsMember.AllowColumnReorder = True
        Me.lvSmsMember.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvSmsMember.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader8, Me.ColumnHeader6, Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.chEtcInfo1, Me.chEtcInfo2})
        Me.lvSmsMember.CheckBoxes = True
        Me.lvSmsMember.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvSmsMember.FullRowSelect = True
        Me.lvSmsMember.GridLines = True
        Me.lvSmsMember.HideSelection = False
        Me.lvSmsMember.Location = New System.Drawing.Point(1, 89)
        Me.lvSmsMember.MultiSelect = True
        Me.lvSmsMember.Name = "lvSmsMember"
        Me.lvSmsMember.Size = New System.Drawing.Size(1023, 497)
        Me.lvSmsMember.TabIndex = 3
        Me.lvSmsMember.UseCompatibleStateImageBehavior = False
        Me.lvSmsMember.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "회원번호"
        Me.ColumnHeader1.Width = 70
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "이름"
        Me.ColumnHeader3.Width = 90
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "닉네임"
        Me.ColumnHeader8.Width = 90
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "휴대폰"
        Me.ColumnHeader6.Width = 110
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "문자수신"
        Me.ColumnHeader26.Width = 60
        Me.ColumnHeader26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "광고수신"
        Me.ColumnHeader27.Width = 60
        Me.ColumnHeader27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "그룹"
        Me.ColumnHeader28.Width = 90
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "포인트"
        Me.ColumnHeader29.Width = 70
        Me.ColumnHeader29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chEtcInfo1
        '
        Me.chEtcInfo1.Text = "기타1"
        Me.chEtcInfo1.Width = 90
        '
        'chEtcInfo2
        '
        Me.chEtcInfo2.Text = "기타2"
        Me.chEtcInfo2.Width = 90
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label6.Location = New System.Drawing.Point(1024, 89)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(1, 497)
        Me.Label6.TabIndex = 4
        Me.Label6.BackColor = System.Drawing.Color.Gainsboro
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel6.Controls.Add(Me.rsMessageDiv)
        Me.Panel6.Controls.Add(Me.Label11)
        Me.Panel6.Controls.Add(Me.RiverPanel5)
        Me.Panel6.Controls.Add(Me.txtSmsDiv)
        Me.Panel6.Controls.Add(Me.btnKakaoTemplateSelect)
        Me.Panel6.Controls.Add(Me.btnAttachImage)
        Me.Panel6.Controls.Add(Me.btnAttachLinkButton)
        Me.Panel6.Controls.Add(Me.btnSpCharAdd)
        Me.Panel6.Controls.Add(Me.RcDottedLine2)
        Me.Panel6.Controls.Add(Me.Label13)
        Me.Panel6.Controls.Add(Me.txtMemberCount)
        Me.Panel6.Controls.Add(Me.clNoMoney)
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Controls.Add(Me.cboSender)
        Me.Panel6.Controls.Add(Me.Label26)
        Me.Panel6.Controls.Add(Me.chkReserveTF)
        Me.Panel6.Controls.Add(Me.dtpReserveDate)
        Me.Panel6.Controls.Add(Me.dtpReserveTime)
        Me.Panel6.Controls.Add(Me.Label25)
        Me.Panel6.Controls.Add(Me.chkAdverTF)
        Me.Panel6.Controls.Add(Me.chkDelayTF)
        Me.Panel6.Controls.Add(Me.chkDupliCheckTF)
        Me.Panel6.Controls.Add(Me.btnSmsSend)
        Me.Panel6.Location = New System.Drawing.Point(1025, 89)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(368, 497)
        Me.Panel6.TabIndex = 5
        '
        'rsMessageDiv
        '
        Me.rsMessageDiv.BackColor = System.Drawing.Color.Transparent
        Me.rsMessageDiv.Checked = True
        Me.rsMessageDiv.Location = New System.Drawing.Point(8, 8)
        Me.rsMessageDiv.Name = "rsMessageDiv"
        Me.rsMessageDiv.Size = New System.Drawing.Size(160, 24)
        Me.rsMessageDiv.TabIndex = 0
        Me.rsMessageDiv.fnChecked = True
        Me.rsMessageDiv.fnSetOffText = "카카오톡"
        Me.rsMessageDiv.fnSetOnText = "문자"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(176, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(184, 24)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "메시지 작성"
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.dtpReserveDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dtpReserveDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpReserveDate.Location = New System.Drawing.Point(148, 385)
        Me.dtpReserveDate.Name = "dtpReserveDate"
        '
        'tabSmsList
        '
        Me.tabSmsList.Location = New System.Drawing.Point(4, 34)
        Me.tabSmsList.Margin = New System.Windows.Forms.Padding(0)
        Me.tabSmsList.Name = "tabSmsList"
        Me.tabSmsList.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabSmsList.Size = New System.Drawing.Size(1408, 625)
        Me.tabSmsList.TabIndex = 1
        Me.tabSmsList.Text = "문자 내역"
        Me.tabSmsList.UseVisualStyleBackColor = True
        Me.tabSmsList.Controls.Add(Me.RiverPanel2)
        '
        'RiverPanel2
        '
        Me.RiverPanel2.BackColor = System.Drawing.Color.White
        Me.RiverPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel2.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel2.Name = "RiverPanel2"
        Me.RiverPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel2.Size = New System.Drawing.Size(1394, 610)
        Me.RiverPanel2.TabIndex = 0
        Me.RiverPanel2.Controls.Add(Me.lvSmsSmsList)
        Me.RiverPanel2.Controls.Add(Me.statusSms)
        Me.RiverPanel2.Controls.Add(Me.Panel1)
        Me.RiverPanel2.Controls.Add(Me.Panel3)
        '
        'lvSmsSmsList
        '
        Me.lvSmsSmsList.AllowColumnReorder = True
        Me.lvSmsSmsList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvSmsSmsList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader2, Me.ColumnHeader17})
        Me.lvSmsSmsList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvSmsSmsList.FullRowSelect = True
        Me.lvSmsSmsList.GridLines = True
        Me.lvSmsSmsList.HideSelection = False
        Me.lvSmsSmsList.Location = New System.Drawing.Point(1, 89)
        Me.lvSmsSmsList.MultiSelect = False
        Me.lvSmsSmsList.Name = "lvSmsSmsList"
        Me.lvSmsSmsList.Size = New System.Drawing.Size(1392, 497)
        Me.lvSmsSmsList.TabIndex = 2
        Me.lvSmsSmsList.UseCompatibleStateImageBehavior = False
        Me.lvSmsSmsList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "전송일시"
        Me.ColumnHeader9.Width = 90
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "이름"
        Me.ColumnHeader10.Width = 90
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "전화번호"
        Me.ColumnHeader11.Width = 110
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "구분"
        Me.ColumnHeader12.Width = 50
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "전송결과"
        Me.ColumnHeader13.Width = 100
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "결과"
        Me.ColumnHeader14.Width = 60
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "메시지"
        Me.ColumnHeader2.Width = 500
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "발신번호"
        Me.ColumnHeader17.Width = 110
        '
        'statusSms
        '
        Me.statusSms.BackColor = System.Drawing.Color.WhiteSmoke
        Me.statusSms.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.statusSms.Location = New System.Drawing.Point(1, 586)
        Me.statusSms.Name = "statusSms"
        Me.statusSms.Size = New System.Drawing.Size(1392, 24)
        Me.statusSms.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(1, 49)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1392, 40)
        Me.Panel1.TabIndex = 1
        Me.Panel1.Controls.Add(Me.dtpSendDate)
        Me.Panel1.Controls.Add(Me.rsShowDivTF)
        Me.Panel1.Controls.Add(Me.cboSendSender)
        Me.Panel1.Controls.Add(Me.chkSendingViewTF)
        Me.Panel1.Controls.Add(Me.txtSmsKeyword)
        Me.Panel1.Controls.Add(Me.btnSmsSearch)
        '
        'dtpSendDate
        '
        Me.dtpSendDate.BackColor = System.Drawing.Color.Transparent
        Me.dtpSendDate.fnSetFastDateView = True
        Me.dtpSendDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.Month
        Me.dtpSendDate.Location = New System.Drawing.Point(8, 8)
        Me.dtpSendDate.Name = "dtpSendDate"
        Me.dtpSendDate.Size = New System.Drawing.Size(304, 25)
        Me.dtpSendDate.TabIndex = 0
        '
        'rsShowDivTF
        '
        Me.rsShowDivTF.BackColor = System.Drawing.Color.Transparent
        Me.rsShowDivTF.Checked = False
        Me.rsShowDivTF.Location = New System.Drawing.Point(320, 8)
        Me.rsShowDivTF.Name = "rsShowDivTF"
        Me.rsShowDivTF.Size = New System.Drawing.Size(160, 24)
        Me.rsShowDivTF.TabIndex = 1
        Me.rsShowDivTF.fnChecked = False
        Me.rsShowDivTF.fnSetOffText = "월별"
        Me.rsShowDivTF.fnSetOnText = "일별"
        '
        'cboSendSender
        '
        Me.cboSendSender.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboSendSender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSendSender.fnSetDefaultTextColor = True
        Me.cboSendSender.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboSendSender.ItemHeight = 17
        Me.cboSendSender.Location = New System.Drawing.Point(488, 9)
        Me.cboSendSender.Name = "cboSendSender"
        Me.cboSendSender.Size = New System.Drawing.Size(128, 23)
        Me.cboSendSender.TabIndex = 2
        '
        'chkSendingViewTF
        '
        Me.chkSendingViewTF.BackColor = System.Drawing.Color.Transparent
        Me.chkSendingViewTF.Checked = False
        Me.chkSendingViewTF.EventEnabled = True
        Me.chkSendingViewTF.Location = New System.Drawing.Point(624, 8)
        Me.chkSendingViewTF.Name = "chkSendingViewTF"
        Me.chkSendingViewTF.Size = New System.Drawing.Size(104, 24)
        Me.chkSendingViewTF.TabIndex = 3
        Me.chkSendingViewTF.fnGetText = "전송중 포함"
        '
        'txtSmsKeyword
        '
        Me.txtSmsKeyword.BackColor = System.Drawing.Color.White
        Me.txtSmsKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtSmsKeyword.Location = New System.Drawing.Point(736, 9)
        Me.txtSmsKeyword.MaxLength = 40
        Me.txtSmsKeyword.Name = "txtSmsKeyword"
        Me.txtSmsKeyword.Size = New System.Drawing.Size(128, 23)
        Me.txtSmsKeyword.TabIndex = 4
        Me.txtSmsKeyword.TextDefault = "검색어"
        '
        'btnSmsSearch
        '
        Me.btnSmsSearch.BackColor = System.Drawing.Color.White
        Me.btnSmsSearch.ForeColor = System.Drawing.Color.Black
        Me.btnSmsSearch.Image = My.Resources.Resources.magnifier
        Me.btnSmsSearch.Location = New System.Drawing.Point(872, 8)
        Me.btnSmsSearch.Name = "btnSmsSearch"
        Me.btnSmsSearch.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Single
        Me.btnSmsSearch.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSmsSearch.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSmsSearch.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSmsSearch.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSmsSearch.SetFocusMark = True
        Me.btnSmsSearch.SetLeftRounding = True
        Me.btnSmsSearch.SetOnOff = True
        Me.btnSmsSearch.SetRightRounding = True
        Me.btnSmsSearch.Size = New System.Drawing.Size(64, 24)
        Me.btnSmsSearch.TabIndex = 5
        Me.btnSmsSearch.Text = "찾기"
        Me.btnSmsSearch.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(1, 1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1392, 48)
        Me.Panel3.TabIndex = 0
        Me.Panel3.Controls.Add(Me.btnSmsRefresh)
        Me.Panel3.Controls.Add(Me.btnSmsDetail)
        Me.Panel3.Controls.Add(Me.btnMmsImageView)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.btnMemberModify)
        Me.Panel3.Controls.Add(Me.btnSmsCall)
        Me.Panel3.Controls.Add(Me.btnSmsSms)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.btnSmsCancel)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.btnSmsExcel)
        '
        'btnSmsRefresh
        '
        Me.btnSmsRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnOrange
        Me.btnSmsRefresh.fnHelpButton = False
        Me.btnSmsRefresh.fnRightPadding = 0
        Me.btnSmsRefresh.fnSoftButton = True
        Me.btnSmsRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnSmsRefresh.Name = "btnSmsRefresh"
        Me.btnSmsRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnSmsRefresh.TabIndex = 0
        Me.btnSmsRefresh.Text = " "
        '
        'btnSmsDetail
        '
        Me.btnSmsDetail.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnSmsDetail.fnHelpButton = False
        Me.btnSmsDetail.fnRightPadding = 0
        Me.btnSmsDetail.fnSoftButton = True
        Me.btnSmsDetail.Location = New System.Drawing.Point(48, 8)
        Me.btnSmsDetail.Name = "btnSmsDetail"
        Me.btnSmsDetail.Size = New System.Drawing.Size(72, 32)
        Me.btnSmsDetail.TabIndex = 1
        Me.btnSmsDetail.Text = "상세 보기"
        '
        'btnMmsImageView
        '
        Me.btnMmsImageView.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnMmsImageView.fnHelpButton = False
        Me.btnMmsImageView.fnRightPadding = 0
        Me.btnMmsImageView.fnSoftButton = True
        Me.btnMmsImageView.Location = New System.Drawing.Point(128, 8)
        Me.btnMmsImageView.Name = "btnMmsImageView"
        Me.btnMmsImageView.Size = New System.Drawing.Size(88, 32)
        Me.btnMmsImageView.TabIndex = 2
        Me.btnMmsImageView.Text = "이미지 보기"
        '
        'Label2
        '
        Me.Label2.Image = My.Resources.Resources.menu_div
        Me.Label2.Location = New System.Drawing.Point(224, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(8, 32)
        Me.Label2.TabIndex = 3
        '
        'btnMemberModify
        '
        Me.btnMemberModify.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnMemberModify.fnHelpButton = False
        Me.btnMemberModify.fnRightPadding = 0
        Me.btnMemberModify.fnSoftButton = True
        Me.btnMemberModify.Location = New System.Drawing.Point(240, 8)
        Me.btnMemberModify.Name = "btnMemberModify"
        Me.btnMemberModify.Size = New System.Drawing.Size(72, 32)
        Me.btnMemberModify.TabIndex = 4
        Me.btnMemberModify.Text = "회원 정보"
        '
        'btnSmsCall
        '
        Me.btnSmsCall.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnSmsCall.fnHelpButton = False
        Me.btnSmsCall.fnRightPadding = 0
        Me.btnSmsCall.fnSoftButton = True
        Me.btnSmsCall.Location = New System.Drawing.Point(320, 8)
        Me.btnSmsCall.Name = "btnSmsCall"
        Me.btnSmsCall.Size = New System.Drawing.Size(72, 32)
        Me.btnSmsCall.TabIndex = 5
        Me.btnSmsCall.Text = "전화 걸기"
        '
        'btnSmsSms
        '
        Me.btnSmsSms.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnSmsSms.fnHelpButton = False
        Me.btnSmsSms.fnRightPadding = 0
        Me.btnSmsSms.fnSoftButton = True
        Me.btnSmsSms.Location = New System.Drawing.Point(400, 8)
        Me.btnSmsSms.Name = "btnSmsSms"
        Me.btnSmsSms.Size = New System.Drawing.Size(72, 32)
        Me.btnSmsSms.TabIndex = 6
        Me.btnSmsSms.Text = "문자 전송"
        '
        'Label3
        '
        Me.Label3.Image = My.Resources.Resources.menu_div
        Me.Label3.Location = New System.Drawing.Point(480, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(8, 32)
        Me.Label3.TabIndex = 7
        '
        'btnSmsCancel
        '
        Me.btnSmsCancel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnSmsCancel.fnHelpButton = False
        Me.btnSmsCancel.fnRightPadding = 0
        Me.btnSmsCancel.fnSoftButton = True
        Me.btnSmsCancel.Location = New System.Drawing.Point(496, 8)
        Me.btnSmsCancel.Name = "btnSmsCancel"
        Me.btnSmsCancel.Size = New System.Drawing.Size(72, 32)
        Me.btnSmsCancel.TabIndex = 8
        Me.btnSmsCancel.Text = "예약 취소"
        '
        'Label12
        '
        Me.Label12.Image = My.Resources.Resources.menu_div
        Me.Label12.Location = New System.Drawing.Point(576, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(8, 32)
        Me.Label12.TabIndex = 9
        '
        'btnSmsExcel
        '
        Me.btnSmsExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnSmsExcel.fnHelpButton = False
        Me.btnSmsExcel.fnRightPadding = 0
        Me.btnSmsExcel.fnSoftButton = True
        Me.btnSmsExcel.Location = New System.Drawing.Point(592, 8)
        Me.btnSmsExcel.Name = "btnSmsExcel"
        Me.btnSmsExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnSmsExcel.TabIndex = 10
        Me.btnSmsExcel.Text = "엑셀"
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucSms))
        Me.dtpReserveDate.Size = New System.Drawing.Size(96, 23)
        Me.dtpReserveDate.TabIndex = 40
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label25.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label25.ForeColor = System.Drawing.Color.DimGray
        Me.Label25.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label25.Location = New System.Drawing.Point(8, 416)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(104, 24)
        Me.Label25.TabIndex = 73
        Me.Label25.Text = "전송 옵션"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label26.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label26.ForeColor = System.Drawing.Color.DimGray
        Me.Label26.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label26.Location = New System.Drawing.Point(8, 384)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(104, 24)
        Me.Label26.TabIndex = 72
        Me.Label26.Text = "예약 전송"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.clNoMoney.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.clNoMoney.BackColor = System.Drawing.Color.Transparent
        Me.clNoMoney.fnSetText = "잔액부족"
        Me.clNoMoney.Location = New System.Drawing.Point(280, 320)
        Me.clNoMoney.Name = "clNoMoney"
        Me.clNoMoney.Size = New System.Drawing.Size(80, 24)
        Me.clNoMoney.TabIndex = 71
        Me.clNoMoney.Visible = False
        Me.RcDottedLine2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RcDottedLine2.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine2.BackgroundImage = CType(resources.GetObject("RcDottedLine2.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine2.Location = New System.Drawing.Point(8, 304)
        Me.RcDottedLine2.Name = "RcDottedLine2"
        Me.RcDottedLine2.Size = New System.Drawing.Size(352, 9)
        Me.RcDottedLine2.TabIndex = 70
        Me.RcDottedLine2.TabStop = False
        Me.btnAttachLinkButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAttachLinkButton.BackColor = System.Drawing.Color.White
        Me.btnAttachLinkButton.Enabled = False
        Me.btnAttachLinkButton.ForeColor = System.Drawing.Color.Black
        Me.btnAttachLinkButton.Image = My.Resources.Resources.control_play_blue
        Me.btnAttachLinkButton.Location = New System.Drawing.Point(264, 272)
        Me.btnAttachLinkButton.Name = "btnAttachLinkButton"
        Me.btnAttachLinkButton.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeZ
        Me.btnAttachLinkButton.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnAttachLinkButton.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnAttachLinkButton.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnAttachLinkButton.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnAttachLinkButton.SetFocusMark = True
        Me.btnAttachLinkButton.SetImageXGap = 0
        Me.btnAttachLinkButton.SetImageYGap = 0
        Me.btnAttachLinkButton.SetLeftRounding = True
        Me.btnAttachLinkButton.SetOnOff = True
        Me.btnAttachLinkButton.SetRightRounding = True
        Me.btnAttachLinkButton.SetSubTextMode = False
        Me.btnAttachLinkButton.SetXGap = 0
        Me.btnAttachLinkButton.SetYGap = 0
        Me.btnAttachLinkButton.Size = New System.Drawing.Size(64, 24)
        Me.btnAttachLinkButton.TabIndex = 65
        Me.btnAttachLinkButton.Text = "버튼"
        Me.btnAttachLinkButton.UseVisualStyleBackColor = False
        Me.btnSpCharAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSpCharAdd.BackColor = System.Drawing.Color.White
        Me.btnSpCharAdd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnSpCharAdd.ForeColor = System.Drawing.Color.Black
        Me.btnSpCharAdd.Location = New System.Drawing.Point(336, 272)
        Me.btnSpCharAdd.Name = "btnSpCharAdd"
        Me.btnSpCharAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeZ
        Me.btnSpCharAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSpCharAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSpCharAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSpCharAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSpCharAdd.SetFocusMark = True
        Me.btnSpCharAdd.SetImageXGap = 0
        Me.btnSpCharAdd.SetImageYGap = 0
        Me.btnSpCharAdd.SetLeftRounding = True
        Me.btnSpCharAdd.SetOnOff = True
        Me.btnSpCharAdd.SetRightRounding = True
        Me.btnSpCharAdd.SetSubTextMode = False
        Me.btnSpCharAdd.SetXGap = 0
        Me.btnSpCharAdd.SetYGap = 0
        Me.btnSpCharAdd.Size = New System.Drawing.Size(24, 24)
        Me.btnSpCharAdd.TabIndex = 66
        Me.btnSpCharAdd.Text = "※"
        Me.btnSpCharAdd.UseVisualStyleBackColor = False
        Me.btnSmsSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSmsSend.BackColor = System.Drawing.Color.White
        Me.btnSmsSend.ForeColor = System.Drawing.Color.White
        Me.btnSmsSend.Location = New System.Drawing.Point(8, 459)
        Me.btnSmsSend.Name = "btnSmsSend"
        Me.btnSmsSend.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeB
        Me.btnSmsSend.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSmsSend.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSmsSend.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSmsSend.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSmsSend.SetFocusMark = True
        Me.btnSmsSend.SetImageXGap = 0
        Me.btnSmsSend.SetImageYGap = 0
        Me.btnSmsSend.SetLeftRounding = True
        Me.btnSmsSend.SetOnOff = True
        Me.btnSmsSend.SetRightRounding = True
        Me.btnSmsSend.SetSubTextMode = False
        Me.btnSmsSend.SetXGap = 0
        Me.btnSmsSend.SetYGap = 0
        Me.btnSmsSend.Size = New System.Drawing.Size(352, 31)
        Me.btnSmsSend.TabIndex = 62
        Me.btnSmsSend.Text = "메시지 전송"
        Me.btnSmsSend.UseVisualStyleBackColor = False
        Me.RiverPanel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RiverPanel5.BackColor = System.Drawing.Color.White
        Me.RiverPanel5.Controls.Add(Me.pnlKakaoButton)
        Me.RiverPanel5.Controls.Add(Me.txtContents)
        Me.RiverPanel5.Controls.Add(Me.lblAdverFooter)
        Me.RiverPanel5.Controls.Add(Me.lblAdverHeader)
        Me.RiverPanel5.Controls.Add(Me.pnlMmsImage)
        Me.RiverPanel5.Controls.Add(Me.lblKakaoTalk)
        Me.RiverPanel5.fnSetDiameter = 0
        Me.RiverPanel5.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel5.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel5.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel5.Location = New System.Drawing.Point(8, 40)
        Me.RiverPanel5.Name = "RiverPanel5"
        Me.RiverPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel5.Size = New System.Drawing.Size(352, 227)
        Me.RiverPanel5.TabIndex = 54
        Me.pnlKakaoButton.Controls.Add(Me.RiverPanel11)
        Me.pnlKakaoButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlKakaoButton.Location = New System.Drawing.Point(1, 148)
        Me.pnlKakaoButton.Name = "pnlKakaoButton"
        Me.pnlKakaoButton.Size = New System.Drawing.Size(350, 47)
        Me.pnlKakaoButton.TabIndex = 36
        Me.pnlKakaoButton.Visible = False
        Me.RiverPanel11.Controls.Add(Me.txtKaKaoButton)
        Me.RiverPanel11.fnSetDiameter = 12
        Me.RiverPanel11.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.RiverPanel11.fnSetGradientColorEnd = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.RiverPanel11.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.RiverPanel11.Location = New System.Drawing.Point(8, 8)
        Me.RiverPanel11.Name = "RiverPanel11"
        Me.RiverPanel11.Size = New System.Drawing.Size(336, 32)
        Me.RiverPanel11.TabIndex = 0
        Me.txtKaKaoButton.BackColor = System.Drawing.Color.Transparent
        Me.txtKaKaoButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtKaKaoButton.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.txtKaKaoButton.ForeColor = System.Drawing.Color.Black
        Me.txtKaKaoButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtKaKaoButton.Location = New System.Drawing.Point(8, 5)
        Me.txtKaKaoButton.Name = "txtKaKaoButton"
        Me.txtKaKaoButton.Size = New System.Drawing.Size(312, 23)
        Me.txtKaKaoButton.TabIndex = 0
        Me.txtKaKaoButton.Text = "버튼이름"
        Me.txtKaKaoButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtContents.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtContents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtContents.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtContents.Location = New System.Drawing.Point(1, 136)
        Me.txtContents.MaxLength = 1000
        Me.txtContents.Multiline = True
        Me.txtContents.Name = "txtContents"
        Me.txtContents.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtContents.Size = New System.Drawing.Size(350, 59)
        Me.txtContents.TabIndex = 31
        Me.lblAdverFooter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblAdverFooter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAdverFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblAdverFooter.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.lblAdverFooter.ForeColor = System.Drawing.Color.Silver
        Me.lblAdverFooter.Image = My.Resources.Resources.help
        Me.lblAdverFooter.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAdverFooter.Location = New System.Drawing.Point(1, 195)
        Me.lblAdverFooter.Name = "lblAdverFooter"
        Me.lblAdverFooter.Size = New System.Drawing.Size(350, 31)
        Me.lblAdverFooter.TabIndex = 35
        Me.lblAdverFooter.Text = "무료수신거부" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "080"
        Me.lblAdverFooter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAdverFooter.Visible = False
        Me.lblAdverHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblAdverHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAdverHeader.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.lblAdverHeader.ForeColor = System.Drawing.Color.Silver
        Me.lblAdverHeader.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAdverHeader.Location = New System.Drawing.Point(1, 112)
        Me.lblAdverHeader.Name = "lblAdverHeader"
        Me.lblAdverHeader.Size = New System.Drawing.Size(350, 24)
        Me.lblAdverHeader.TabIndex = 34
        Me.lblAdverHeader.Text = "(광고)"
        Me.lblAdverHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAdverHeader.Visible = False
        Me.pnlMmsImage.Controls.Add(Me.pbUpload)
        Me.pnlMmsImage.Controls.Add(Me.RcDottedLine1)
        Me.pnlMmsImage.Controls.Add(Me.txtMmsFileRemove)
        Me.pnlMmsImage.Controls.Add(Me.picMmsImage)
        Me.pnlMmsImage.Controls.Add(Me.txtMmsFileName)
        Me.pnlMmsImage.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMmsImage.Location = New System.Drawing.Point(1, 41)
        Me.pnlMmsImage.Name = "pnlMmsImage"
        Me.pnlMmsImage.Size = New System.Drawing.Size(350, 71)
        Me.pnlMmsImage.TabIndex = 33
        Me.pnlMmsImage.Visible = False
        Me.pbUpload.Location = New System.Drawing.Point(96, 48)
        Me.pbUpload.Name = "pbUpload"
        Me.pbUpload.Size = New System.Drawing.Size(248, 12)
        Me.pbUpload.TabIndex = 50
        Me.pbUpload.Visible = False
        Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.RcDottedLine1.Location = New System.Drawing.Point(0, 62)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(350, 9)
        Me.RcDottedLine1.TabIndex = 49
        Me.RcDottedLine1.TabStop = False
        Me.txtMmsFileRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtMmsFileRemove.BackColor = System.Drawing.Color.Transparent
        Me.txtMmsFileRemove.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtMmsFileRemove.Font = New System.Drawing.Font("맑은 고딕", 8.25!, System.Drawing.FontStyle.Underline)
        Me.txtMmsFileRemove.ForeColor = System.Drawing.Color.SteelBlue
        Me.txtMmsFileRemove.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMmsFileRemove.Location = New System.Drawing.Point(96, 24)
        Me.txtMmsFileRemove.Name = "txtMmsFileRemove"
        Me.txtMmsFileRemove.Size = New System.Drawing.Size(232, 19)
        Me.txtMmsFileRemove.TabIndex = 48
        Me.txtMmsFileRemove.Text = "이미지 삭제"
        Me.txtMmsFileRemove.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.picMmsImage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.picMmsImage.BackColor = System.Drawing.Color.Transparent
        Me.picMmsImage.Location = New System.Drawing.Point(8, 8)
        Me.picMmsImage.Name = "picMmsImage"
        Me.picMmsImage.Size = New System.Drawing.Size(80, 52)
        Me.picMmsImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMmsImage.TabIndex = 32
        Me.picMmsImage.TabStop = False
        Me.txtMmsFileName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtMmsFileName.BackColor = System.Drawing.Color.Transparent
        Me.txtMmsFileName.ForeColor = System.Drawing.Color.DimGray
        Me.txtMmsFileName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMmsFileName.Location = New System.Drawing.Point(96, 8)
        Me.txtMmsFileName.Name = "txtMmsFileName"
        Me.txtMmsFileName.Size = New System.Drawing.Size(248, 36)
        Me.txtMmsFileName.TabIndex = 47
        Me.txtMmsFileName.Text = "이미지가 첨부되었습니다."
        Me.lblKakaoTalk.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblKakaoTalk.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblKakaoTalk.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblKakaoTalk.ForeColor = System.Drawing.Color.Black
        Me.lblKakaoTalk.Image = My.Resources.Resources.talk_alarm
        Me.lblKakaoTalk.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblKakaoTalk.Location = New System.Drawing.Point(1, 1)
        Me.lblKakaoTalk.Name = "lblKakaoTalk"
        Me.lblKakaoTalk.Size = New System.Drawing.Size(350, 40)
        Me.lblKakaoTalk.TabIndex = 39
        Me.lblKakaoTalk.Text = " 알림톡 도착"
        Me.lblKakaoTalk.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKakaoTalk.Visible = False
        Me.chkDupliCheckTF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkDupliCheckTF.BackColor = System.Drawing.Color.Transparent
        Me.chkDupliCheckTF.Checked = True
        Me.chkDupliCheckTF.Enabled = False
        Me.chkDupliCheckTF.EventEnabled = True
        Me.chkDupliCheckTF.fnGetText = "중복 제거"
        Me.chkDupliCheckTF.Location = New System.Drawing.Point(264, 416)
        Me.chkDupliCheckTF.Name = "chkDupliCheckTF"
        Me.chkDupliCheckTF.Size = New System.Drawing.Size(96, 24)
        Me.chkDupliCheckTF.TabIndex = 60
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 352)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "보내는 사람"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cboSender.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboSender.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboSender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSender.fnSetDefaultTextColor = True
        Me.cboSender.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboSender.FormattingEnabled = True
        Me.cboSender.ItemHeight = 17
        Me.cboSender.Location = New System.Drawing.Point(120, 353)
        Me.cboSender.Name = "cboSender"
        Me.cboSender.Size = New System.Drawing.Size(240, 23)
        Me.cboSender.TabIndex = 36
        Me.chkDelayTF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkDelayTF.BackColor = System.Drawing.Color.Transparent
        Me.chkDelayTF.Checked = False
        Me.chkDelayTF.EventEnabled = True
        Me.chkDelayTF.fnGetText = "지연 전송"
        Me.chkDelayTF.Location = New System.Drawing.Point(176, 416)
        Me.chkDelayTF.Name = "chkDelayTF"
        Me.chkDelayTF.Size = New System.Drawing.Size(104, 24)
        Me.chkDelayTF.TabIndex = 57
        Me.dtpReserveTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dtpReserveTime.CustomFormat = "tt hh시 mm분"
        Me.dtpReserveTime.Enabled = False
        Me.dtpReserveTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpReserveTime.Location = New System.Drawing.Point(248, 385)
        Me.dtpReserveTime.Name = "dtpReserveTime"
        Me.dtpReserveTime.ShowUpDown = True
        Me.dtpReserveTime.Size = New System.Drawing.Size(112, 23)
        Me.dtpReserveTime.TabIndex = 41
        Me.chkAdverTF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkAdverTF.BackColor = System.Drawing.Color.Transparent
        Me.chkAdverTF.Checked = False
        Me.chkAdverTF.EventEnabled = True
        Me.chkAdverTF.fnGetText = "광고 "
        Me.chkAdverTF.Location = New System.Drawing.Point(120, 416)
        Me.chkAdverTF.Name = "chkAdverTF"
        Me.chkAdverTF.Size = New System.Drawing.Size(104, 24)
        Me.chkAdverTF.TabIndex = 56
        Me.chkReserveTF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkReserveTF.BackColor = System.Drawing.Color.Transparent
        Me.chkReserveTF.Checked = False
        Me.chkReserveTF.EventEnabled = True
        Me.chkReserveTF.fnGetText = " "
        Me.chkReserveTF.Location = New System.Drawing.Point(120, 384)
        Me.chkReserveTF.Name = "chkReserveTF"
        Me.chkReserveTF.Size = New System.Drawing.Size(104, 24)
        Me.chkReserveTF.TabIndex = 39
        Me.txtMemberCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtMemberCount.BackColor = System.Drawing.Color.Transparent
        Me.txtMemberCount.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberCount.ForeColor = System.Drawing.Color.SteelBlue
        Me.txtMemberCount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMemberCount.Location = New System.Drawing.Point(120, 320)
        Me.txtMemberCount.Name = "txtMemberCount"
        Me.txtMemberCount.Size = New System.Drawing.Size(240, 24)
        Me.txtMemberCount.TabIndex = 53
        Me.txtMemberCount.Text = "0명"
        Me.txtMemberCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(8, 320)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 24)
        Me.Label13.TabIndex = 52
        Me.Label13.Text = "선택 인원"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnKakaoTemplateSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnKakaoTemplateSelect.BackColor = System.Drawing.Color.White
        Me.btnKakaoTemplateSelect.ForeColor = System.Drawing.Color.Black
        Me.btnKakaoTemplateSelect.Image = My.Resources.Resources.talk
        Me.btnKakaoTemplateSelect.Location = New System.Drawing.Point(176, 272)
        Me.btnKakaoTemplateSelect.Name = "btnKakaoTemplateSelect"
        Me.btnKakaoTemplateSelect.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeZ
        Me.btnKakaoTemplateSelect.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnKakaoTemplateSelect.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnKakaoTemplateSelect.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnKakaoTemplateSelect.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnKakaoTemplateSelect.SetFocusMark = True
        Me.btnKakaoTemplateSelect.SetImageXGap = 0
        Me.btnKakaoTemplateSelect.SetImageYGap = 0
        Me.btnKakaoTemplateSelect.SetLeftRounding = True
        Me.btnKakaoTemplateSelect.SetOnOff = True
        Me.btnKakaoTemplateSelect.SetRightRounding = True
        Me.btnKakaoTemplateSelect.SetSubTextMode = False
        Me.btnKakaoTemplateSelect.SetXGap = 0
        Me.btnKakaoTemplateSelect.SetYGap = 0
        Me.btnKakaoTemplateSelect.Size = New System.Drawing.Size(81, 24)
        Me.btnKakaoTemplateSelect.TabIndex = 69
        Me.btnKakaoTemplateSelect.Text = "알림톡"
        Me.btnKakaoTemplateSelect.UseVisualStyleBackColor = False
        Me.btnKakaoTemplateSelect.Visible = False
        Me.btnAttachImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAttachImage.BackColor = System.Drawing.Color.White
        Me.btnAttachImage.ForeColor = System.Drawing.Color.Black
        Me.btnAttachImage.Image = CType(resources.GetObject("btnAttachImage.Image"), System.Drawing.Image)
        Me.btnAttachImage.Location = New System.Drawing.Point(176, 272)
        Me.btnAttachImage.Name = "btnAttachImage"
        Me.btnAttachImage.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeZ
        Me.btnAttachImage.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnAttachImage.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnAttachImage.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnAttachImage.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnAttachImage.SetFocusMark = True
        Me.btnAttachImage.SetImageXGap = 0
        Me.btnAttachImage.SetImageYGap = 0
        Me.btnAttachImage.SetLeftRounding = True
        Me.btnAttachImage.SetOnOff = True
        Me.btnAttachImage.SetRightRounding = True
        Me.btnAttachImage.SetSubTextMode = False
        Me.btnAttachImage.SetXGap = 0
        Me.btnAttachImage.SetYGap = 0
        Me.btnAttachImage.Size = New System.Drawing.Size(80, 24)
        Me.btnAttachImage.TabIndex = 68
        Me.btnAttachImage.Text = "이미지"
        Me.btnAttachImage.UseVisualStyleBackColor = False
        Me.txtSmsDiv.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSmsDiv.BackColor = System.Drawing.Color.Transparent
        Me.txtSmsDiv.ForeColor = System.Drawing.Color.SteelBlue
        Me.txtSmsDiv.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtSmsDiv.Location = New System.Drawing.Point(8, 272)
        Me.txtSmsDiv.Name = "txtSmsDiv"
        Me.txtSmsDiv.Size = New System.Drawing.Size(240, 24)
        Me.txtSmsDiv.TabIndex = 67
        Me.txtSmsDiv.Text = "단문"
        Me.txtSmsDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel2.Controls.Add(Me.cboMemberStatus)
        Me.Panel2.Controls.Add(Me.btnKeywordSearch)
        Me.Panel2.Controls.Add(Me.txtSearchKeyword)
        Me.Panel2.Controls.Add(Me.cboUserName)
        Me.Panel2.Controls.Add(Me.cboGender)
        Me.Panel2.Controls.Add(Me.cboAgeRange)
        Me.Panel2.Controls.Add(Me.cboMemberGroup)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(1, 49)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1392, 40)
        Me.Panel2.TabIndex = 29
        Me.cboMemberStatus.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberStatus.fnSetDefaultTextColor = True
        Me.cboMemberStatus.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberStatus.ItemHeight = 17
        Me.cboMemberStatus.Location = New System.Drawing.Point(8, 9)
        Me.cboMemberStatus.Name = "cboMemberStatus"
        Me.cboMemberStatus.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberStatus.TabIndex = 16
        Me.btnKeywordSearch.BackColor = System.Drawing.Color.White
        Me.btnKeywordSearch.ForeColor = System.Drawing.Color.Black
        Me.btnKeywordSearch.Image = My.Resources.Resources.magnifier
        Me.btnKeywordSearch.Location = New System.Drawing.Point(824, 8)
        Me.btnKeywordSearch.Name = "btnKeywordSearch"
        Me.btnKeywordSearch.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeZ
        Me.btnKeywordSearch.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnKeywordSearch.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnKeywordSearch.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnKeywordSearch.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnKeywordSearch.SetFocusMark = True
        Me.btnKeywordSearch.SetImageXGap = 0
        Me.btnKeywordSearch.SetImageYGap = 0
        Me.btnKeywordSearch.SetLeftRounding = True
        Me.btnKeywordSearch.SetOnOff = True
        Me.btnKeywordSearch.SetRightRounding = True
        Me.btnKeywordSearch.SetSubTextMode = False
        Me.btnKeywordSearch.SetXGap = 0
        Me.btnKeywordSearch.SetYGap = 0
        Me.btnKeywordSearch.Size = New System.Drawing.Size(64, 24)
        Me.btnKeywordSearch.TabIndex = 14
        Me.btnKeywordSearch.Text = "찾기"
        Me.btnKeywordSearch.UseVisualStyleBackColor = False
        Me.txtSearchKeyword.BackColor = System.Drawing.Color.White
        Me.txtSearchKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtSearchKeyword.Location = New System.Drawing.Point(688, 9)
        Me.txtSearchKeyword.MaxLength = 40
        Me.txtSearchKeyword.Name = "txtSearchKeyword"
        Me.txtSearchKeyword.SetBackColor = System.Drawing.Color.White
        Me.txtSearchKeyword.SetBackColorChange = True
        Me.txtSearchKeyword.SetEnterToTabTF = False
        Me.txtSearchKeyword.SetForeColor = System.Drawing.Color.Black
        Me.txtSearchKeyword.SetInputAutoComma = False
        Me.txtSearchKeyword.SetInputDecimalPoint = False
        Me.txtSearchKeyword.SetInputMinus = False
        Me.txtSearchKeyword.SetInputNumber = False
        Me.txtSearchKeyword.SetInputPlus = False
        Me.txtSearchKeyword.Size = New System.Drawing.Size(128, 23)
        Me.txtSearchKeyword.TabIndex = 13
        Me.txtSearchKeyword.TextDefault = "검색어"
        Me.cboUserName.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboUserName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUserName.fnSetDefaultTextColor = True
        Me.cboUserName.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboUserName.ItemHeight = 17
        Me.cboUserName.Location = New System.Drawing.Point(280, 9)
        Me.cboUserName.Name = "cboUserName"
        Me.cboUserName.Size = New System.Drawing.Size(128, 23)
        Me.cboUserName.TabIndex = 6
        Me.cboGender.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboGender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGender.fnSetDefaultTextColor = True
        Me.cboGender.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboGender.ItemHeight = 17
        Me.cboGender.Location = New System.Drawing.Point(552, 9)
        Me.cboGender.Name = "cboGender"
        Me.cboGender.Size = New System.Drawing.Size(128, 23)
        Me.cboGender.TabIndex = 8
        Me.cboAgeRange.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboAgeRange.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAgeRange.fnSetDefaultTextColor = True
        Me.cboAgeRange.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboAgeRange.ItemHeight = 17
        Me.cboAgeRange.Location = New System.Drawing.Point(416, 9)
        Me.cboAgeRange.Name = "cboAgeRange"
        Me.cboAgeRange.Size = New System.Drawing.Size(128, 23)
        Me.cboAgeRange.TabIndex = 7
        Me.cboMemberGroup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberGroup.fnSetDefaultTextColor = True
        Me.cboMemberGroup.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberGroup.ItemHeight = 17
        Me.cboMemberGroup.Location = New System.Drawing.Point(144, 9)
        Me.cboMemberGroup.Name = "cboMemberGroup"
        Me.cboMemberGroup.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberGroup.TabIndex = 5
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel4.Controls.Add(Me.btnAutoReleaseDenyMarketing)
        Me.Panel4.Controls.Add(Me.btnAutoReleaseDeny)
        Me.Panel4.Controls.Add(Me.btnNameAuth)
        Me.Panel4.Controls.Add(Me.btnMemberPopup)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.btnSenderList)
        Me.Panel4.Controls.Add(Me.btnSelectReverse)
        Me.Panel4.Controls.Add(Me.btnDeSelectAll)
        Me.Panel4.Controls.Add(Me.btnSelectAll)
        Me.Panel4.Controls.Add(Me.btnSaveMessage)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.btnSmsRecharge)
        Me.Panel4.Controls.Add(Me.btnNoticeRefresh)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(1, 1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1392, 48)
        Me.Panel4.TabIndex = 28
        Me.btnAutoReleaseDenyMarketing.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnAutoReleaseDenyMarketing.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.TypeA
        Me.btnAutoReleaseDenyMarketing.fnHelpButton = False
        Me.btnAutoReleaseDenyMarketing.fnRightPadding = 0
        Me.btnAutoReleaseDenyMarketing.fnSoftButton = True
        Me.btnAutoReleaseDenyMarketing.Location = New System.Drawing.Point(496, 8)
        Me.btnAutoReleaseDenyMarketing.Name = "btnAutoReleaseDenyMarketing"
        Me.btnAutoReleaseDenyMarketing.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeA
        Me.btnAutoReleaseDenyMarketing.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnAutoReleaseDenyMarketing.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnAutoReleaseDenyMarketing.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnAutoReleaseDenyMarketing.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnAutoReleaseDenyMarketing.SetFocusMark = True
        Me.btnAutoReleaseDenyMarketing.SetImageXGap = 0
        Me.btnAutoReleaseDenyMarketing.SetImageYGap = 0
        Me.btnAutoReleaseDenyMarketing.SetLeftRounding = True
        Me.btnAutoReleaseDenyMarketing.SetOnOff = True
        Me.btnAutoReleaseDenyMarketing.SetRightRounding = True
        Me.btnAutoReleaseDenyMarketing.SetSubTextMode = False
        Me.btnAutoReleaseDenyMarketing.SetXGap = 0
        Me.btnAutoReleaseDenyMarketing.SetYGap = 0
        Me.btnAutoReleaseDenyMarketing.Size = New System.Drawing.Size(88, 32)
        Me.btnAutoReleaseDenyMarketing.TabIndex = 33
        Me.btnAutoReleaseDenyMarketing.Text = "광고거부제외"
        Me.btnAutoReleaseDenyMarketing.UseVisualStyleBackColor = False
        Me.btnAutoReleaseDeny.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnAutoReleaseDeny.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.TypeA
        Me.btnAutoReleaseDeny.fnHelpButton = False
        Me.btnAutoReleaseDeny.fnRightPadding = 0
        Me.btnAutoReleaseDeny.fnSoftButton = True
        Me.btnAutoReleaseDeny.Location = New System.Drawing.Point(400, 8)
        Me.btnAutoReleaseDeny.Name = "btnAutoReleaseDeny"
        Me.btnAutoReleaseDeny.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeA
        Me.btnAutoReleaseDeny.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnAutoReleaseDeny.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnAutoReleaseDeny.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnAutoReleaseDeny.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnAutoReleaseDeny.SetFocusMark = True
        Me.btnAutoReleaseDeny.SetImageXGap = 0
        Me.btnAutoReleaseDeny.SetImageYGap = 0
        Me.btnAutoReleaseDeny.SetLeftRounding = True
        Me.btnAutoReleaseDeny.SetOnOff = True
        Me.btnAutoReleaseDeny.SetRightRounding = True
        Me.btnAutoReleaseDeny.SetSubTextMode = False
        Me.btnAutoReleaseDeny.SetXGap = 0
        Me.btnAutoReleaseDeny.SetYGap = 0
        Me.btnAutoReleaseDeny.Size = New System.Drawing.Size(88, 32)
        Me.btnAutoReleaseDeny.TabIndex = 32
        Me.btnAutoReleaseDeny.Text = "수신거부제외"
        Me.btnAutoReleaseDeny.UseVisualStyleBackColor = False
        Me.btnNameAuth.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.TypeC
        Me.btnNameAuth.fnHelpButton = False
        Me.btnNameAuth.fnRightPadding = 0
        Me.btnNameAuth.fnSoftButton = True
        Me.btnNameAuth.Location = New System.Drawing.Point(808, 8)
        Me.btnNameAuth.Name = "btnNameAuth"
        Me.btnNameAuth.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeA
        Me.btnNameAuth.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnNameAuth.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnNameAuth.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnNameAuth.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnNameAuth.SetFocusMark = True
        Me.btnNameAuth.SetImageXGap = 0
        Me.btnNameAuth.SetImageYGap = 0
        Me.btnNameAuth.SetLeftRounding = True
        Me.btnNameAuth.SetOnOff = True
        Me.btnNameAuth.SetRightRounding = True
        Me.btnNameAuth.SetSubTextMode = False
        Me.btnNameAuth.SetXGap = 0
        Me.btnNameAuth.SetYGap = 0
        Me.btnNameAuth.Size = New System.Drawing.Size(80, 32)
        Me.btnNameAuth.TabIndex = 29
        Me.btnNameAuth.Text = "본인 인증"
        Me.btnMemberPopup.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberPopup.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.TypeD
        Me.btnMemberPopup.fnHelpButton = False
        Me.btnMemberPopup.fnRightPadding = 0
        Me.btnMemberPopup.fnSoftButton = True
        Me.btnMemberPopup.Image = My.Resources.Resources.application_double
        Me.btnMemberPopup.Location = New System.Drawing.Point(48, 8)
        Me.btnMemberPopup.Name = "btnMemberPopup"
        Me.btnMemberPopup.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeA
        Me.btnMemberPopup.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberPopup.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberPopup.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberPopup.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberPopup.SetFocusMark = True
        Me.btnMemberPopup.SetImageXGap = 0
        Me.btnMemberPopup.SetImageYGap = 0
        Me.btnMemberPopup.SetLeftRounding = True
        Me.btnMemberPopup.SetOnOff = True
        Me.btnMemberPopup.SetRightRounding = True
        Me.btnMemberPopup.SetSubTextMode = False
        Me.btnMemberPopup.SetXGap = 0
        Me.btnMemberPopup.SetYGap = 0
        Me.btnMemberPopup.Size = New System.Drawing.Size(88, 32)
        Me.btnMemberPopup.TabIndex = 28
        Me.btnMemberPopup.Text = "회원정보"
        Me.btnMemberPopup.UseVisualStyleBackColor = False
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.Location = New System.Drawing.Point(144, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(8, 32)
        Me.Label1.TabIndex = 18
        Me.btnSenderList.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.TypeC
        Me.btnSenderList.fnHelpButton = False
        Me.btnSenderList.fnRightPadding = 0
        Me.btnSenderList.fnSoftButton = True
        Me.btnSenderList.Location = New System.Drawing.Point(896, 8)
        Me.btnSenderList.Name = "btnSenderList"
        Me.btnSenderList.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeA
        Me.btnSenderList.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSenderList.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSenderList.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSenderList.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSenderList.SetFocusMark = True
        Me.btnSenderList.SetImageXGap = 0
        Me.btnSenderList.SetImageYGap = 0
        Me.btnSenderList.SetLeftRounding = True
        Me.btnSenderList.SetOnOff = True
        Me.btnSenderList.SetRightRounding = True
        Me.btnSenderList.SetSubTextMode = False
        Me.btnSenderList.SetXGap = 0
        Me.btnSenderList.SetYGap = 0
        Me.btnSenderList.Size = New System.Drawing.Size(88, 32)
        Me.btnSenderList.TabIndex = 17
        Me.btnSenderList.Text = "발신번호 등록"
        Me.btnSelectReverse.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.TypeA
        Me.btnSelectReverse.fnHelpButton = False
        Me.btnSelectReverse.fnRightPadding = 0
        Me.btnSelectReverse.fnSoftButton = True
        Me.btnSelectReverse.Location = New System.Drawing.Point(320, 8)
        Me.btnSelectReverse.Name = "btnSelectReverse"
        Me.btnSelectReverse.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeA
        Me.btnSelectReverse.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSelectReverse.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSelectReverse.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSelectReverse.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSelectReverse.SetFocusMark = True
        Me.btnSelectReverse.SetImageXGap = 0
        Me.btnSelectReverse.SetImageYGap = 0
        Me.btnSelectReverse.SetLeftRounding = True
        Me.btnSelectReverse.SetOnOff = True
        Me.btnSelectReverse.SetRightRounding = True
        Me.btnSelectReverse.SetSubTextMode = False
        Me.btnSelectReverse.SetXGap = 0
        Me.btnSelectReverse.SetYGap = 0
        Me.btnSelectReverse.Size = New System.Drawing.Size(72, 32)
        Me.btnSelectReverse.TabIndex = 16
        Me.btnSelectReverse.Text = "선택 반전"
        Me.btnDeSelectAll.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.TypeA
        Me.btnDeSelectAll.fnHelpButton = False
        Me.btnDeSelectAll.fnRightPadding = 0
        Me.btnDeSelectAll.fnSoftButton = True
        Me.btnDeSelectAll.Location = New System.Drawing.Point(240, 8)
        Me.btnDeSelectAll.Name = "btnDeSelectAll"
        Me.btnDeSelectAll.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeA
        Me.btnDeSelectAll.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnDeSelectAll.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnDeSelectAll.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnDeSelectAll.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnDeSelectAll.SetFocusMark = True
        Me.btnDeSelectAll.SetImageXGap = 0
        Me.btnDeSelectAll.SetImageYGap = 0
        Me.btnDeSelectAll.SetLeftRounding = True
        Me.btnDeSelectAll.SetOnOff = True
        Me.btnDeSelectAll.SetRightRounding = True
        Me.btnDeSelectAll.SetSubTextMode = False
        Me.btnDeSelectAll.SetXGap = 0
        Me.btnDeSelectAll.SetYGap = 0
        Me.btnDeSelectAll.Size = New System.Drawing.Size(72, 32)
        Me.btnDeSelectAll.TabIndex = 15
        Me.btnDeSelectAll.Text = "선택 해제"
        Me.btnSelectAll.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.TypeA
        Me.btnSelectAll.fnHelpButton = False
        Me.btnSelectAll.fnRightPadding = 0
        Me.btnSelectAll.fnSoftButton = True
        Me.btnSelectAll.Location = New System.Drawing.Point(160, 8)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeA
        Me.btnSelectAll.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSelectAll.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSelectAll.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSelectAll.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSelectAll.SetFocusMark = True
        Me.btnSelectAll.SetImageXGap = 0
        Me.btnSelectAll.SetImageYGap = 0
        Me.btnSelectAll.SetLeftRounding = True
        Me.btnSelectAll.SetOnOff = True
        Me.btnSelectAll.SetRightRounding = True
        Me.btnSelectAll.SetSubTextMode = False
        Me.btnSelectAll.SetXGap = 0
        Me.btnSelectAll.SetYGap = 0
        Me.btnSelectAll.Size = New System.Drawing.Size(72, 32)
        Me.btnSelectAll.TabIndex = 14
        Me.btnSelectAll.Text = "전체 선택"
        Me.btnSaveMessage.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.TypeC
        Me.btnSaveMessage.fnHelpButton = False
        Me.btnSaveMessage.fnRightPadding = 0
        Me.btnSaveMessage.fnSoftButton = True
        Me.btnSaveMessage.Location = New System.Drawing.Point(608, 8)
        Me.btnSaveMessage.Name = "btnSaveMessage"
        Me.btnSaveMessage.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeA
        Me.btnSaveMessage.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSaveMessage.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSaveMessage.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSaveMessage.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSaveMessage.SetFocusMark = True
        Me.btnSaveMessage.SetImageXGap = 0
        Me.btnSaveMessage.SetImageYGap = 0
        Me.btnSaveMessage.SetLeftRounding = True
        Me.btnSaveMessage.SetOnOff = True
        Me.btnSaveMessage.SetRightRounding = True
        Me.btnSaveMessage.SetSubTextMode = False
        Me.btnSaveMessage.SetXGap = 0
        Me.btnSaveMessage.SetYGap = 0
        Me.btnSaveMessage.Size = New System.Drawing.Size(104, 32)
        Me.btnSaveMessage.TabIndex = 10
        Me.btnSaveMessage.Text = "저장 메시지"
        Me.Label9.Image = CType(resources.GetObject("Label9.Image"), System.Drawing.Image)
        Me.Label9.Location = New System.Drawing.Point(592, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(8, 32)
        Me.Label9.TabIndex = 9
        Me.btnSmsRecharge.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.TypeC
    End Sub
End Class
