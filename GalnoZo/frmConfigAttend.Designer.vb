Partial Class frmConfigAttend
  Inherits GalnoZo.frm00ShowDialog

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()>
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigAttend))
    Me.imgConfigType = New System.Windows.Forms.ImageList(Me.components)
    Me.lvConfig = New System.Windows.Forms.ListView()
    Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    Me.chkAttendOnePerDayCheckTF = New RiverControl.rcCheckBox()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.chkAttendEndMemberTF = New RiverControl.rcCheckBox()
    Me.chkAttendReturnCheckTF = New RiverControl.rcCheckBox()
    Me.chkAttendViewMemberTF = New RiverControl.rcCheckBox()
    Me.RcCommentLabel18 = New RiverControl.rcCommentLabel()
    Me.txtAttendOutName = New RiverControl.RiverTextBox()
    Me.Label27 = New System.Windows.Forms.Label()
    Me.txtAttendInName = New RiverControl.RiverTextBox()
    Me.Label26 = New System.Windows.Forms.Label()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Label25 = New System.Windows.Forms.Label()
    Me.pnlVoice = New RiverControl.RiverPanel()
    Me.btnPlayNoInput = New RiverControl.RiverButton()
    Me.btnVoiceNoInput = New RiverControl.RiverButton()
    Me.txtVoiceNoInput = New RiverControl.RiverTextBox()
    Me.Label32 = New System.Windows.Forms.Label()
    Me.cboVoiceNoInput = New RiverControl.RiverCombo()
    Me.btnPlayReIn = New RiverControl.RiverButton()
    Me.btnVoiceReIn = New RiverControl.RiverButton()
    Me.txtVoiceReIn = New RiverControl.RiverTextBox()
    Me.Label31 = New System.Windows.Forms.Label()
    Me.cboVoiceReIn = New RiverControl.RiverCombo()
    Me.chkVoiceSelectTempTF = New RiverControl.rcCheckBox()
    Me.chkVoiceSelectProgramTF = New RiverControl.rcCheckBox()
    Me.chkVoiceSelectMemberTF = New RiverControl.rcCheckBox()
    Me.Label33 = New System.Windows.Forms.Label()
    Me.RcDottedLine2 = New RiverControl.rcDottedLine()
    Me.RcDottedLine1 = New RiverControl.rcDottedLine()
    Me.btnPlayOver = New RiverControl.RiverButton()
    Me.btnPlayNoResult = New RiverControl.RiverButton()
    Me.btnPlayOut = New RiverControl.RiverButton()
    Me.btnPlayIn = New RiverControl.RiverButton()
    Me.RcCommentLabel1 = New RiverControl.rcCommentLabel()
    Me.RcCommentLabel17 = New RiverControl.rcCommentLabel()
    Me.RcCommentLabel16 = New RiverControl.rcCommentLabel()
    Me.btnVoiceOver = New RiverControl.RiverButton()
    Me.txtVoiceOver = New RiverControl.RiverTextBox()
    Me.btnVoiceNoResult = New RiverControl.RiverButton()
    Me.txtVoiceNoResult = New RiverControl.RiverTextBox()
    Me.btnVoiceOut = New RiverControl.RiverButton()
    Me.txtVoiceOut = New RiverControl.RiverTextBox()
    Me.btnVoiceIn = New RiverControl.RiverButton()
    Me.txtVoiceIn = New RiverControl.RiverTextBox()
    Me.Label24 = New System.Windows.Forms.Label()
    Me.cboVoiceOver = New RiverControl.RiverCombo()
    Me.Label23 = New System.Windows.Forms.Label()
    Me.cboVoiceNoResult = New RiverControl.RiverCombo()
    Me.Label22 = New System.Windows.Forms.Label()
    Me.cboVoiceOut = New RiverControl.RiverCombo()
    Me.Label17 = New System.Windows.Forms.Label()
    Me.cboVoiceIn = New RiverControl.RiverCombo()
    Me.Label12 = New System.Windows.Forms.Label()
    Me.Label13 = New System.Windows.Forms.Label()
    Me.pnlCard = New RiverControl.RiverPanel()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.RcCommentLabel15 = New RiverControl.rcCommentLabel()
    Me.RcCommentLabel14 = New RiverControl.rcCommentLabel()
    Me.RcCommentLabel13 = New RiverControl.rcCommentLabel()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.chkAttendTopMost = New RiverControl.rcCheckBox()
    Me.cboSerialPort2 = New RiverControl.RiverCombo()
    Me.cboSerialPort1 = New RiverControl.RiverCombo()
    Me.chkAttendTaskBar = New RiverControl.rcCheckBox()
    Me.chkAttendAutoStart = New RiverControl.rcCheckBox()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.btnPortConfirm = New RiverControl.RiverButton()
    Me.Label14 = New System.Windows.Forms.Label()
    Me.Label15 = New System.Windows.Forms.Label()
    Me.pnlKiosk = New RiverControl.RiverPanel()
    Me.chkShowAttendTF = New RiverControl.rcSwitch()
    Me.Label35 = New System.Windows.Forms.Label()
    Me.btnActiveBoxColor = New RiverControl.rcColorPicker()
    Me.Label30 = New System.Windows.Forms.Label()
    Me.chkKioskTopMost = New RiverControl.rcCheckBox()
    Me.chkKioskTaskBar = New RiverControl.rcCheckBox()
    Me.chkCheckCovid19 = New RiverControl.rcCheckBox()
    Me.txtOneLineNotice = New RiverControl.RiverTextBox()
    Me.Label16 = New System.Windows.Forms.Label()
    Me.chkCheckBodyTemp = New RiverControl.rcCheckBox()
    Me.Label11 = New System.Windows.Forms.Label()
    Me.Label10 = New System.Windows.Forms.Label()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.cboTodaySmsSender = New RiverControl.RiverCombo()
    Me.chkUseTodaySmsTF = New RiverControl.rcCheckBox()
    Me.chkShowTodayHealthTF = New RiverControl.rcCheckBox()
    Me.cboKeypadAuthType = New RiverControl.RiverCombo()
    Me.Label40 = New System.Windows.Forms.Label()
    Me.Label99 = New System.Windows.Forms.Label()
    Me.txtKioskTitle = New RiverControl.RiverTextBox()
    Me.rsColorMainText = New RiverControl.rcSwitch()
    Me.Label101 = New System.Windows.Forms.Label()
    Me.Label102 = New System.Windows.Forms.Label()
    Me.chkKioskAutoStart = New RiverControl.rcCheckBox()
    Me.cboKeypadColor = New RiverControl.RiverCombo()
    Me.Label105 = New System.Windows.Forms.Label()
    Me.btnOpenBackFile = New RiverControl.RiverButton()
    Me.chkKeypadHiddenTF = New RiverControl.rcCheckBox()
    Me.cboKioskBackType = New RiverControl.RiverCombo()
    Me.Label106 = New System.Windows.Forms.Label()
    Me.Label107 = New System.Windows.Forms.Label()
    Me.cboKeypadAlign = New RiverControl.RiverCombo()
    Me.txtKioskBackUserFile = New RiverControl.RiverTextBox()
    Me.chkKeypadPwdTF = New RiverControl.rcCheckBox()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.pnlApp = New RiverControl.RiverPanel()
    Me.RcCommentLabel6 = New RiverControl.rcCommentLabel()
    Me.RcCommentLabel2 = New RiverControl.rcCommentLabel()
    Me.Label19 = New System.Windows.Forms.Label()
    Me.RcCommentLabel7 = New RiverControl.rcCommentLabel()
    Me.btnAppLogo = New RiverControl.RiverButton()
    Me.txtAppLogo = New RiverControl.RiverTextBox()
    Me.Label39 = New System.Windows.Forms.Label()
    Me.btnVitaminAppAttendView = New RiverControl.RiverButton()
    Me.txtAppNoticeText = New RiverControl.RiverTextBox()
    Me.Label20 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.Label55 = New System.Windows.Forms.Label()
    Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
    Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
    Me.OpenFileDialog3 = New System.Windows.Forms.OpenFileDialog()
    Me.ProgressBar = New System.Windows.Forms.ProgressBar()
    Me.RcCommentLabel4 = New RiverControl.rcCommentLabel()
    Me.txtHomePoint = New RiverControl.RiverTextBox()
    Me.Label18 = New System.Windows.Forms.Label()
    Me.txtAttendPoint = New RiverControl.RiverTextBox()
    Me.Label21 = New System.Windows.Forms.Label()
    Me.Label28 = New System.Windows.Forms.Label()
    Me.Label29 = New System.Windows.Forms.Label()
    Me.chkAttendNotifyAlarmTF = New RiverControl.rcCheckBox()
    Me.RcCommentLabel5 = New RiverControl.rcCommentLabel()
    Me.chkAttendNotifyTF = New RiverControl.rcCheckBox()
    Me.Label34 = New System.Windows.Forms.Label()
    Me.chkShowReserveTF = New RiverControl.rcSwitch()
    Me.pnlMain.SuspendLayout()
    CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pnlVoice.SuspendLayout()
    Me.pnlCard.SuspendLayout()
    Me.pnlKiosk.SuspendLayout()
    Me.pnlApp.SuspendLayout()
    Me.SuspendLayout()
    '
    'btnCancel
    '
    Me.btnCancel.Location = New System.Drawing.Point(816, 512)
    '
    'btnOk
    '
    Me.btnOk.Location = New System.Drawing.Point(720, 512)
    '
    'pnlMain
    '
    Me.pnlMain.Controls.Add(Me.chkAttendNotifyAlarmTF)
    Me.pnlMain.Controls.Add(Me.RcCommentLabel5)
    Me.pnlMain.Controls.Add(Me.chkAttendNotifyTF)
    Me.pnlMain.Controls.Add(Me.Label34)
    Me.pnlMain.Controls.Add(Me.Label28)
    Me.pnlMain.Controls.Add(Me.Label29)
    Me.pnlMain.Controls.Add(Me.RcCommentLabel4)
    Me.pnlMain.Controls.Add(Me.txtHomePoint)
    Me.pnlMain.Controls.Add(Me.Label18)
    Me.pnlMain.Controls.Add(Me.txtAttendPoint)
    Me.pnlMain.Controls.Add(Me.Label21)
    Me.pnlMain.Controls.Add(Me.chkAttendOnePerDayCheckTF)
    Me.pnlMain.Controls.Add(Me.Label1)
    Me.pnlMain.Controls.Add(Me.chkAttendEndMemberTF)
    Me.pnlMain.Controls.Add(Me.chkAttendReturnCheckTF)
    Me.pnlMain.Controls.Add(Me.chkAttendViewMemberTF)
    Me.pnlMain.Controls.Add(Me.RcCommentLabel18)
    Me.pnlMain.Controls.Add(Me.txtAttendOutName)
    Me.pnlMain.Controls.Add(Me.Label27)
    Me.pnlMain.Controls.Add(Me.txtAttendInName)
    Me.pnlMain.Controls.Add(Me.Label26)
    Me.pnlMain.Controls.Add(Me.Label4)
    Me.pnlMain.Controls.Add(Me.Label25)
    Me.pnlMain.Location = New System.Drawing.Point(208, 8)
    Me.pnlMain.Size = New System.Drawing.Size(696, 496)
    Me.pnlMain.Visible = False
    '
    'imgConfigType
    '
    Me.imgConfigType.ImageStream = CType(resources.GetObject("imgConfigType.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.imgConfigType.TransparentColor = System.Drawing.Color.Transparent
    Me.imgConfigType.Images.SetKeyName(0, "default_1arrow.png")
    '
    'lvConfig
    '
    Me.lvConfig.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
    Me.lvConfig.FullRowSelect = True
    Me.lvConfig.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
    Me.lvConfig.HideSelection = False
    Me.lvConfig.Location = New System.Drawing.Point(8, 8)
    Me.lvConfig.MultiSelect = False
    Me.lvConfig.Name = "lvConfig"
    Me.lvConfig.Size = New System.Drawing.Size(192, 496)
    Me.lvConfig.SmallImageList = Me.imgConfigType
    Me.lvConfig.TabIndex = 12
    Me.lvConfig.UseCompatibleStateImageBehavior = False
    Me.lvConfig.View = System.Windows.Forms.View.Details
    '
    'ColumnHeader1
    '
    Me.ColumnHeader1.Text = "설정"
    Me.ColumnHeader1.Width = 144
    '
    'chkAttendOnePerDayCheckTF
    '
    Me.chkAttendOnePerDayCheckTF.BackColor = System.Drawing.Color.Transparent
    Me.chkAttendOnePerDayCheckTF.Checked = True
    Me.chkAttendOnePerDayCheckTF.EventEnabled = True
    Me.chkAttendOnePerDayCheckTF.fnGetText = "하루 한번만 출석 가능"
    Me.chkAttendOnePerDayCheckTF.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.chkAttendOnePerDayCheckTF.Location = New System.Drawing.Point(120, 320)
    Me.chkAttendOnePerDayCheckTF.Name = "chkAttendOnePerDayCheckTF"
    Me.chkAttendOnePerDayCheckTF.Size = New System.Drawing.Size(184, 24)
    Me.chkAttendOnePerDayCheckTF.TabIndex = 71
    '
    'Label1
    '
    Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label1.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.Label1.ForeColor = System.Drawing.Color.DimGray
    Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label1.Location = New System.Drawing.Point(8, 256)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(104, 24)
    Me.Label1.TabIndex = 70
    Me.Label1.Text = "옵션"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'chkAttendEndMemberTF
    '
    Me.chkAttendEndMemberTF.BackColor = System.Drawing.Color.Transparent
    Me.chkAttendEndMemberTF.Checked = True
    Me.chkAttendEndMemberTF.EventEnabled = True
    Me.chkAttendEndMemberTF.fnGetText = "만기 회원 출석 가능"
    Me.chkAttendEndMemberTF.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.chkAttendEndMemberTF.Location = New System.Drawing.Point(120, 288)
    Me.chkAttendEndMemberTF.Name = "chkAttendEndMemberTF"
    Me.chkAttendEndMemberTF.Size = New System.Drawing.Size(184, 24)
    Me.chkAttendEndMemberTF.TabIndex = 68
    '
    'chkAttendReturnCheckTF
    '
    Me.chkAttendReturnCheckTF.BackColor = System.Drawing.Color.Transparent
    Me.chkAttendReturnCheckTF.Checked = True
    Me.chkAttendReturnCheckTF.EventEnabled = True
    Me.chkAttendReturnCheckTF.fnGetText = "퇴장 체크 사용"
    Me.chkAttendReturnCheckTF.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.chkAttendReturnCheckTF.Location = New System.Drawing.Point(120, 352)
    Me.chkAttendReturnCheckTF.Name = "chkAttendReturnCheckTF"
    Me.chkAttendReturnCheckTF.Size = New System.Drawing.Size(184, 24)
    Me.chkAttendReturnCheckTF.TabIndex = 69
    '
    'chkAttendViewMemberTF
    '
    Me.chkAttendViewMemberTF.AutoSize = True
    Me.chkAttendViewMemberTF.BackColor = System.Drawing.Color.Transparent
    Me.chkAttendViewMemberTF.Checked = True
    Me.chkAttendViewMemberTF.EventEnabled = True
    Me.chkAttendViewMemberTF.fnGetText = "출입 회원 자동 선택"
    Me.chkAttendViewMemberTF.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.chkAttendViewMemberTF.Location = New System.Drawing.Point(120, 256)
    Me.chkAttendViewMemberTF.Name = "chkAttendViewMemberTF"
    Me.chkAttendViewMemberTF.Size = New System.Drawing.Size(184, 24)
    Me.chkAttendViewMemberTF.TabIndex = 67
    '
    'RcCommentLabel18
    '
    Me.RcCommentLabel18.BackColor = System.Drawing.Color.Transparent
    Me.RcCommentLabel18.fnSetText = "출석시 용어를 입장, 입실, 출근, 등원, 등교등으로 변경할 수 있습니다."
    Me.RcCommentLabel18.Location = New System.Drawing.Point(120, 128)
    Me.RcCommentLabel18.Name = "RcCommentLabel18"
    Me.RcCommentLabel18.Size = New System.Drawing.Size(568, 24)
    Me.RcCommentLabel18.TabIndex = 66
    '
    'txtAttendOutName
    '
    Me.txtAttendOutName.BackColor = System.Drawing.Color.White
    Me.txtAttendOutName.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.txtAttendOutName.ForeColor = System.Drawing.Color.Black
    Me.txtAttendOutName.Location = New System.Drawing.Point(120, 97)
    Me.txtAttendOutName.MaxLength = 20
    Me.txtAttendOutName.Name = "txtAttendOutName"
    Me.txtAttendOutName.SetBackColor = System.Drawing.Color.White
    Me.txtAttendOutName.SetBackColorChange = True
    Me.txtAttendOutName.SetEnterToTabTF = False
    Me.txtAttendOutName.SetForeColor = System.Drawing.Color.Black
    Me.txtAttendOutName.SetInputAutoComma = False
    Me.txtAttendOutName.SetInputDecimalPoint = False
    Me.txtAttendOutName.SetInputMinus = False
    Me.txtAttendOutName.SetInputNumber = False
    Me.txtAttendOutName.SetInputPlus = False
    Me.txtAttendOutName.Size = New System.Drawing.Size(160, 23)
    Me.txtAttendOutName.TabIndex = 65
    Me.txtAttendOutName.TextDefault = ""
    '
    'Label27
    '
    Me.Label27.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label27.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.Label27.ForeColor = System.Drawing.Color.DimGray
    Me.Label27.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label27.Location = New System.Drawing.Point(8, 96)
    Me.Label27.Name = "Label27"
    Me.Label27.Size = New System.Drawing.Size(104, 24)
    Me.Label27.TabIndex = 64
    Me.Label27.Text = "퇴장"
    Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'txtAttendInName
    '
    Me.txtAttendInName.BackColor = System.Drawing.Color.White
    Me.txtAttendInName.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.txtAttendInName.ForeColor = System.Drawing.Color.Black
    Me.txtAttendInName.Location = New System.Drawing.Point(120, 65)
    Me.txtAttendInName.MaxLength = 20
    Me.txtAttendInName.Name = "txtAttendInName"
    Me.txtAttendInName.SetBackColor = System.Drawing.Color.White
    Me.txtAttendInName.SetBackColorChange = True
    Me.txtAttendInName.SetEnterToTabTF = False
    Me.txtAttendInName.SetForeColor = System.Drawing.Color.Black
    Me.txtAttendInName.SetInputAutoComma = False
    Me.txtAttendInName.SetInputDecimalPoint = False
    Me.txtAttendInName.SetInputMinus = False
    Me.txtAttendInName.SetInputNumber = False
    Me.txtAttendInName.SetInputPlus = False
    Me.txtAttendInName.Size = New System.Drawing.Size(160, 23)
    Me.txtAttendInName.TabIndex = 63
    Me.txtAttendInName.TextDefault = ""
    '
    'Label26
    '
    Me.Label26.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label26.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.Label26.ForeColor = System.Drawing.Color.DimGray
    Me.Label26.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label26.Location = New System.Drawing.Point(8, 64)
    Me.Label26.Name = "Label26"
    Me.Label26.Size = New System.Drawing.Size(104, 24)
    Me.Label26.TabIndex = 62
    Me.Label26.Text = "입장"
    Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label4
    '
    Me.Label4.BackColor = System.Drawing.Color.Transparent
    Me.Label4.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.Label4.ForeColor = System.Drawing.Color.DimGray
    Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label4.Location = New System.Drawing.Point(8, 32)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(680, 23)
    Me.Label4.TabIndex = 61
    Me.Label4.Text = "출석 체크시 공통 적용되는 환경을 설정합니다."
    Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label25
    '
    Me.Label25.BackColor = System.Drawing.Color.Transparent
    Me.Label25.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
    Me.Label25.ForeColor = System.Drawing.Color.SteelBlue
    Me.Label25.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label25.Location = New System.Drawing.Point(8, 8)
    Me.Label25.Name = "Label25"
    Me.Label25.Size = New System.Drawing.Size(568, 23)
    Me.Label25.TabIndex = 60
    Me.Label25.Text = "기본 설정"
    Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'pnlVoice
    '
    Me.pnlVoice.Controls.Add(Me.btnPlayNoInput)
    Me.pnlVoice.Controls.Add(Me.btnVoiceNoInput)
    Me.pnlVoice.Controls.Add(Me.txtVoiceNoInput)
    Me.pnlVoice.Controls.Add(Me.Label32)
    Me.pnlVoice.Controls.Add(Me.cboVoiceNoInput)
    Me.pnlVoice.Controls.Add(Me.btnPlayReIn)
    Me.pnlVoice.Controls.Add(Me.btnVoiceReIn)
    Me.pnlVoice.Controls.Add(Me.txtVoiceReIn)
    Me.pnlVoice.Controls.Add(Me.Label31)
    Me.pnlVoice.Controls.Add(Me.cboVoiceReIn)
    Me.pnlVoice.Controls.Add(Me.chkVoiceSelectTempTF)
    Me.pnlVoice.Controls.Add(Me.chkVoiceSelectProgramTF)
    Me.pnlVoice.Controls.Add(Me.chkVoiceSelectMemberTF)
    Me.pnlVoice.Controls.Add(Me.Label33)
    Me.pnlVoice.Controls.Add(Me.RcDottedLine2)
    Me.pnlVoice.Controls.Add(Me.RcDottedLine1)
    Me.pnlVoice.Controls.Add(Me.btnPlayOver)
    Me.pnlVoice.Controls.Add(Me.btnPlayNoResult)
    Me.pnlVoice.Controls.Add(Me.btnPlayOut)
    Me.pnlVoice.Controls.Add(Me.btnPlayIn)
    Me.pnlVoice.Controls.Add(Me.RcCommentLabel1)
    Me.pnlVoice.Controls.Add(Me.RcCommentLabel17)
    Me.pnlVoice.Controls.Add(Me.RcCommentLabel16)
    Me.pnlVoice.Controls.Add(Me.btnVoiceOver)
    Me.pnlVoice.Controls.Add(Me.txtVoiceOver)
    Me.pnlVoice.Controls.Add(Me.btnVoiceNoResult)
    Me.pnlVoice.Controls.Add(Me.txtVoiceNoResult)
    Me.pnlVoice.Controls.Add(Me.btnVoiceOut)
    Me.pnlVoice.Controls.Add(Me.txtVoiceOut)
    Me.pnlVoice.Controls.Add(Me.btnVoiceIn)
    Me.pnlVoice.Controls.Add(Me.txtVoiceIn)
    Me.pnlVoice.Controls.Add(Me.Label24)
    Me.pnlVoice.Controls.Add(Me.cboVoiceOver)
    Me.pnlVoice.Controls.Add(Me.Label23)
    Me.pnlVoice.Controls.Add(Me.cboVoiceNoResult)
    Me.pnlVoice.Controls.Add(Me.Label22)
    Me.pnlVoice.Controls.Add(Me.cboVoiceOut)
    Me.pnlVoice.Controls.Add(Me.Label17)
    Me.pnlVoice.Controls.Add(Me.cboVoiceIn)
    Me.pnlVoice.Controls.Add(Me.Label12)
    Me.pnlVoice.Controls.Add(Me.Label13)
    Me.pnlVoice.fnSetDiameter = 0
    Me.pnlVoice.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
    Me.pnlVoice.fnSetGradientColorEnd = System.Drawing.Color.White
    Me.pnlVoice.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
    Me.pnlVoice.Location = New System.Drawing.Point(208, 8)
    Me.pnlVoice.Name = "pnlVoice"
    Me.pnlVoice.Size = New System.Drawing.Size(696, 496)
    Me.pnlVoice.TabIndex = 56
    Me.pnlVoice.Visible = False
    '
    'btnPlayNoInput
    '
    Me.btnPlayNoInput.Enabled = False
    Me.btnPlayNoInput.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.btnPlayNoInput.ForeColor = System.Drawing.Color.Black
    Me.btnPlayNoInput.Location = New System.Drawing.Point(600, 208)
    Me.btnPlayNoInput.Name = "btnPlayNoInput"
    Me.btnPlayNoInput.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.rbcFlat
    Me.btnPlayNoInput.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
    Me.btnPlayNoInput.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
    Me.btnPlayNoInput.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
    Me.btnPlayNoInput.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
    Me.btnPlayNoInput.SetFocusMark = True
    Me.btnPlayNoInput.SetImageXGap = 0
    Me.btnPlayNoInput.SetImageYGap = 0
    Me.btnPlayNoInput.SetLeftRounding = True
    Me.btnPlayNoInput.SetOnOff = True
    Me.btnPlayNoInput.SetRightRounding = True
    Me.btnPlayNoInput.SetSubTextMode = False
    Me.btnPlayNoInput.SetXGap = 0
    Me.btnPlayNoInput.SetYGap = 0
    Me.btnPlayNoInput.Size = New System.Drawing.Size(88, 24)
    Me.btnPlayNoInput.TabIndex = 109
    Me.btnPlayNoInput.Text = "미리 듣기"
    Me.btnPlayNoInput.UseVisualStyleBackColor = True
    '
    'btnVoiceNoInput
    '
    Me.btnVoiceNoInput.Enabled = False
    Me.btnVoiceNoInput.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.btnVoiceNoInput.ForeColor = System.Drawing.Color.Black
    Me.btnVoiceNoInput.Location = New System.Drawing.Point(504, 208)
    Me.btnVoiceNoInput.Name = "btnVoiceNoInput"
    Me.btnVoiceNoInput.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.rbcFlat
    Me.btnVoiceNoInput.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
    Me.btnVoiceNoInput.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
    Me.btnVoiceNoInput.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
    Me.btnVoiceNoInput.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
    Me.btnVoiceNoInput.SetFocusMark = True
    Me.btnVoiceNoInput.SetImageXGap = 0
    Me.btnVoiceNoInput.SetImageYGap = 0
    Me.btnVoiceNoInput.SetLeftRounding = True
    Me.btnVoiceNoInput.SetOnOff = True
    Me.btnVoiceNoInput.SetRightRounding = True
    Me.btnVoiceNoInput.SetSubTextMode = False
    Me.btnVoiceNoInput.SetXGap = 0
    Me.btnVoiceNoInput.SetYGap = 0
    Me.btnVoiceNoInput.Size = New System.Drawing.Size(88, 24)
    Me.btnVoiceNoInput.TabIndex = 108
    Me.btnVoiceNoInput.Text = "파일 찾기"
    Me.btnVoiceNoInput.UseVisualStyleBackColor = True
    '
    'txtVoiceNoInput
    '
    Me.txtVoiceNoInput.BackColor = System.Drawing.Color.White
    Me.txtVoiceNoInput.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.txtVoiceNoInput.ForeColor = System.Drawing.Color.Black
    Me.txtVoiceNoInput.Location = New System.Drawing.Point(280, 208)
    Me.txtVoiceNoInput.MaxLength = 10
    Me.txtVoiceNoInput.Name = "txtVoiceNoInput"
    Me.txtVoiceNoInput.ReadOnly = True
    Me.txtVoiceNoInput.SetBackColor = System.Drawing.Color.White
    Me.txtVoiceNoInput.SetBackColorChange = True
    Me.txtVoiceNoInput.SetEnterToTabTF = False
    Me.txtVoiceNoInput.SetForeColor = System.Drawing.Color.Black
    Me.txtVoiceNoInput.SetInputAutoComma = False
    Me.txtVoiceNoInput.SetInputDecimalPoint = False
    Me.txtVoiceNoInput.SetInputMinus = False
    Me.txtVoiceNoInput.SetInputNumber = False
    Me.txtVoiceNoInput.SetInputPlus = False
    Me.txtVoiceNoInput.Size = New System.Drawing.Size(216, 25)
    Me.txtVoiceNoInput.TabIndex = 107
    Me.txtVoiceNoInput.TabStop = False
    Me.txtVoiceNoInput.TextDefault = ""
    '
    'Label32
    '
    Me.Label32.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label32.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.Label32.ForeColor = System.Drawing.Color.DimGray
    Me.Label32.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label32.Location = New System.Drawing.Point(8, 208)
    Me.Label32.Name = "Label32"
    Me.Label32.Size = New System.Drawing.Size(104, 24)
    Me.Label32.TabIndex = 106
    Me.Label32.Text = "미입력"
    Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboVoiceNoInput
    '
    Me.cboVoiceNoInput.BackColor = System.Drawing.SystemColors.Window
    Me.cboVoiceNoInput.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
    Me.cboVoiceNoInput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboVoiceNoInput.fnSetDefaultTextColor = True
    Me.cboVoiceNoInput.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.cboVoiceNoInput.ItemHeight = 19
    Me.cboVoiceNoInput.Location = New System.Drawing.Point(120, 208)
    Me.cboVoiceNoInput.Name = "cboVoiceNoInput"
    Me.cboVoiceNoInput.Size = New System.Drawing.Size(152, 25)
    Me.cboVoiceNoInput.TabIndex = 105
    '
    'btnPlayReIn
    '
    Me.btnPlayReIn.Enabled = False
    Me.btnPlayReIn.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.btnPlayReIn.ForeColor = System.Drawing.Color.Black
    Me.btnPlayReIn.Location = New System.Drawing.Point(600, 160)
    Me.btnPlayReIn.Name = "btnPlayReIn"
    Me.btnPlayReIn.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.rbcFlat
    Me.btnPlayReIn.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
    Me.btnPlayReIn.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
    Me.btnPlayReIn.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
    Me.btnPlayReIn.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
    Me.btnPlayReIn.SetFocusMark = True
    Me.btnPlayReIn.SetImageXGap = 0
    Me.btnPlayReIn.SetImageYGap = 0
    Me.btnPlayReIn.SetLeftRounding = True
    Me.btnPlayReIn.SetOnOff = True
    Me.btnPlayReIn.SetRightRounding = True
    Me.btnPlayReIn.SetSubTextMode = False
    Me.btnPlayReIn.SetXGap = 0
    Me.btnPlayReIn.SetYGap = 0
    Me.btnPlayReIn.Size = New System.Drawing.Size(88, 24)
    Me.btnPlayReIn.TabIndex = 104
    Me.btnPlayReIn.Text = "미리 듣기"
    Me.btnPlayReIn.UseVisualStyleBackColor = True
    '
    'btnVoiceReIn
    '
    Me.btnVoiceReIn.Enabled = False
    Me.btnVoiceReIn.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.btnVoiceReIn.ForeColor = System.Drawing.Color.Black
    Me.btnVoiceReIn.Location = New System.Drawing.Point(504, 160)
    Me.btnVoiceReIn.Name = "btnVoiceReIn"
    Me.btnVoiceReIn.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.rbcFlat
    Me.btnVoiceReIn.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
    Me.btnVoiceReIn.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
    Me.btnVoiceReIn.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
    Me.btnVoiceReIn.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
    Me.btnVoiceReIn.SetFocusMark = True
    Me.btnVoiceReIn.SetImageXGap = 0
    Me.btnVoiceReIn.SetImageYGap = 0
    Me.btnVoiceReIn.SetLeftRounding = True
    Me.btnVoiceReIn.SetOnOff = True
    Me.btnVoiceReIn.SetRightRounding = True
    Me.btnVoiceReIn.SetSubTextMode = False
    Me.btnVoiceReIn.SetXGap = 0
    Me.btnVoiceReIn.SetYGap = 0
    Me.btnVoiceReIn.Size = New System.Drawing.Size(88, 24)
    Me.btnVoiceReIn.TabIndex = 103
    Me.btnVoiceReIn.Text = "파일 찾기"
    Me.btnVoiceReIn.UseVisualStyleBackColor = True
    '
    'txtVoiceReIn
    '
    Me.txtVoiceReIn.BackColor = System.Drawing.Color.White
    Me.txtVoiceReIn.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.txtVoiceReIn.ForeColor = System.Drawing.Color.Black
    Me.txtVoiceReIn.Location = New System.Drawing.Point(280, 160)
    Me.txtVoiceReIn.MaxLength = 10
    Me.txtVoiceReIn.Name = "txtVoiceReIn"
    Me.txtVoiceReIn.ReadOnly = True
    Me.txtVoiceReIn.SetBackColor = System.Drawing.Color.White
    Me.txtVoiceReIn.SetBackColorChange = True
    Me.txtVoiceReIn.SetEnterToTabTF = False
    Me.txtVoiceReIn.SetForeColor = System.Drawing.Color.Black
    Me.txtVoiceReIn.SetInputAutoComma = False
    Me.txtVoiceReIn.SetInputDecimalPoint = False
    Me.txtVoiceReIn.SetInputMinus = False
    Me.txtVoiceReIn.SetInputNumber = False
    Me.txtVoiceReIn.SetInputPlus = False
    Me.txtVoiceReIn.Size = New System.Drawing.Size(216, 25)
    Me.txtVoiceReIn.TabIndex = 102
    Me.txtVoiceReIn.TabStop = False
    Me.txtVoiceReIn.TextDefault = ""
    '
    'Label31
    '
    Me.Label31.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label31.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.Label31.ForeColor = System.Drawing.Color.DimGray
    Me.Label31.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label31.Location = New System.Drawing.Point(8, 160)
    Me.Label31.Name = "Label31"
    Me.Label31.Size = New System.Drawing.Size(104, 24)
    Me.Label31.TabIndex = 101
    Me.Label31.Text = "재입장"
    Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboVoiceReIn
    '
    Me.cboVoiceReIn.BackColor = System.Drawing.SystemColors.Window
    Me.cboVoiceReIn.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
    Me.cboVoiceReIn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboVoiceReIn.fnSetDefaultTextColor = True
    Me.cboVoiceReIn.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.cboVoiceReIn.ItemHeight = 19
    Me.cboVoiceReIn.Location = New System.Drawing.Point(120, 160)
    Me.cboVoiceReIn.Name = "cboVoiceReIn"
    Me.cboVoiceReIn.Size = New System.Drawing.Size(152, 25)
    Me.cboVoiceReIn.TabIndex = 100
    '
    'chkVoiceSelectTempTF
    '
    Me.chkVoiceSelectTempTF.BackColor = System.Drawing.Color.Transparent
    Me.chkVoiceSelectTempTF.Checked = True
    Me.chkVoiceSelectTempTF.EventEnabled = True
    Me.chkVoiceSelectTempTF.fnGetText = "체온 측정"
    Me.chkVoiceSelectTempTF.Location = New System.Drawing.Point(120, 321)
    Me.chkVoiceSelectTempTF.Name = "chkVoiceSelectTempTF"
    Me.chkVoiceSelectTempTF.Size = New System.Drawing.Size(150, 23)
    Me.chkVoiceSelectTempTF.TabIndex = 99
    '
    'chkVoiceSelectProgramTF
    '
    Me.chkVoiceSelectProgramTF.BackColor = System.Drawing.Color.Transparent
    Me.chkVoiceSelectProgramTF.Checked = True
    Me.chkVoiceSelectProgramTF.EventEnabled = True
    Me.chkVoiceSelectProgramTF.fnGetText = "회원권 선택"
    Me.chkVoiceSelectProgramTF.Location = New System.Drawing.Point(296, 289)
    Me.chkVoiceSelectProgramTF.Name = "chkVoiceSelectProgramTF"
    Me.chkVoiceSelectProgramTF.Size = New System.Drawing.Size(150, 23)
    Me.chkVoiceSelectProgramTF.TabIndex = 98
    '
    'chkVoiceSelectMemberTF
    '
    Me.chkVoiceSelectMemberTF.BackColor = System.Drawing.Color.Transparent
    Me.chkVoiceSelectMemberTF.Checked = True
    Me.chkVoiceSelectMemberTF.EventEnabled = True
    Me.chkVoiceSelectMemberTF.fnGetText = "회원 선택"
    Me.chkVoiceSelectMemberTF.Location = New System.Drawing.Point(120, 289)
    Me.chkVoiceSelectMemberTF.Name = "chkVoiceSelectMemberTF"
    Me.chkVoiceSelectMemberTF.Size = New System.Drawing.Size(150, 23)
    Me.chkVoiceSelectMemberTF.TabIndex = 97
    '
    'Label33
    '
    Me.Label33.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label33.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.Label33.ForeColor = System.Drawing.Color.DimGray
    Me.Label33.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label33.Location = New System.Drawing.Point(8, 288)
    Me.Label33.Name = "Label33"
    Me.Label33.Size = New System.Drawing.Size(104, 24)
    Me.Label33.TabIndex = 96
    Me.Label33.Text = "기타 음성"
    Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'RcDottedLine2
    '
    Me.RcDottedLine2.BackColor = System.Drawing.Color.Transparent
    Me.RcDottedLine2.BackgroundImage = CType(resources.GetObject("RcDottedLine2.BackgroundImage"), System.Drawing.Image)
    Me.RcDottedLine2.Location = New System.Drawing.Point(8, 272)
    Me.RcDottedLine2.Name = "RcDottedLine2"
    Me.RcDottedLine2.Size = New System.Drawing.Size(680, 9)
    Me.RcDottedLine2.TabIndex = 95
    Me.RcDottedLine2.TabStop = False
    '
    'RcDottedLine1
    '
    Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
    Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
    Me.RcDottedLine1.Location = New System.Drawing.Point(8, 192)
    Me.RcDottedLine1.Name = "RcDottedLine1"
    Me.RcDottedLine1.Size = New System.Drawing.Size(680, 9)
    Me.RcDottedLine1.TabIndex = 89
    Me.RcDottedLine1.TabStop = False
    '
    'btnPlayOver
    '
    Me.btnPlayOver.Enabled = False
    Me.btnPlayOver.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.btnPlayOver.ForeColor = System.Drawing.Color.Black
    Me.btnPlayOver.Location = New System.Drawing.Point(600, 128)
    Me.btnPlayOver.Name = "btnPlayOver"
    Me.btnPlayOver.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.rbcFlat
    Me.btnPlayOver.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
    Me.btnPlayOver.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
    Me.btnPlayOver.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
    Me.btnPlayOver.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
    Me.btnPlayOver.SetFocusMark = True
    Me.btnPlayOver.SetImageXGap = 0
    Me.btnPlayOver.SetImageYGap = 0
    Me.btnPlayOver.SetLeftRounding = True
    Me.btnPlayOver.SetOnOff = True
    Me.btnPlayOver.SetRightRounding = True
    Me.btnPlayOver.SetSubTextMode = False
    Me.btnPlayOver.SetXGap = 0
    Me.btnPlayOver.SetYGap = 0
    Me.btnPlayOver.Size = New System.Drawing.Size(88, 24)
    Me.btnPlayOver.TabIndex = 81
    Me.btnPlayOver.Text = "미리 듣기"
    Me.btnPlayOver.UseVisualStyleBackColor = True
    '
    'btnPlayNoResult
    '
    Me.btnPlayNoResult.Enabled = False
    Me.btnPlayNoResult.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.btnPlayNoResult.ForeColor = System.Drawing.Color.Black
    Me.btnPlayNoResult.Location = New System.Drawing.Point(600, 240)
    Me.btnPlayNoResult.Name = "btnPlayNoResult"
    Me.btnPlayNoResult.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.rbcFlat
    Me.btnPlayNoResult.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
    Me.btnPlayNoResult.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
    Me.btnPlayNoResult.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
    Me.btnPlayNoResult.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
    Me.btnPlayNoResult.SetFocusMark = True
    Me.btnPlayNoResult.SetImageXGap = 0
    Me.btnPlayNoResult.SetImageYGap = 0
    Me.btnPlayNoResult.SetLeftRounding = True
    Me.btnPlayNoResult.SetOnOff = True
    Me.btnPlayNoResult.SetRightRounding = True
    Me.btnPlayNoResult.SetSubTextMode = False
    Me.btnPlayNoResult.SetXGap = 0
    Me.btnPlayNoResult.SetYGap = 0
    Me.btnPlayNoResult.Size = New System.Drawing.Size(88, 24)
    Me.btnPlayNoResult.TabIndex = 80
    Me.btnPlayNoResult.Text = "미리 듣기"
    Me.btnPlayNoResult.UseVisualStyleBackColor = True
    '
    'btnPlayOut
    '
    Me.btnPlayOut.Enabled = False
    Me.btnPlayOut.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.btnPlayOut.ForeColor = System.Drawing.Color.Black
    Me.btnPlayOut.Location = New System.Drawing.Point(600, 96)
    Me.btnPlayOut.Name = "btnPlayOut"
    Me.btnPlayOut.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.rbcFlat
    Me.btnPlayOut.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
    Me.btnPlayOut.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
    Me.btnPlayOut.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
    Me.btnPlayOut.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
    Me.btnPlayOut.SetFocusMark = True
    Me.btnPlayOut.SetImageXGap = 0
    Me.btnPlayOut.SetImageYGap = 0
    Me.btnPlayOut.SetLeftRounding = True
    Me.btnPlayOut.SetOnOff = True
    Me.btnPlayOut.SetRightRounding = True
    Me.btnPlayOut.SetSubTextMode = False
    Me.btnPlayOut.SetXGap = 0
    Me.btnPlayOut.SetYGap = 0
    Me.btnPlayOut.Size = New System.Drawing.Size(88, 24)
    Me.btnPlayOut.TabIndex = 79
    Me.btnPlayOut.Text = "미리 듣기"
    Me.btnPlayOut.UseVisualStyleBackColor = True
    '
    'btnPlayIn
    '
    Me.btnPlayIn.Enabled = False
    Me.btnPlayIn.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.btnPlayIn.ForeColor = System.Drawing.Color.Black
    Me.btnPlayIn.Location = New System.Drawing.Point(600, 64)
    Me.btnPlayIn.Name = "btnPlayIn"
    Me.btnPlayIn.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.rbcFlat
    Me.btnPlayIn.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
    Me.btnPlayIn.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
    Me.btnPlayIn.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
    Me.btnPlayIn.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
    Me.btnPlayIn.SetFocusMark = True
    Me.btnPlayIn.SetImageXGap = 0
    Me.btnPlayIn.SetImageYGap = 0
    Me.btnPlayIn.SetLeftRounding = True
    Me.btnPlayIn.SetOnOff = True
    Me.btnPlayIn.SetRightRounding = True
    Me.btnPlayIn.SetSubTextMode = False
    Me.btnPlayIn.SetXGap = 0
    Me.btnPlayIn.SetYGap = 0
    Me.btnPlayIn.Size = New System.Drawing.Size(88, 24)
    Me.btnPlayIn.TabIndex = 78
    Me.btnPlayIn.Text = "미리 듣기"
    Me.btnPlayIn.UseVisualStyleBackColor = True
    '
    'RcCommentLabel1
    '
    Me.RcCommentLabel1.BackColor = System.Drawing.Color.Transparent
    Me.RcCommentLabel1.fnSetText = "어텐드앱은 앱 환경설정에서 개별 설정을 해주셔야 합니다."
    Me.RcCommentLabel1.Location = New System.Drawing.Point(8, 464)
    Me.RcCommentLabel1.Name = "RcCommentLabel1"
    Me.RcCommentLabel1.Size = New System.Drawing.Size(680, 24)
    Me.RcCommentLabel1.TabIndex = 73
    '
    'RcCommentLabel17
    '
    Me.RcCommentLabel17.BackColor = System.Drawing.Color.Transparent
    Me.RcCommentLabel17.fnSetText = "따라서, 여러 PC에서 사용시 각각 PC에서 설정을 해주셔야 합니다."
    Me.RcCommentLabel17.Location = New System.Drawing.Point(8, 432)
    Me.RcCommentLabel17.Name = "RcCommentLabel17"
    Me.RcCommentLabel17.Size = New System.Drawing.Size(680, 24)
    Me.RcCommentLabel17.TabIndex = 72
    '
    'RcCommentLabel16
    '
    Me.RcCommentLabel16.BackColor = System.Drawing.Color.Transparent
    Me.RcCommentLabel16.fnSetText = "개별 파일 선택시 파일을 서버로 업로드 하지 않습니다."
    Me.RcCommentLabel16.Location = New System.Drawing.Point(8, 400)
    Me.RcCommentLabel16.Name = "RcCommentLabel16"
    Me.RcCommentLabel16.Size = New System.Drawing.Size(680, 24)
    Me.RcCommentLabel16.TabIndex = 71
    '
    'btnVoiceOver
    '
    Me.btnVoiceOver.Enabled = False
    Me.btnVoiceOver.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.btnVoiceOver.ForeColor = System.Drawing.Color.Black
    Me.btnVoiceOver.Location = New System.Drawing.Point(504, 128)
    Me.btnVoiceOver.Name = "btnVoiceOver"
    Me.btnVoiceOver.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.rbcFlat
    Me.btnVoiceOver.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
    Me.btnVoiceOver.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
    Me.btnVoiceOver.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
    Me.btnVoiceOver.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
    Me.btnVoiceOver.SetFocusMark = True
    Me.btnVoiceOver.SetImageXGap = 0
    Me.btnVoiceOver.SetImageYGap = 0
    Me.btnVoiceOver.SetLeftRounding = True
    Me.btnVoiceOver.SetOnOff = True
    Me.btnVoiceOver.SetRightRounding = True
    Me.btnVoiceOver.SetSubTextMode = False
    Me.btnVoiceOver.SetXGap = 0
    Me.btnVoiceOver.SetYGap = 0
    Me.btnVoiceOver.Size = New System.Drawing.Size(88, 24)
    Me.btnVoiceOver.TabIndex = 70
    Me.btnVoiceOver.Text = "파일 찾기"
    Me.btnVoiceOver.UseVisualStyleBackColor = True
    '
    'txtVoiceOver
    '
    Me.txtVoiceOver.BackColor = System.Drawing.Color.White
    Me.txtVoiceOver.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.txtVoiceOver.ForeColor = System.Drawing.Color.Black
    Me.txtVoiceOver.Location = New System.Drawing.Point(280, 129)
    Me.txtVoiceOver.MaxLength = 10
    Me.txtVoiceOver.Name = "txtVoiceOver"
    Me.txtVoiceOver.ReadOnly = True
    Me.txtVoiceOver.SetBackColor = System.Drawing.Color.White
    Me.txtVoiceOver.SetBackColorChange = True
    Me.txtVoiceOver.SetEnterToTabTF = False
    Me.txtVoiceOver.SetForeColor = System.Drawing.Color.Black
    Me.txtVoiceOver.SetInputAutoComma = False
    Me.txtVoiceOver.SetInputDecimalPoint = False
    Me.txtVoiceOver.SetInputMinus = False
    Me.txtVoiceOver.SetInputNumber = False
    Me.txtVoiceOver.SetInputPlus = False
    Me.txtVoiceOver.Size = New System.Drawing.Size(216, 23)
    Me.txtVoiceOver.TabIndex = 69
    Me.txtVoiceOver.TabStop = False
    Me.txtVoiceOver.TextDefault = ""
    '
    'btnVoiceNoResult
    '
    Me.btnVoiceNoResult.Enabled = False
    Me.btnVoiceNoResult.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.btnVoiceNoResult.ForeColor = System.Drawing.Color.Black
    Me.btnVoiceNoResult.Location = New System.Drawing.Point(504, 240)
    Me.btnVoiceNoResult.Name = "btnVoiceNoResult"
    Me.btnVoiceNoResult.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.rbcFlat
    Me.btnVoiceNoResult.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
    Me.btnVoiceNoResult.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
    Me.btnVoiceNoResult.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
    Me.btnVoiceNoResult.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
    Me.btnVoiceNoResult.SetFocusMark = True
    Me.btnVoiceNoResult.SetImageXGap = 0
    Me.btnVoiceNoResult.SetImageYGap = 0
    Me.btnVoiceNoResult.SetLeftRounding = True
    Me.btnVoiceNoResult.SetOnOff = True
    Me.btnVoiceNoResult.SetRightRounding = True
    Me.btnVoiceNoResult.SetSubTextMode = False
    Me.btnVoiceNoResult.SetXGap = 0
    Me.btnVoiceNoResult.SetYGap = 0
    Me.btnVoiceNoResult.Size = New System.Drawing.Size(88, 24)
    Me.btnVoiceNoResult.TabIndex = 68
    Me.btnVoiceNoResult.Text = "파일 찾기"
    Me.btnVoiceNoResult.UseVisualStyleBackColor = True
    '
    'txtVoiceNoResult
    '
    Me.txtVoiceNoResult.BackColor = System.Drawing.Color.White
    Me.txtVoiceNoResult.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.txtVoiceNoResult.ForeColor = System.Drawing.Color.Black
    Me.txtVoiceNoResult.Location = New System.Drawing.Point(280, 241)
    Me.txtVoiceNoResult.MaxLength = 10
    Me.txtVoiceNoResult.Name = "txtVoiceNoResult"
    Me.txtVoiceNoResult.ReadOnly = True
    Me.txtVoiceNoResult.SetBackColor = System.Drawing.Color.White
    Me.txtVoiceNoResult.SetBackColorChange = True
    Me.txtVoiceNoResult.SetEnterToTabTF = False
    Me.txtVoiceNoResult.SetForeColor = System.Drawing.Color.Black
    Me.txtVoiceNoResult.SetInputAutoComma = False
    Me.txtVoiceNoResult.SetInputDecimalPoint = False
    Me.txtVoiceNoResult.SetInputMinus = False
    Me.txtVoiceNoResult.SetInputNumber = False
    Me.txtVoiceNoResult.SetInputPlus = False
    Me.txtVoiceNoResult.Size = New System.Drawing.Size(216, 23)
    Me.txtVoiceNoResult.TabIndex = 67
    Me.txtVoiceNoResult.TabStop = False
    Me.txtVoiceNoResult.TextDefault = ""
    '
    'btnVoiceOut
    '
    Me.btnVoiceOut.Enabled = False
    Me.btnVoiceOut.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.btnVoiceOut.ForeColor = System.Drawing.Color.Black
    Me.btnVoiceOut.Location = New System.Drawing.Point(504, 96)
    Me.btnVoiceOut.Name = "btnVoiceOut"
    Me.btnVoiceOut.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.rbcFlat
    Me.btnVoiceOut.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
    Me.btnVoiceOut.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
    Me.btnVoiceOut.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
    Me.btnVoiceOut.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
    Me.btnVoiceOut.SetFocusMark = True
    Me.btnVoiceOut.SetImageXGap = 0
    Me.btnVoiceOut.SetImageYGap = 0
    Me.btnVoiceOut.SetLeftRounding = True
    Me.btnVoiceOut.SetOnOff = True
    Me.btnVoiceOut.SetRightRounding = True
    Me.btnVoiceOut.SetSubTextMode = False
    Me.btnVoiceOut.SetXGap = 0
    Me.btnVoiceOut.SetYGap = 0
    Me.btnVoiceOut.Size = New System.Drawing.Size(88, 24)
    Me.btnVoiceOut.TabIndex = 66
    Me.btnVoiceOut.Text = "파일 찾기"
    Me.btnVoiceOut.UseVisualStyleBackColor = True
    '
    'txtVoiceOut
    '
    Me.txtVoiceOut.BackColor = System.Drawing.Color.White
    Me.txtVoiceOut.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.txtVoiceOut.ForeColor = System.Drawing.Color.Black
    Me.txtVoiceOut.Location = New System.Drawing.Point(280, 97)
    Me.txtVoiceOut.MaxLength = 10
    Me.txtVoiceOut.Name = "txtVoiceOut"
    Me.txtVoiceOut.ReadOnly = True
    Me.txtVoiceOut.SetBackColor = System.Drawing.Color.White
    Me.txtVoiceOut.SetBackColorChange = True
    Me.txtVoiceOut.SetEnterToTabTF = False
    Me.txtVoiceOut.SetForeColor = System.Drawing.Color.Black
    Me.txtVoiceOut.SetInputAutoComma = False
    Me.txtVoiceOut.SetInputDecimalPoint = False
    Me.txtVoiceOut.SetInputMinus = False
    Me.txtVoiceOut.SetInputNumber = False
    Me.txtVoiceOut.SetInputPlus = False
    Me.txtVoiceOut.Size = New System.Drawing.Size(216, 23)
    Me.txtVoiceOut.TabIndex = 65
    Me.txtVoiceOut.TabStop = False
    Me.txtVoiceOut.TextDefault = ""
    '
    'btnVoiceIn
    '
    Me.btnVoiceIn.Enabled = False
    Me.btnVoiceIn.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.btnVoiceIn.ForeColor = System.Drawing.Color.Black
    Me.btnVoiceIn.Location = New System.Drawing.Point(504, 64)
    Me.btnVoiceIn.Name = "btnVoiceIn"
    Me.btnVoiceIn.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.rbcFlat
    Me.btnVoiceIn.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
    Me.btnVoiceIn.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
    Me.btnVoiceIn.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
    Me.btnVoiceIn.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
    Me.btnVoiceIn.SetFocusMark = True
    Me.btnVoiceIn.SetImageXGap = 0
    Me.btnVoiceIn.SetImageYGap = 0
    Me.btnVoiceIn.SetLeftRounding = True
    Me.btnVoiceIn.SetOnOff = True
    Me.btnVoiceIn.SetRightRounding = True
    Me.btnVoiceIn.SetSubTextMode = False
    Me.btnVoiceIn.SetXGap = 0
    Me.btnVoiceIn.SetYGap = 0
    Me.btnVoiceIn.Size = New System.Drawing.Size(88, 24)
    Me.btnVoiceIn.TabIndex = 64
    Me.btnVoiceIn.Text = "파일 찾기"
    Me.btnVoiceIn.UseVisualStyleBackColor = True
    '
    'txtVoiceIn
    '
    Me.txtVoiceIn.BackColor = System.Drawing.Color.White
    Me.txtVoiceIn.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.txtVoiceIn.ForeColor = System.Drawing.Color.Black
    Me.txtVoiceIn.Location = New System.Drawing.Point(280, 65)
    Me.txtVoiceIn.MaxLength = 10
    Me.txtVoiceIn.Name = "txtVoiceIn"
    Me.txtVoiceIn.ReadOnly = True
    Me.txtVoiceIn.SetBackColor = System.Drawing.Color.White
    Me.txtVoiceIn.SetBackColorChange = True
    Me.txtVoiceIn.SetEnterToTabTF = False
    Me.txtVoiceIn.SetForeColor = System.Drawing.Color.Black
    Me.txtVoiceIn.SetInputAutoComma = False
    Me.txtVoiceIn.SetInputDecimalPoint = False
    Me.txtVoiceIn.SetInputMinus = False
    Me.txtVoiceIn.SetInputNumber = False
    Me.txtVoiceIn.SetInputPlus = False
    Me.txtVoiceIn.Size = New System.Drawing.Size(216, 23)
    Me.txtVoiceIn.TabIndex = 63
    Me.txtVoiceIn.TabStop = False
    Me.txtVoiceIn.TextDefault = ""
    '
    'Label24
    '
    Me.Label24.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label24.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.Label24.ForeColor = System.Drawing.Color.DimGray
    Me.Label24.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label24.Location = New System.Drawing.Point(8, 128)
    Me.Label24.Name = "Label24"
    Me.Label24.Size = New System.Drawing.Size(104, 24)
    Me.Label24.TabIndex = 62
    Me.Label24.Text = "만기"
    Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboVoiceOver
    '
    Me.cboVoiceOver.BackColor = System.Drawing.SystemColors.Window
    Me.cboVoiceOver.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
    Me.cboVoiceOver.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboVoiceOver.fnSetDefaultTextColor = True
    Me.cboVoiceOver.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.cboVoiceOver.ItemHeight = 17
    Me.cboVoiceOver.Location = New System.Drawing.Point(120, 129)
    Me.cboVoiceOver.Name = "cboVoiceOver"
    Me.cboVoiceOver.Size = New System.Drawing.Size(152, 23)
    Me.cboVoiceOver.TabIndex = 61
    '
    'Label23
    '
    Me.Label23.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label23.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.Label23.ForeColor = System.Drawing.Color.DimGray
    Me.Label23.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label23.Location = New System.Drawing.Point(8, 240)
    Me.Label23.Name = "Label23"
    Me.Label23.Size = New System.Drawing.Size(104, 24)
    Me.Label23.TabIndex = 60
    Me.Label23.Text = "불일치"
    Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboVoiceNoResult
    '
    Me.cboVoiceNoResult.BackColor = System.Drawing.SystemColors.Window
    Me.cboVoiceNoResult.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
    Me.cboVoiceNoResult.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboVoiceNoResult.fnSetDefaultTextColor = True
    Me.cboVoiceNoResult.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.cboVoiceNoResult.ItemHeight = 17
    Me.cboVoiceNoResult.Location = New System.Drawing.Point(120, 241)
    Me.cboVoiceNoResult.Name = "cboVoiceNoResult"
    Me.cboVoiceNoResult.Size = New System.Drawing.Size(152, 23)
    Me.cboVoiceNoResult.TabIndex = 59
    '
    'Label22
    '
    Me.Label22.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label22.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.Label22.ForeColor = System.Drawing.Color.DimGray
    Me.Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label22.Location = New System.Drawing.Point(8, 96)
    Me.Label22.Name = "Label22"
    Me.Label22.Size = New System.Drawing.Size(104, 24)
    Me.Label22.TabIndex = 58
    Me.Label22.Text = "퇴장"
    Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboVoiceOut
    '
    Me.cboVoiceOut.BackColor = System.Drawing.SystemColors.Window
    Me.cboVoiceOut.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
    Me.cboVoiceOut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboVoiceOut.fnSetDefaultTextColor = True
    Me.cboVoiceOut.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.cboVoiceOut.ItemHeight = 17
    Me.cboVoiceOut.Location = New System.Drawing.Point(120, 97)
    Me.cboVoiceOut.Name = "cboVoiceOut"
    Me.cboVoiceOut.Size = New System.Drawing.Size(152, 23)
    Me.cboVoiceOut.TabIndex = 57
    '
    'Label17
    '
    Me.Label17.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label17.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.Label17.ForeColor = System.Drawing.Color.DimGray
    Me.Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label17.Location = New System.Drawing.Point(8, 64)
    Me.Label17.Name = "Label17"
    Me.Label17.Size = New System.Drawing.Size(104, 24)
    Me.Label17.TabIndex = 56
    Me.Label17.Text = "입장"
    Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboVoiceIn
    '
    Me.cboVoiceIn.BackColor = System.Drawing.SystemColors.Window
    Me.cboVoiceIn.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
    Me.cboVoiceIn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboVoiceIn.fnSetDefaultTextColor = True
    Me.cboVoiceIn.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.cboVoiceIn.ItemHeight = 17
    Me.cboVoiceIn.Location = New System.Drawing.Point(120, 65)
    Me.cboVoiceIn.Name = "cboVoiceIn"
    Me.cboVoiceIn.Size = New System.Drawing.Size(152, 23)
    Me.cboVoiceIn.TabIndex = 55
    '
    'Label12
    '
    Me.Label12.BackColor = System.Drawing.Color.Transparent
    Me.Label12.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.Label12.ForeColor = System.Drawing.Color.DimGray
    Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label12.Location = New System.Drawing.Point(8, 32)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(680, 23)
    Me.Label12.TabIndex = 48
    Me.Label12.Text = "PC에서 자동 출석시 출력될 음성 멘트를 설정합니다."
    Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label13
    '
    Me.Label13.BackColor = System.Drawing.Color.Transparent
    Me.Label13.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
    Me.Label13.ForeColor = System.Drawing.Color.SteelBlue
    Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label13.Location = New System.Drawing.Point(8, 8)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(680, 23)
    Me.Label13.TabIndex = 7
    Me.Label13.Text = "음성출력 설정"
    Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'pnlCard
    '
    Me.pnlCard.Controls.Add(Me.Label8)
    Me.pnlCard.Controls.Add(Me.RcCommentLabel15)
    Me.pnlCard.Controls.Add(Me.RcCommentLabel14)
    Me.pnlCard.Controls.Add(Me.RcCommentLabel13)
    Me.pnlCard.Controls.Add(Me.Label3)
    Me.pnlCard.Controls.Add(Me.chkAttendTopMost)
    Me.pnlCard.Controls.Add(Me.cboSerialPort2)
    Me.pnlCard.Controls.Add(Me.cboSerialPort1)
    Me.pnlCard.Controls.Add(Me.chkAttendTaskBar)
    Me.pnlCard.Controls.Add(Me.chkAttendAutoStart)
    Me.pnlCard.Controls.Add(Me.Label7)
    Me.pnlCard.Controls.Add(Me.btnPortConfirm)
    Me.pnlCard.Controls.Add(Me.Label14)
    Me.pnlCard.Controls.Add(Me.Label15)
    Me.pnlCard.fnSetDiameter = 0
    Me.pnlCard.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
    Me.pnlCard.fnSetGradientColorEnd = System.Drawing.Color.White
    Me.pnlCard.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
    Me.pnlCard.Location = New System.Drawing.Point(208, 8)
    Me.pnlCard.Name = "pnlCard"
    Me.pnlCard.Size = New System.Drawing.Size(696, 496)
    Me.pnlCard.TabIndex = 55
    Me.pnlCard.Visible = False
    '
    'Label8
    '
    Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label8.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.Label8.ForeColor = System.Drawing.Color.DimGray
    Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label8.Location = New System.Drawing.Point(8, 224)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(104, 24)
    Me.Label8.TabIndex = 62
    Me.Label8.Text = "옵션"
    Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'RcCommentLabel15
    '
    Me.RcCommentLabel15.BackColor = System.Drawing.Color.Transparent
    Me.RcCommentLabel15.fnSetText = "장치를 구매하시기 전에 호환 여부를 확인하시기 바랍니다."
    Me.RcCommentLabel15.Location = New System.Drawing.Point(120, 192)
    Me.RcCommentLabel15.Name = "RcCommentLabel15"
    Me.RcCommentLabel15.Size = New System.Drawing.Size(568, 24)
    Me.RcCommentLabel15.TabIndex = 61
    '
    'RcCommentLabel14
    '
    Me.RcCommentLabel14.BackColor = System.Drawing.Color.Transparent
    Me.RcCommentLabel14.fnSetText = "키보드 형태로 작동하는 장치는 포트 설정이 불필요합니다."
    Me.RcCommentLabel14.Location = New System.Drawing.Point(120, 160)
    Me.RcCommentLabel14.Name = "RcCommentLabel14"
    Me.RcCommentLabel14.Size = New System.Drawing.Size(568, 24)
    Me.RcCommentLabel14.TabIndex = 60
    '
    'RcCommentLabel13
    '
    Me.RcCommentLabel13.BackColor = System.Drawing.Color.Transparent
    Me.RcCommentLabel13.fnSetText = "PC 버전에서는 RF 카드 또는 마그네틱등을 이용하여 출석 체크를 할 수 있습니다."
    Me.RcCommentLabel13.Location = New System.Drawing.Point(120, 128)
    Me.RcCommentLabel13.Name = "RcCommentLabel13"
    Me.RcCommentLabel13.Size = New System.Drawing.Size(568, 24)
    Me.RcCommentLabel13.TabIndex = 59
    '
    'Label3
    '
    Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label3.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.Label3.ForeColor = System.Drawing.Color.DimGray
    Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label3.Location = New System.Drawing.Point(8, 96)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(104, 24)
    Me.Label3.TabIndex = 58
    Me.Label3.Text = "시리얼 포트2 "
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'chkAttendTopMost
    '
    Me.chkAttendTopMost.AutoSize = True
    Me.chkAttendTopMost.BackColor = System.Drawing.Color.Transparent
    Me.chkAttendTopMost.Checked = False
    Me.chkAttendTopMost.EventEnabled = True
    Me.chkAttendTopMost.fnGetText = "항상 위"
    Me.chkAttendTopMost.Location = New System.Drawing.Point(120, 288)
    Me.chkAttendTopMost.Name = "chkAttendTopMost"
    Me.chkAttendTopMost.Size = New System.Drawing.Size(184, 24)
    Me.chkAttendTopMost.TabIndex = 57
    '
    'cboSerialPort2
    '
    Me.cboSerialPort2.BackColor = System.Drawing.SystemColors.Window
    Me.cboSerialPort2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
    Me.cboSerialPort2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboSerialPort2.fnSetDefaultTextColor = True
    Me.cboSerialPort2.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.cboSerialPort2.ItemHeight = 17
    Me.cboSerialPort2.Items.AddRange(New Object() {"COM 1", "COM 2", "COM 3", "COM 4", "COM 5", "COM 6", "COM 7", "COM 8", "COM 9", "COM 10", "COM 11", "COM 12", "COM 13", "COM 14", "COM 15"})
    Me.cboSerialPort2.Location = New System.Drawing.Point(120, 97)
    Me.cboSerialPort2.Name = "cboSerialPort2"
    Me.cboSerialPort2.Size = New System.Drawing.Size(136, 23)
    Me.cboSerialPort2.TabIndex = 51
    '
    'cboSerialPort1
    '
    Me.cboSerialPort1.BackColor = System.Drawing.SystemColors.Window
    Me.cboSerialPort1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
    Me.cboSerialPort1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboSerialPort1.fnSetDefaultTextColor = True
    Me.cboSerialPort1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.cboSerialPort1.ItemHeight = 17
    Me.cboSerialPort1.Items.AddRange(New Object() {"COM 1", "COM 2", "COM 3", "COM 4", "COM 5", "COM 6", "COM 7", "COM 8", "COM 9", "COM 10", "COM 11", "COM 12", "COM 13", "COM 14", "COM 15"})
    Me.cboSerialPort1.Location = New System.Drawing.Point(120, 65)
    Me.cboSerialPort1.Name = "cboSerialPort1"
    Me.cboSerialPort1.Size = New System.Drawing.Size(136, 23)
    Me.cboSerialPort1.TabIndex = 50
    '
    'chkAttendTaskBar
    '
    Me.chkAttendTaskBar.AutoSize = True
    Me.chkAttendTaskBar.BackColor = System.Drawing.Color.Transparent
    Me.chkAttendTaskBar.Checked = False
    Me.chkAttendTaskBar.EventEnabled = True
    Me.chkAttendTaskBar.fnGetText = "작업표시줄 표시"
    Me.chkAttendTaskBar.Location = New System.Drawing.Point(120, 256)
    Me.chkAttendTaskBar.Name = "chkAttendTaskBar"
    Me.chkAttendTaskBar.Size = New System.Drawing.Size(184, 24)
    Me.chkAttendTaskBar.TabIndex = 56
    '
    'chkAttendAutoStart
    '
    Me.chkAttendAutoStart.AutoSize = True
    Me.chkAttendAutoStart.BackColor = System.Drawing.Color.Transparent
    Me.chkAttendAutoStart.Checked = False
    Me.chkAttendAutoStart.EventEnabled = True
    Me.chkAttendAutoStart.fnGetText = "카드 출석 자동 실행"
    Me.chkAttendAutoStart.Location = New System.Drawing.Point(120, 224)
    Me.chkAttendAutoStart.Name = "chkAttendAutoStart"
    Me.chkAttendAutoStart.Size = New System.Drawing.Size(184, 24)
    Me.chkAttendAutoStart.TabIndex = 55
    '
    'Label7
    '
    Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label7.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.Label7.ForeColor = System.Drawing.Color.DimGray
    Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label7.Location = New System.Drawing.Point(8, 64)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(104, 24)
    Me.Label7.TabIndex = 52
    Me.Label7.Text = "시리얼 포트1"
    Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'btnPortConfirm
    '
    Me.btnPortConfirm.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.btnPortConfirm.ForeColor = System.Drawing.Color.Black
    Me.btnPortConfirm.Location = New System.Drawing.Point(264, 64)
    Me.btnPortConfirm.Name = "btnPortConfirm"
    Me.btnPortConfirm.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.rbcFlat
    Me.btnPortConfirm.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
    Me.btnPortConfirm.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
    Me.btnPortConfirm.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
    Me.btnPortConfirm.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
    Me.btnPortConfirm.SetFocusMark = True
    Me.btnPortConfirm.SetImageXGap = 0
    Me.btnPortConfirm.SetImageYGap = 0
    Me.btnPortConfirm.SetLeftRounding = True
    Me.btnPortConfirm.SetOnOff = True
    Me.btnPortConfirm.SetRightRounding = True
    Me.btnPortConfirm.SetSubTextMode = False
    Me.btnPortConfirm.SetXGap = 0
    Me.btnPortConfirm.SetYGap = 0
    Me.btnPortConfirm.Size = New System.Drawing.Size(88, 24)
    Me.btnPortConfirm.TabIndex = 53
    Me.btnPortConfirm.Text = "장치관리자"
    Me.btnPortConfirm.UseVisualStyleBackColor = True
    '
    'Label14
    '
    Me.Label14.BackColor = System.Drawing.Color.Transparent
    Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.Label14.ForeColor = System.Drawing.Color.DimGray
    Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label14.Location = New System.Drawing.Point(8, 32)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(680, 23)
    Me.Label14.TabIndex = 48
    Me.Label14.Text = "마그네틱 리더, RF 리더 등의 RS232 시리얼 통신 장치로 출석 체크를 할 수 있습니다" & _
    "."
    Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label15
    '
    Me.Label15.BackColor = System.Drawing.Color.Transparent
    Me.Label15.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
    Me.Label15.ForeColor = System.Drawing.Color.SteelBlue
    Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label15.Location = New System.Drawing.Point(8, 8)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New System.Drawing.Size(680, 23)
    Me.Label15.TabIndex = 7
    Me.Label15.Text = "카드출석 설정"
    Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'pnlKiosk
    '
    Me.pnlKiosk.Controls.Add(Me.chkShowReserveTF)
    Me.pnlKiosk.Controls.Add(Me.chkShowAttendTF)
    Me.pnlKiosk.Controls.Add(Me.Label35)
    Me.pnlKiosk.Controls.Add(Me.btnActiveBoxColor)
    Me.pnlKiosk.Controls.Add(Me.Label30)
    Me.pnlKiosk.Controls.Add(Me.chkKioskTopMost)
    Me.pnlKiosk.Controls.Add(Me.chkKioskTaskBar)
    Me.pnlKiosk.Controls.Add(Me.chkCheckCovid19)
    Me.pnlKiosk.Controls.Add(Me.txtOneLineNotice)
    Me.pnlKiosk.Controls.Add(Me.Label16)
    Me.pnlKiosk.Controls.Add(Me.chkCheckBodyTemp)
    Me.pnlKiosk.Controls.Add(Me.Label11)
    Me.pnlKiosk.Controls.Add(Me.Label10)
    Me.pnlKiosk.Controls.Add(Me.Label9)
    Me.pnlKiosk.Controls.Add(Me.cboTodaySmsSender)
    Me.pnlKiosk.Controls.Add(Me.chkUseTodaySmsTF)
    Me.pnlKiosk.Controls.Add(Me.chkShowTodayHealthTF)
    Me.pnlKiosk.Controls.Add(Me.cboKeypadAuthType)
    Me.pnlKiosk.Controls.Add(Me.Label40)
    Me.pnlKiosk.Controls.Add(Me.Label99)
    Me.pnlKiosk.Controls.Add(Me.txtKioskTitle)
    Me.pnlKiosk.Controls.Add(Me.rsColorMainText)
    Me.pnlKiosk.Controls.Add(Me.Label101)
    Me.pnlKiosk.Controls.Add(Me.Label102)
    Me.pnlKiosk.Controls.Add(Me.chkKioskAutoStart)
    Me.pnlKiosk.Controls.Add(Me.cboKeypadColor)
    Me.pnlKiosk.Controls.Add(Me.Label105)
    Me.pnlKiosk.Controls.Add(Me.btnOpenBackFile)
    Me.pnlKiosk.Controls.Add(Me.chkKeypadHiddenTF)
    Me.pnlKiosk.Controls.Add(Me.cboKioskBackType)
    Me.pnlKiosk.Controls.Add(Me.Label106)
    Me.pnlKiosk.Controls.Add(Me.Label107)
    Me.pnlKiosk.Controls.Add(Me.cboKeypadAlign)
    Me.pnlKiosk.Controls.Add(Me.txtKioskBackUserFile)
    Me.pnlKiosk.Controls.Add(Me.chkKeypadPwdTF)
    Me.pnlKiosk.Controls.Add(Me.Label5)
    Me.pnlKiosk.Controls.Add(Me.Label6)
    Me.pnlKiosk.fnSetDiameter = 0
    Me.pnlKiosk.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
    Me.pnlKiosk.fnSetGradientColorEnd = System.Drawing.Color.White
    Me.pnlKiosk.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
    Me.pnlKiosk.Location = New System.Drawing.Point(208, 8)
    Me.pnlKiosk.Name = "pnlKiosk"
    Me.pnlKiosk.Size = New System.Drawing.Size(696, 496)
    Me.pnlKiosk.TabIndex = 54
    Me.pnlKiosk.Visible = False
    '
    'chkShowAttendTF
    '
    Me.chkShowAttendTF.BackColor = System.Drawing.Color.Transparent
    Me.chkShowAttendTF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.chkShowAttendTF.Checked = True
    Me.chkShowAttendTF.fn3rdStatus = False
    Me.chkShowAttendTF.fnChecked = True
    Me.chkShowAttendTF.fnSelected = 0
    Me.chkShowAttendTF.fnSet3rdText = "Center"
    Me.chkShowAttendTF.fnSet3rdValue = "1"
    Me.chkShowAttendTF.fnSetOffText = "숨김"
    Me.chkShowAttendTF.fnSetOffValue = "2"
    Me.chkShowAttendTF.fnSetOnText = "표시"
    Me.chkShowAttendTF.fnSetOnValue = "0"
    Me.chkShowAttendTF.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.chkShowAttendTF.Location = New System.Drawing.Point(120, 320)
    Me.chkShowAttendTF.Name = "chkShowAttendTF"
    Me.chkShowAttendTF.Selected = 0
    Me.chkShowAttendTF.Size = New System.Drawing.Size(136, 24)
    Me.chkShowAttendTF.TabIndex = 93
    '
    'Label35
    '
    Me.Label35.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label35.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.Label35.ForeColor = System.Drawing.Color.DimGray
    Me.Label35.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label35.Location = New System.Drawing.Point(8, 352)
    Me.Label35.Name = "Label35"
    Me.Label35.Size = New System.Drawing.Size(104, 24)
    Me.Label35.TabIndex = 91
    Me.Label35.Text = "예약 등록"
    Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'btnActiveBoxColor
    '
    Me.btnActiveBoxColor.BackColor = System.Drawing.SystemColors.Control
    Me.btnActiveBoxColor.fnSetText = "변경"
    Me.btnActiveBoxColor.Location = New System.Drawing.Point(120, 224)
    Me.btnActiveBoxColor.Name = "btnActiveBoxColor"
    Me.btnActiveBoxColor.Size = New System.Drawing.Size(88, 24)
    Me.btnActiveBoxColor.TabIndex = 90
    '
    'Label30
    '
    Me.Label30.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label30.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.Label30.ForeColor = System.Drawing.Color.DimGray
    Me.Label30.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label30.Location = New System.Drawing.Point(8, 224)
    Me.Label30.Name = "Label30"
    Me.Label30.Size = New System.Drawing.Size(104, 24)
    Me.Label30.TabIndex = 89
    Me.Label30.Text = "활성 입력창"
    Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'chkKioskTopMost
    '
    Me.chkKioskTopMost.AutoSize = True
    Me.chkKioskTopMost.BackColor = System.Drawing.Color.Transparent
    Me.chkKioskTopMost.Checked = False
    Me.chkKioskTopMost.EventEnabled = True
    Me.chkKioskTopMost.fnGetText = "항상 위"
    Me.chkKioskTopMost.Location = New System.Drawing.Point(408, 448)
    Me.chkKioskTopMost.Name = "chkKioskTopMost"
    Me.chkKioskTopMost.Size = New System.Drawing.Size(184, 24)
    Me.chkKioskTopMost.TabIndex = 70
    '
    'chkKioskTaskBar
    '
    Me.chkKioskTaskBar.AutoSize = True
    Me.chkKioskTaskBar.BackColor = System.Drawing.Color.Transparent
    Me.chkKioskTaskBar.Checked = False
    Me.chkKioskTaskBar.EventEnabled = True
    Me.chkKioskTaskBar.fnGetText = "작업표시줄 표시"
    Me.chkKioskTaskBar.Location = New System.Drawing.Point(264, 448)
    Me.chkKioskTaskBar.Name = "chkKioskTaskBar"
    Me.chkKioskTaskBar.Size = New System.Drawing.Size(184, 24)
    Me.chkKioskTaskBar.TabIndex = 69
    '
    'chkCheckCovid19
    '
    Me.chkCheckCovid19.AutoSize = True
    Me.chkCheckCovid19.BackColor = System.Drawing.Color.Transparent
    Me.chkCheckCovid19.Checked = False
    Me.chkCheckCovid19.EventEnabled = True
    Me.chkCheckCovid19.fnGetText = "코로나19 문진"
    Me.chkCheckCovid19.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.chkCheckCovid19.Location = New System.Drawing.Point(264, 416)
    Me.chkCheckCovid19.Name = "chkCheckCovid19"
    Me.chkCheckCovid19.Size = New System.Drawing.Size(152, 24)
    Me.chkCheckCovid19.TabIndex = 87
    '
    'txtOneLineNotice
    '
    Me.txtOneLineNotice.BackColor = System.Drawing.Color.White
    Me.txtOneLineNotice.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.txtOneLineNotice.ForeColor = System.Drawing.Color.Black
    Me.txtOneLineNotice.Location = New System.Drawing.Point(120, 96)
    Me.txtOneLineNotice.MaxLength = 100
    Me.txtOneLineNotice.Name = "txtOneLineNotice"
    Me.txtOneLineNotice.SetBackColor = System.Drawing.Color.White
    Me.txtOneLineNotice.SetBackColorChange = True
    Me.txtOneLineNotice.SetEnterToTabTF = False
    Me.txtOneLineNotice.SetForeColor = System.Drawing.Color.Black
    Me.txtOneLineNotice.SetInputAutoComma = False
    Me.txtOneLineNotice.SetInputDecimalPoint = False
    Me.txtOneLineNotice.SetInputMinus = False
    Me.txtOneLineNotice.SetInputNumber = False
    Me.txtOneLineNotice.SetInputPlus = False
    Me.txtOneLineNotice.Size = New System.Drawing.Size(568, 25)
    Me.txtOneLineNotice.TabIndex = 86
    Me.txtOneLineNotice.TextDefault = ""
    '
    'Label16
    '
    Me.Label16.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label16.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.Label16.ForeColor = System.Drawing.Color.DimGray
    Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label16.Location = New System.Drawing.Point(8, 96)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New System.Drawing.Size(104, 24)
    Me.Label16.TabIndex = 85
    Me.Label16.Text = "한줄 공지"
    Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'chkCheckBodyTemp
    '
    Me.chkCheckBodyTemp.AutoSize = True
    Me.chkCheckBodyTemp.BackColor = System.Drawing.Color.Transparent
    Me.chkCheckBodyTemp.Checked = False
    Me.chkCheckBodyTemp.EventEnabled = True
    Me.chkCheckBodyTemp.fnGetText = "체온 기록"
    Me.chkCheckBodyTemp.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.chkCheckBodyTemp.Location = New System.Drawing.Point(120, 416)
    Me.chkCheckBodyTemp.Name = "chkCheckBodyTemp"
    Me.chkCheckBodyTemp.Size = New System.Drawing.Size(152, 24)
    Me.chkCheckBodyTemp.TabIndex = 80
    '
    'Label11
    '
    Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label11.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.Label11.ForeColor = System.Drawing.Color.DimGray
    Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label11.Location = New System.Drawing.Point(8, 416)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(104, 24)
    Me.Label11.TabIndex = 79
    Me.Label11.Text = "체온 측정"
    Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label10
    '
    Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label10.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.Label10.ForeColor = System.Drawing.Color.DimGray
    Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label10.Location = New System.Drawing.Point(8, 448)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(104, 24)
    Me.Label10.TabIndex = 78
    Me.Label10.Text = "옵션"
    Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label9
    '
    Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label9.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.Label9.ForeColor = System.Drawing.Color.DimGray
    Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label9.Location = New System.Drawing.Point(8, 384)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(104, 24)
    Me.Label9.TabIndex = 77
    Me.Label9.Text = "운동 정보"
    Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboTodaySmsSender
    '
    Me.cboTodaySmsSender.BackColor = System.Drawing.SystemColors.Window
    Me.cboTodaySmsSender.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
    Me.cboTodaySmsSender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboTodaySmsSender.fnSetDefaultTextColor = True
    Me.cboTodaySmsSender.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.cboTodaySmsSender.ItemHeight = 17
    Me.cboTodaySmsSender.Location = New System.Drawing.Point(408, 385)
    Me.cboTodaySmsSender.Name = "cboTodaySmsSender"
    Me.cboTodaySmsSender.Size = New System.Drawing.Size(136, 23)
    Me.cboTodaySmsSender.TabIndex = 76
    '
    'chkUseTodaySmsTF
    '
    Me.chkUseTodaySmsTF.AutoSize = True
    Me.chkUseTodaySmsTF.BackColor = System.Drawing.Color.Transparent
    Me.chkUseTodaySmsTF.Checked = True
    Me.chkUseTodaySmsTF.EventEnabled = True
    Me.chkUseTodaySmsTF.fnGetText = "오늘 운동 문자 전송"
    Me.chkUseTodaySmsTF.Location = New System.Drawing.Point(264, 385)
    Me.chkUseTodaySmsTF.Name = "chkUseTodaySmsTF"
    Me.chkUseTodaySmsTF.Size = New System.Drawing.Size(152, 23)
    Me.chkUseTodaySmsTF.TabIndex = 75
    '
    'chkShowTodayHealthTF
    '
    Me.chkShowTodayHealthTF.AutoSize = True
    Me.chkShowTodayHealthTF.BackColor = System.Drawing.Color.Transparent
    Me.chkShowTodayHealthTF.Checked = True
    Me.chkShowTodayHealthTF.EventEnabled = True
    Me.chkShowTodayHealthTF.fnGetText = "오늘의 운동"
    Me.chkShowTodayHealthTF.Location = New System.Drawing.Point(120, 385)
    Me.chkShowTodayHealthTF.Name = "chkShowTodayHealthTF"
    Me.chkShowTodayHealthTF.Size = New System.Drawing.Size(152, 23)
    Me.chkShowTodayHealthTF.TabIndex = 74
    '
    'cboKeypadAuthType
    '
    Me.cboKeypadAuthType.BackColor = System.Drawing.SystemColors.Window
    Me.cboKeypadAuthType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
    Me.cboKeypadAuthType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboKeypadAuthType.fnSetDefaultTextColor = True
    Me.cboKeypadAuthType.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.cboKeypadAuthType.ItemHeight = 17
    Me.cboKeypadAuthType.Location = New System.Drawing.Point(120, 128)
    Me.cboKeypadAuthType.Name = "cboKeypadAuthType"
    Me.cboKeypadAuthType.Size = New System.Drawing.Size(136, 23)
    Me.cboKeypadAuthType.TabIndex = 52
    '
    'Label40
    '
    Me.Label40.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label40.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.Label40.ForeColor = System.Drawing.Color.DimGray
    Me.Label40.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label40.Location = New System.Drawing.Point(8, 127)
    Me.Label40.Name = "Label40"
    Me.Label40.Size = New System.Drawing.Size(104, 24)
    Me.Label40.TabIndex = 73
    Me.Label40.Text = "인증 방법"
    Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label99
    '
    Me.Label99.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label99.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.Label99.ForeColor = System.Drawing.Color.DimGray
    Me.Label99.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label99.Location = New System.Drawing.Point(8, 320)
    Me.Label99.Name = "Label99"
    Me.Label99.Size = New System.Drawing.Size(104, 24)
    Me.Label99.TabIndex = 71
    Me.Label99.Text = "출석 현황"
    Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'txtKioskTitle
    '
    Me.txtKioskTitle.BackColor = System.Drawing.Color.White
    Me.txtKioskTitle.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.txtKioskTitle.ForeColor = System.Drawing.Color.Black
    Me.txtKioskTitle.Location = New System.Drawing.Point(120, 64)
    Me.txtKioskTitle.MaxLength = 20
    Me.txtKioskTitle.Name = "txtKioskTitle"
    Me.txtKioskTitle.SetBackColor = System.Drawing.Color.White
    Me.txtKioskTitle.SetBackColorChange = True
    Me.txtKioskTitle.SetEnterToTabTF = False
    Me.txtKioskTitle.SetForeColor = System.Drawing.Color.Black
    Me.txtKioskTitle.SetInputAutoComma = False
    Me.txtKioskTitle.SetInputDecimalPoint = False
    Me.txtKioskTitle.SetInputMinus = False
    Me.txtKioskTitle.SetInputNumber = False
    Me.txtKioskTitle.SetInputPlus = False
    Me.txtKioskTitle.Size = New System.Drawing.Size(568, 23)
    Me.txtKioskTitle.TabIndex = 50
    Me.txtKioskTitle.TextDefault = ""
    '
    'rsColorMainText
    '
    Me.rsColorMainText.BackColor = System.Drawing.Color.Transparent
    Me.rsColorMainText.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.rsColorMainText.Checked = True
    Me.rsColorMainText.fn3rdStatus = False
    Me.rsColorMainText.fnChecked = True
    Me.rsColorMainText.fnSelected = 0
    Me.rsColorMainText.fnSet3rdText = "Center"
    Me.rsColorMainText.fnSet3rdValue = "1"
    Me.rsColorMainText.fnSetOffText = "검정색"
    Me.rsColorMainText.fnSetOffValue = "2"
    Me.rsColorMainText.fnSetOnText = "흰색"
    Me.rsColorMainText.fnSetOnValue = "0"
    Me.rsColorMainText.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.rsColorMainText.Location = New System.Drawing.Point(120, 288)
    Me.rsColorMainText.Name = "rsColorMainText"
    Me.rsColorMainText.Selected = 0
    Me.rsColorMainText.Size = New System.Drawing.Size(136, 24)
    Me.rsColorMainText.TabIndex = 66
    '
    'Label101
    '
    Me.Label101.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label101.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.Label101.ForeColor = System.Drawing.Color.DimGray
    Me.Label101.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label101.Location = New System.Drawing.Point(8, 64)
    Me.Label101.Name = "Label101"
    Me.Label101.Size = New System.Drawing.Size(104, 24)
    Me.Label101.TabIndex = 49
    Me.Label101.Text = "타이틀 문구"
    Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label102
    '
    Me.Label102.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label102.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.Label102.ForeColor = System.Drawing.Color.DimGray
    Me.Label102.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label102.Location = New System.Drawing.Point(8, 288)
    Me.Label102.Name = "Label102"
    Me.Label102.Size = New System.Drawing.Size(104, 24)
    Me.Label102.TabIndex = 65
    Me.Label102.Text = "글씨 색상"
    Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'chkKioskAutoStart
    '
    Me.chkKioskAutoStart.AutoSize = True
    Me.chkKioskAutoStart.BackColor = System.Drawing.Color.Transparent
    Me.chkKioskAutoStart.Checked = False
    Me.chkKioskAutoStart.EventEnabled = True
    Me.chkKioskAutoStart.fnGetText = "키오스크 자동 실행"
    Me.chkKioskAutoStart.Location = New System.Drawing.Point(120, 448)
    Me.chkKioskAutoStart.Name = "chkKioskAutoStart"
    Me.chkKioskAutoStart.Size = New System.Drawing.Size(184, 24)
    Me.chkKioskAutoStart.TabIndex = 68
    '
    'cboKeypadColor
    '
    Me.cboKeypadColor.BackColor = System.Drawing.SystemColors.Window
    Me.cboKeypadColor.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
    Me.cboKeypadColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboKeypadColor.fnSetDefaultTextColor = True
    Me.cboKeypadColor.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.cboKeypadColor.ItemHeight = 17
    Me.cboKeypadColor.Location = New System.Drawing.Point(120, 192)
    Me.cboKeypadColor.Name = "cboKeypadColor"
    Me.cboKeypadColor.Size = New System.Drawing.Size(136, 23)
    Me.cboKeypadColor.TabIndex = 58
    '
    'Label105
    '
    Me.Label105.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label105.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.Label105.ForeColor = System.Drawing.Color.DimGray
    Me.Label105.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label105.Location = New System.Drawing.Point(8, 191)
    Me.Label105.Name = "Label105"
    Me.Label105.Size = New System.Drawing.Size(104, 24)
    Me.Label105.TabIndex = 56
    Me.Label105.Text = "키패드 색상"
    Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'btnOpenBackFile
    '
    Me.btnOpenBackFile.Enabled = False
    Me.btnOpenBackFile.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.btnOpenBackFile.ForeColor = System.Drawing.Color.Black
    Me.btnOpenBackFile.Location = New System.Drawing.Point(600, 255)
    Me.btnOpenBackFile.Name = "btnOpenBackFile"
    Me.btnOpenBackFile.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.rbcFlat
    Me.btnOpenBackFile.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
    Me.btnOpenBackFile.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
    Me.btnOpenBackFile.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
    Me.btnOpenBackFile.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
    Me.btnOpenBackFile.SetFocusMark = True
    Me.btnOpenBackFile.SetImageXGap = 0
    Me.btnOpenBackFile.SetImageYGap = 0
    Me.btnOpenBackFile.SetLeftRounding = True
    Me.btnOpenBackFile.SetOnOff = True
    Me.btnOpenBackFile.SetRightRounding = True
    Me.btnOpenBackFile.SetSubTextMode = False
    Me.btnOpenBackFile.SetXGap = 0
    Me.btnOpenBackFile.SetYGap = 0
    Me.btnOpenBackFile.Size = New System.Drawing.Size(88, 24)
    Me.btnOpenBackFile.TabIndex = 62
    Me.btnOpenBackFile.Text = "파일 찾기"
    Me.btnOpenBackFile.UseVisualStyleBackColor = True
    '
    'chkKeypadHiddenTF
    '
    Me.chkKeypadHiddenTF.AutoSize = True
    Me.chkKeypadHiddenTF.BackColor = System.Drawing.Color.Transparent
    Me.chkKeypadHiddenTF.Checked = False
    Me.chkKeypadHiddenTF.EventEnabled = True
    Me.chkKeypadHiddenTF.fnGetText = "자동 숨김 사용"
    Me.chkKeypadHiddenTF.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.chkKeypadHiddenTF.Location = New System.Drawing.Point(264, 159)
    Me.chkKeypadHiddenTF.Name = "chkKeypadHiddenTF"
    Me.chkKeypadHiddenTF.Size = New System.Drawing.Size(128, 24)
    Me.chkKeypadHiddenTF.TabIndex = 57
    '
    'cboKioskBackType
    '
    Me.cboKioskBackType.BackColor = System.Drawing.SystemColors.Window
    Me.cboKioskBackType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
    Me.cboKioskBackType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboKioskBackType.fnSetDefaultTextColor = True
    Me.cboKioskBackType.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.cboKioskBackType.ItemHeight = 17
    Me.cboKioskBackType.Location = New System.Drawing.Point(120, 256)
    Me.cboKioskBackType.Name = "cboKioskBackType"
    Me.cboKioskBackType.Size = New System.Drawing.Size(136, 23)
    Me.cboKioskBackType.TabIndex = 60
    '
    'Label106
    '
    Me.Label106.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label106.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.Label106.ForeColor = System.Drawing.Color.DimGray
    Me.Label106.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label106.Location = New System.Drawing.Point(8, 159)
    Me.Label106.Name = "Label106"
    Me.Label106.Size = New System.Drawing.Size(104, 24)
    Me.Label106.TabIndex = 53
    Me.Label106.Text = "키패드 정렬"
    Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label107
    '
    Me.Label107.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label107.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.Label107.ForeColor = System.Drawing.Color.DimGray
    Me.Label107.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label107.Location = New System.Drawing.Point(8, 255)
    Me.Label107.Name = "Label107"
    Me.Label107.Size = New System.Drawing.Size(104, 24)
    Me.Label107.TabIndex = 59
    Me.Label107.Text = "배경 화면"
    Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboKeypadAlign
    '
    Me.cboKeypadAlign.BackColor = System.Drawing.SystemColors.Window
    Me.cboKeypadAlign.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
    Me.cboKeypadAlign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboKeypadAlign.fnSetDefaultTextColor = True
    Me.cboKeypadAlign.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.cboKeypadAlign.ItemHeight = 17
    Me.cboKeypadAlign.Location = New System.Drawing.Point(120, 160)
    Me.cboKeypadAlign.Name = "cboKeypadAlign"
    Me.cboKeypadAlign.Size = New System.Drawing.Size(136, 23)
    Me.cboKeypadAlign.TabIndex = 55
    '
    'txtKioskBackUserFile
    '
    Me.txtKioskBackUserFile.BackColor = System.Drawing.Color.White
    Me.txtKioskBackUserFile.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.txtKioskBackUserFile.ForeColor = System.Drawing.Color.Black
    Me.txtKioskBackUserFile.Location = New System.Drawing.Point(264, 255)
    Me.txtKioskBackUserFile.MaxLength = 10
    Me.txtKioskBackUserFile.Name = "txtKioskBackUserFile"
    Me.txtKioskBackUserFile.ReadOnly = True
    Me.txtKioskBackUserFile.SetBackColor = System.Drawing.Color.White
    Me.txtKioskBackUserFile.SetBackColorChange = True
    Me.txtKioskBackUserFile.SetEnterToTabTF = False
    Me.txtKioskBackUserFile.SetForeColor = System.Drawing.Color.Black
    Me.txtKioskBackUserFile.SetInputAutoComma = False
    Me.txtKioskBackUserFile.SetInputDecimalPoint = False
    Me.txtKioskBackUserFile.SetInputMinus = False
    Me.txtKioskBackUserFile.SetInputNumber = False
    Me.txtKioskBackUserFile.SetInputPlus = False
    Me.txtKioskBackUserFile.Size = New System.Drawing.Size(328, 25)
    Me.txtKioskBackUserFile.TabIndex = 61
    Me.txtKioskBackUserFile.TabStop = False
    Me.txtKioskBackUserFile.TextDefault = ""
    '
    'chkKeypadPwdTF
    '
    Me.chkKeypadPwdTF.AutoSize = True
    Me.chkKeypadPwdTF.BackColor = System.Drawing.Color.Transparent
    Me.chkKeypadPwdTF.Checked = False
    Me.chkKeypadPwdTF.EventEnabled = True
    Me.chkKeypadPwdTF.fnGetText = "비밀번호 사용"
    Me.chkKeypadPwdTF.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.chkKeypadPwdTF.Location = New System.Drawing.Point(264, 127)
    Me.chkKeypadPwdTF.Name = "chkKeypadPwdTF"
    Me.chkKeypadPwdTF.Size = New System.Drawing.Size(128, 24)
    Me.chkKeypadPwdTF.TabIndex = 54
    '
    'Label5
    '
    Me.Label5.BackColor = System.Drawing.Color.Transparent
    Me.Label5.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.Label5.ForeColor = System.Drawing.Color.DimGray
    Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label5.Location = New System.Drawing.Point(8, 32)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(680, 23)
    Me.Label5.TabIndex = 48
    Me.Label5.Text = "PC의 터치모니터로 출석처리를 할 수 있습니다."
    Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label6
    '
    Me.Label6.BackColor = System.Drawing.Color.Transparent
    Me.Label6.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
    Me.Label6.ForeColor = System.Drawing.Color.SteelBlue
    Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label6.Location = New System.Drawing.Point(8, 8)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(680, 23)
    Me.Label6.TabIndex = 7
    Me.Label6.Text = "키오스크 설정"
    Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'pnlApp
    '
    Me.pnlApp.Controls.Add(Me.RcCommentLabel6)
    Me.pnlApp.Controls.Add(Me.RcCommentLabel2)
    Me.pnlApp.Controls.Add(Me.Label19)
    Me.pnlApp.Controls.Add(Me.RcCommentLabel7)
    Me.pnlApp.Controls.Add(Me.btnAppLogo)
    Me.pnlApp.Controls.Add(Me.txtAppLogo)
    Me.pnlApp.Controls.Add(Me.Label39)
    Me.pnlApp.Controls.Add(Me.btnVitaminAppAttendView)
    Me.pnlApp.Controls.Add(Me.txtAppNoticeText)
    Me.pnlApp.Controls.Add(Me.Label20)
    Me.pnlApp.Controls.Add(Me.Label2)
    Me.pnlApp.Controls.Add(Me.Label55)
    Me.pnlApp.fnSetDiameter = 0
    Me.pnlApp.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
    Me.pnlApp.fnSetGradientColorEnd = System.Drawing.Color.White
    Me.pnlApp.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
    Me.pnlApp.Location = New System.Drawing.Point(208, 8)
    Me.pnlApp.Name = "pnlApp"
    Me.pnlApp.Size = New System.Drawing.Size(696, 496)
    Me.pnlApp.TabIndex = 53
    Me.pnlApp.Visible = False
    '
    'RcCommentLabel6
    '
    Me.RcCommentLabel6.BackColor = System.Drawing.Color.Transparent
    Me.RcCommentLabel6.fnSetText = "번호 입력 화면에 로고 등의 이미지를 표시할 수 있습니다."
    Me.RcCommentLabel6.Location = New System.Drawing.Point(128, 224)
    Me.RcCommentLabel6.Name = "RcCommentLabel6"
    Me.RcCommentLabel6.Size = New System.Drawing.Size(560, 24)
    Me.RcCommentLabel6.TabIndex = 65
    '
    'RcCommentLabel2
    '
    Me.RcCommentLabel2.BackColor = System.Drawing.Color.Transparent
    Me.RcCommentLabel2.fnSetText = "세로 UI에서는 로고 표시를 지원하지 않습니다."
    Me.RcCommentLabel2.Location = New System.Drawing.Point(128, 288)
    Me.RcCommentLabel2.Name = "RcCommentLabel2"
    Me.RcCommentLabel2.Size = New System.Drawing.Size(560, 24)
    Me.RcCommentLabel2.TabIndex = 64
    '
    'Label19
    '
    Me.Label19.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label19.ForeColor = System.Drawing.Color.DimGray
    Me.Label19.Image = CType(resources.GetObject("Label19.Image"), System.Drawing.Image)
    Me.Label19.Location = New System.Drawing.Point(128, 320)
    Me.Label19.Margin = New System.Windows.Forms.Padding(0)
    Me.Label19.Name = "Label19"
    Me.Label19.Size = New System.Drawing.Size(264, 171)
    Me.Label19.TabIndex = 63
    Me.Label19.Text = " "
    Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'RcCommentLabel7
    '
    Me.RcCommentLabel7.BackColor = System.Drawing.Color.Transparent
    Me.RcCommentLabel7.fnSetText = "투명도가 있는 PNG 이미지를 등록할 수 있습니다."
    Me.RcCommentLabel7.Location = New System.Drawing.Point(128, 256)
    Me.RcCommentLabel7.Name = "RcCommentLabel7"
    Me.RcCommentLabel7.Size = New System.Drawing.Size(560, 24)
    Me.RcCommentLabel7.TabIndex = 62
    '
    'btnAppLogo
    '
    Me.btnAppLogo.ForeColor = System.Drawing.Color.Black
    Me.btnAppLogo.Location = New System.Drawing.Point(600, 192)
    Me.btnAppLogo.Name = "btnAppLogo"
    Me.btnAppLogo.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.rbcFlat
    Me.btnAppLogo.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
    Me.btnAppLogo.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
    Me.btnAppLogo.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
    Me.btnAppLogo.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
    Me.btnAppLogo.SetFocusMark = True
    Me.btnAppLogo.SetImageXGap = 0
    Me.btnAppLogo.SetImageYGap = 0
    Me.btnAppLogo.SetLeftRounding = True
    Me.btnAppLogo.SetOnOff = True
    Me.btnAppLogo.SetRightRounding = True
    Me.btnAppLogo.SetSubTextMode = False
    Me.btnAppLogo.SetXGap = 0
    Me.btnAppLogo.SetYGap = 0
    Me.btnAppLogo.Size = New System.Drawing.Size(88, 24)
    Me.btnAppLogo.TabIndex = 61
    Me.btnAppLogo.Text = "불러오기"
    Me.btnAppLogo.UseVisualStyleBackColor = True
    '
    'txtAppLogo
    '
    Me.txtAppLogo.BackColor = System.Drawing.Color.White
    Me.txtAppLogo.ForeColor = System.Drawing.Color.Black
    Me.txtAppLogo.Location = New System.Drawing.Point(128, 192)
    Me.txtAppLogo.MaxLength = 20
    Me.txtAppLogo.Name = "txtAppLogo"
    Me.txtAppLogo.ReadOnly = True
    Me.txtAppLogo.SetBackColor = System.Drawing.Color.White
    Me.txtAppLogo.SetBackColorChange = True
    Me.txtAppLogo.SetEnterToTabTF = False
    Me.txtAppLogo.SetForeColor = System.Drawing.Color.Black
    Me.txtAppLogo.SetInputAutoComma = False
    Me.txtAppLogo.SetInputDecimalPoint = False
    Me.txtAppLogo.SetInputMinus = False
    Me.txtAppLogo.SetInputNumber = False
    Me.txtAppLogo.SetInputPlus = False
    Me.txtAppLogo.Size = New System.Drawing.Size(464, 23)
    Me.txtAppLogo.TabIndex = 60
    Me.txtAppLogo.TextDefault = ""
    '
    'Label39
    '
    Me.Label39.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label39.ForeColor = System.Drawing.Color.DimGray
    Me.Label39.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label39.Location = New System.Drawing.Point(8, 192)
    Me.Label39.Name = "Label39"
    Me.Label39.Size = New System.Drawing.Size(112, 24)
    Me.Label39.TabIndex = 59
    Me.Label39.Text = "로고 이미지"
    Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'btnVitaminAppAttendView
    '
    Me.btnVitaminAppAttendView.ForeColor = System.Drawing.Color.Black
    Me.btnVitaminAppAttendView.Location = New System.Drawing.Point(488, 464)
    Me.btnVitaminAppAttendView.Name = "btnVitaminAppAttendView"
    Me.btnVitaminAppAttendView.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.rbcFlat
    Me.btnVitaminAppAttendView.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
    Me.btnVitaminAppAttendView.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
    Me.btnVitaminAppAttendView.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
    Me.btnVitaminAppAttendView.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
    Me.btnVitaminAppAttendView.SetFocusMark = True
    Me.btnVitaminAppAttendView.SetImageXGap = 0
    Me.btnVitaminAppAttendView.SetImageYGap = 0
    Me.btnVitaminAppAttendView.SetLeftRounding = True
    Me.btnVitaminAppAttendView.SetOnOff = True
    Me.btnVitaminAppAttendView.SetRightRounding = True
    Me.btnVitaminAppAttendView.SetSubTextMode = False
    Me.btnVitaminAppAttendView.SetXGap = 0
    Me.btnVitaminAppAttendView.SetYGap = 0
    Me.btnVitaminAppAttendView.Size = New System.Drawing.Size(200, 24)
    Me.btnVitaminAppAttendView.TabIndex = 51
    Me.btnVitaminAppAttendView.Text = "OBBETEC 어텐드 바로가기"
    Me.btnVitaminAppAttendView.UseVisualStyleBackColor = True
    '
    'txtAppNoticeText
    '
    Me.txtAppNoticeText.AcceptsReturn = True
    Me.txtAppNoticeText.BackColor = System.Drawing.Color.White
    Me.txtAppNoticeText.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.txtAppNoticeText.ForeColor = System.Drawing.Color.Black
    Me.txtAppNoticeText.Location = New System.Drawing.Point(128, 64)
    Me.txtAppNoticeText.MaxLength = 200
    Me.txtAppNoticeText.Multiline = True
    Me.txtAppNoticeText.Name = "txtAppNoticeText"
    Me.txtAppNoticeText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.txtAppNoticeText.SetBackColor = System.Drawing.Color.White
    Me.txtAppNoticeText.SetBackColorChange = True
    Me.txtAppNoticeText.SetEnterToTabTF = False
    Me.txtAppNoticeText.SetForeColor = System.Drawing.Color.Black
    Me.txtAppNoticeText.SetInputAutoComma = True
    Me.txtAppNoticeText.SetInputDecimalPoint = False
    Me.txtAppNoticeText.SetInputMinus = False
    Me.txtAppNoticeText.SetInputNumber = False
    Me.txtAppNoticeText.SetInputPlus = False
    Me.txtAppNoticeText.Size = New System.Drawing.Size(560, 120)
    Me.txtAppNoticeText.TabIndex = 50
    Me.txtAppNoticeText.TextDefault = ""
    '
    'Label20
    '
    Me.Label20.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label20.ForeColor = System.Drawing.Color.DimGray
    Me.Label20.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label20.Location = New System.Drawing.Point(8, 64)
    Me.Label20.Name = "Label20"
    Me.Label20.Size = New System.Drawing.Size(112, 24)
    Me.Label20.TabIndex = 49
    Me.Label20.Text = "안내문"
    Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label2
    '
    Me.Label2.BackColor = System.Drawing.Color.Transparent
    Me.Label2.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.Label2.ForeColor = System.Drawing.Color.DimGray
    Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label2.Location = New System.Drawing.Point(8, 32)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(680, 23)
    Me.Label2.TabIndex = 48
    Me.Label2.Text = "OBBETEC 어텐드 앱의 작동에 관련한 기본 설정입니다."
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label55
    '
    Me.Label55.BackColor = System.Drawing.Color.Transparent
    Me.Label55.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
    Me.Label55.ForeColor = System.Drawing.Color.SteelBlue
    Me.Label55.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label55.Location = New System.Drawing.Point(8, 8)
    Me.Label55.Name = "Label55"
    Me.Label55.Size = New System.Drawing.Size(680, 23)
    Me.Label55.TabIndex = 7
    Me.Label55.Text = "어텐드앱 설정"
    Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'OpenFileDialog1
    '
    Me.OpenFileDialog1.Filter = "jpg 파일|*.jpg"
    Me.OpenFileDialog1.Title = "파일 선택"
    '
    'OpenFileDialog2
    '
    Me.OpenFileDialog2.Filter = "mp3 파일|*.mp3"
    Me.OpenFileDialog2.Title = "파일 선택"
    '
    'OpenFileDialog3
    '
    Me.OpenFileDialog3.Filter = "png 파일|*.png"
    Me.OpenFileDialog3.Title = "파일 선택"
    '
    'ProgressBar
    '
    Me.ProgressBar.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.ProgressBar.Location = New System.Drawing.Point(0, 540)
    Me.ProgressBar.Name = "ProgressBar"
    Me.ProgressBar.Size = New System.Drawing.Size(912, 4)
    Me.ProgressBar.TabIndex = 57
    Me.ProgressBar.Visible = False
    '
    'RcCommentLabel4
    '
    Me.RcCommentLabel4.BackColor = System.Drawing.Color.Transparent
    Me.RcCommentLabel4.fnSetText = "출석 포인트는 회원의 출입을 유도하기 위함으로 자동 출입 처리시만 적립됩니다."
    Me.RcCommentLabel4.Location = New System.Drawing.Point(120, 224)
    Me.RcCommentLabel4.Name = "RcCommentLabel4"
    Me.RcCommentLabel4.Size = New System.Drawing.Size(568, 24)
    Me.RcCommentLabel4.TabIndex = 76
    '
    'txtHomePoint
    '
    Me.txtHomePoint.BackColor = System.Drawing.Color.White
    Me.txtHomePoint.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.txtHomePoint.ForeColor = System.Drawing.Color.Black
    Me.txtHomePoint.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.txtHomePoint.Location = New System.Drawing.Point(120, 193)
    Me.txtHomePoint.MaxLength = 6
    Me.txtHomePoint.Name = "txtHomePoint"
    Me.txtHomePoint.SetBackColor = System.Drawing.Color.White
    Me.txtHomePoint.SetBackColorChange = True
    Me.txtHomePoint.SetEnterToTabTF = False
    Me.txtHomePoint.SetForeColor = System.Drawing.Color.Black
    Me.txtHomePoint.SetInputAutoComma = True
    Me.txtHomePoint.SetInputDecimalPoint = False
    Me.txtHomePoint.SetInputMinus = False
    Me.txtHomePoint.SetInputNumber = True
    Me.txtHomePoint.SetInputPlus = False
    Me.txtHomePoint.Size = New System.Drawing.Size(72, 23)
    Me.txtHomePoint.TabIndex = 75
    Me.txtHomePoint.TextDefault = ""
    '
    'Label18
    '
    Me.Label18.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label18.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.Label18.ForeColor = System.Drawing.Color.DimGray
    Me.Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label18.Location = New System.Drawing.Point(8, 192)
    Me.Label18.Name = "Label18"
    Me.Label18.Size = New System.Drawing.Size(104, 24)
    Me.Label18.TabIndex = 74
    Me.Label18.Text = "퇴장 포인트"
    Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'txtAttendPoint
    '
    Me.txtAttendPoint.BackColor = System.Drawing.Color.White
    Me.txtAttendPoint.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
    Me.txtAttendPoint.ForeColor = System.Drawing.Color.Black
    Me.txtAttendPoint.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.txtAttendPoint.Location = New System.Drawing.Point(120, 161)
    Me.txtAttendPoint.MaxLength = 6
    Me.txtAttendPoint.Name = "txtAttendPoint"
    Me.txtAttendPoint.SetBackColor = System.Drawing.Color.White
    Me.txtAttendPoint.SetBackColorChange = True
    Me.txtAttendPoint.SetEnterToTabTF = False
    Me.txtAttendPoint.SetForeColor = System.Drawing.Color.Black
    Me.txtAttendPoint.SetInputAutoComma = True
    Me.txtAttendPoint.SetInputDecimalPoint = False
    Me.txtAttendPoint.SetInputMinus = False
    Me.txtAttendPoint.SetInputNumber = True
    Me.txtAttendPoint.SetInputPlus = False
    Me.txtAttendPoint.Size = New System.Drawing.Size(72, 23)
    Me.txtAttendPoint.TabIndex = 73
    Me.txtAttendPoint.TextDefault = ""
    '
    'Label21
    '
    Me.Label21.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label21.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.Label21.ForeColor = System.Drawing.Color.DimGray
    Me.Label21.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label21.Location = New System.Drawing.Point(8, 160)
    Me.Label21.Name = "Label21"
    Me.Label21.Size = New System.Drawing.Size(104, 24)
    Me.Label21.TabIndex = 72
    Me.Label21.Text = "입장 포인트"
    Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label28
    '
    Me.Label28.BackColor = System.Drawing.Color.Transparent
    Me.Label28.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.Label28.ForeColor = System.Drawing.Color.DimGray
    Me.Label28.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label28.Location = New System.Drawing.Point(192, 192)
    Me.Label28.Name = "Label28"
    Me.Label28.Size = New System.Drawing.Size(104, 24)
    Me.Label28.TabIndex = 78
    Me.Label28.Text = "P 적립"
    Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label29
    '
    Me.Label29.BackColor = System.Drawing.Color.Transparent
    Me.Label29.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.Label29.ForeColor = System.Drawing.Color.DimGray
    Me.Label29.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label29.Location = New System.Drawing.Point(192, 160)
    Me.Label29.Name = "Label29"
    Me.Label29.Size = New System.Drawing.Size(104, 24)
    Me.Label29.TabIndex = 77
    Me.Label29.Text = "P 적립"
    Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'chkAttendNotifyAlarmTF
    '
    Me.chkAttendNotifyAlarmTF.BackColor = System.Drawing.Color.Transparent
    Me.chkAttendNotifyAlarmTF.Checked = False
    Me.chkAttendNotifyAlarmTF.EventEnabled = True
    Me.chkAttendNotifyAlarmTF.fnGetText = "팝업 시 알림음 출력"
    Me.chkAttendNotifyAlarmTF.Location = New System.Drawing.Point(120, 416)
    Me.chkAttendNotifyAlarmTF.Name = "chkAttendNotifyAlarmTF"
    Me.chkAttendNotifyAlarmTF.Size = New System.Drawing.Size(272, 24)
    Me.chkAttendNotifyAlarmTF.TabIndex = 82
    '
    'RcCommentLabel5
    '
    Me.RcCommentLabel5.BackColor = System.Drawing.Color.Transparent
    Me.RcCommentLabel5.fnSetText = "어텐드앱에서 출입시 PC에서 알림을 표시합니다. 재시작 후 적용됩니다."
    Me.RcCommentLabel5.Location = New System.Drawing.Point(120, 448)
    Me.RcCommentLabel5.Name = "RcCommentLabel5"
    Me.RcCommentLabel5.Size = New System.Drawing.Size(568, 24)
    Me.RcCommentLabel5.TabIndex = 81
    '
    'chkAttendNotifyTF
    '
    Me.chkAttendNotifyTF.BackColor = System.Drawing.Color.Transparent
    Me.chkAttendNotifyTF.Checked = True
    Me.chkAttendNotifyTF.EventEnabled = True
    Me.chkAttendNotifyTF.fnGetText = "어텐드앱 출입 팝업 알림"
    Me.chkAttendNotifyTF.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.chkAttendNotifyTF.Location = New System.Drawing.Point(120, 384)
    Me.chkAttendNotifyTF.Name = "chkAttendNotifyTF"
    Me.chkAttendNotifyTF.Size = New System.Drawing.Size(272, 24)
    Me.chkAttendNotifyTF.TabIndex = 80
    '
    'Label34
    '
    Me.Label34.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Label34.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.Label34.ForeColor = System.Drawing.Color.DimGray
    Me.Label34.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Label34.Location = New System.Drawing.Point(8, 384)
    Me.Label34.Name = "Label34"
    Me.Label34.Size = New System.Drawing.Size(104, 24)
    Me.Label34.TabIndex = 79
    Me.Label34.Text = "알림"
    Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'chkShowReserveTF
    '
    Me.chkShowReserveTF.BackColor = System.Drawing.Color.Transparent
    Me.chkShowReserveTF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.chkShowReserveTF.Checked = True
    Me.chkShowReserveTF.fn3rdStatus = False
    Me.chkShowReserveTF.fnChecked = True
    Me.chkShowReserveTF.fnSelected = 0
    Me.chkShowReserveTF.fnSet3rdText = "Center"
    Me.chkShowReserveTF.fnSet3rdValue = "1"
    Me.chkShowReserveTF.fnSetOffText = "숨김"
    Me.chkShowReserveTF.fnSetOffValue = "2"
    Me.chkShowReserveTF.fnSetOnText = "표시"
    Me.chkShowReserveTF.fnSetOnValue = "0"
    Me.chkShowReserveTF.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.chkShowReserveTF.Location = New System.Drawing.Point(120, 352)
    Me.chkShowReserveTF.Name = "chkShowReserveTF"
    Me.chkShowReserveTF.Selected = 0
    Me.chkShowReserveTF.Size = New System.Drawing.Size(136, 24)
    Me.chkShowReserveTF.TabIndex = 94
    '
    'frmConfigAttend
    '
    Me.ClientSize = New System.Drawing.Size(912, 544)
    Me.Controls.Add(Me.ProgressBar)
    Me.Controls.Add(Me.lvConfig)
    Me.Controls.Add(Me.pnlKiosk)
    Me.Controls.Add(Me.pnlApp)
    Me.Controls.Add(Me.pnlVoice)
    Me.Controls.Add(Me.pnlCard)
    Me.DoubleBuffered = True
    Me.Name = "frmConfigAttend"
    Me.Text = "출입 설정"
    Me.Controls.SetChildIndex(Me.pnlCard, 0)
    Me.Controls.SetChildIndex(Me.pnlVoice, 0)
    Me.Controls.SetChildIndex(Me.pnlMain, 0)
    Me.Controls.SetChildIndex(Me.pnlApp, 0)
    Me.Controls.SetChildIndex(Me.pnlKiosk, 0)
    Me.Controls.SetChildIndex(Me.btnOk, 0)
    Me.Controls.SetChildIndex(Me.btnCancel, 0)
    Me.Controls.SetChildIndex(Me.lvConfig, 0)
    Me.Controls.SetChildIndex(Me.ProgressBar, 0)
    Me.pnlMain.ResumeLayout(False)
    Me.pnlMain.PerformLayout()
    CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
    Me.pnlVoice.ResumeLayout(False)
    Me.pnlVoice.PerformLayout()
    Me.pnlCard.ResumeLayout(False)
    Me.pnlCard.PerformLayout()
    Me.pnlKiosk.ResumeLayout(False)
    Me.pnlKiosk.PerformLayout()
    Me.pnlApp.ResumeLayout(False)
    Me.pnlApp.PerformLayout()
    Me.ResumeLayout(False)

  End Sub

End Class
