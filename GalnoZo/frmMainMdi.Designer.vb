<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainMdi
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainMdi))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.sslProgramVersion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sslUserName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sslRemaindSms = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sslLimitDate = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sslCidStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sslEtcMemo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblCompanyZalsanix = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TimerSmsCheck = New System.Windows.Forms.Timer(Me.components)
        Me.pnlMainContainer = New System.Windows.Forms.Panel()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.txtLog = New RiverControl.RiverTextBox()
        Me.pnlMainMenu = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmsTool = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuCardAttend = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKioskAttend = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKioskReserve = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuMemberExcelAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsCustomer = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuCustomerHome = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPaySmsConfirmReq = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBankInfoView = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuMemberLimitAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPaySmsRefundReq = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuVCrmManual = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTutorial = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVCrmHomepage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVCrmKakao = New System.Windows.Forms.ToolStripMenuItem()
        Me.splMemberAttend = New System.Windows.Forms.Splitter()
        Me.cmsStatus = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuStatusMember = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStatusPayment = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.imgCid = New System.Windows.Forms.ImageList(Me.components)
        Me.UcAttendMember1 = New GalnoZo.ucAttendMember()
        Me.btnCustomer = New GalnoZo.ucMenuItem()
        Me.btnSmsRecharge = New GalnoZo.ucMenuItem()
        Me.btnTool = New GalnoZo.ucMenuItem()
        Me.btnStatus = New GalnoZo.ucMenuItem()
        Me.btnPayment = New GalnoZo.ucMenuItem()
        Me.btnAttend = New GalnoZo.ucMenuItem()
        Me.btnReserve = New GalnoZo.ucMenuItem()
        Me.btnLocker = New GalnoZo.ucMenuItem()
        Me.btnInBody = New GalnoZo.ucMenuItem()
        Me.btnMessage = New GalnoZo.ucMenuItem()
        Me.btnMemberList = New GalnoZo.ucMenuItem()
        Me.btnMemberInfo = New GalnoZo.ucMenuItem()
        Me.btnCommunity = New GalnoZo.ucMenuItem()
        Me.btnHome = New GalnoZo.ucMenuItem()
        Me.UcMainTopNew1 = New GalnoZo.ucMainTopNew()
        Me.StatusStrip1.SuspendLayout()
        Me.pnlMainMenu.SuspendLayout()
        Me.cmsTool.SuspendLayout()
        Me.cmsCustomer.SuspendLayout()
        Me.cmsStatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.sslProgramVersion, Me.sslUserName, Me.sslRemaindSms, Me.sslLimitDate, Me.sslCidStatus, Me.sslEtcMemo, Me.lblCompanyZalsanix})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 749)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.StatusStrip1.Size = New System.Drawing.Size(1184, 22)
        Me.StatusStrip1.TabIndex = 44
        '
        'sslProgramVersion
        '
        Me.sslProgramVersion.AutoSize = False
        Me.sslProgramVersion.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.sslProgramVersion.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.sslProgramVersion.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.sslProgramVersion.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.sslProgramVersion.Margin = New System.Windows.Forms.Padding(8, 3, 0, 2)
        Me.sslProgramVersion.Name = "sslProgramVersion"
        Me.sslProgramVersion.Size = New System.Drawing.Size(200, 17)
        Me.sslProgramVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'sslUserName
        '
        Me.sslUserName.AutoSize = False
        Me.sslUserName.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.sslUserName.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.sslUserName.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.sslUserName.Name = "sslUserName"
        Me.sslUserName.Size = New System.Drawing.Size(150, 17)
        '
        'sslRemaindSms
        '
        Me.sslRemaindSms.AutoSize = False
        Me.sslRemaindSms.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.sslRemaindSms.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.sslRemaindSms.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.sslRemaindSms.Name = "sslRemaindSms"
        Me.sslRemaindSms.Size = New System.Drawing.Size(150, 17)
        '
        'sslLimitDate
        '
        Me.sslLimitDate.AutoSize = False
        Me.sslLimitDate.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.sslLimitDate.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.sslLimitDate.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.sslLimitDate.Name = "sslLimitDate"
        Me.sslLimitDate.Size = New System.Drawing.Size(150, 17)
        '
        'sslCidStatus
        '
        Me.sslCidStatus.AutoSize = False
        Me.sslCidStatus.AutoToolTip = True
        Me.sslCidStatus.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.sslCidStatus.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.sslCidStatus.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.sslCidStatus.Name = "sslCidStatus"
        Me.sslCidStatus.Size = New System.Drawing.Size(150, 17)
        '
        'sslEtcMemo
        '
        Me.sslEtcMemo.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.sslEtcMemo.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.sslEtcMemo.Name = "sslEtcMemo"
        Me.sslEtcMemo.Size = New System.Drawing.Size(190, 17)
        Me.sslEtcMemo.Spring = True
        Me.sslEtcMemo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCompanyZalsanix
        '
        Me.lblCompanyZalsanix.AutoSize = False
        Me.lblCompanyZalsanix.BackColor = System.Drawing.SystemColors.Control
        Me.lblCompanyZalsanix.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.lblCompanyZalsanix.ForeColor = System.Drawing.Color.Gray
        Me.lblCompanyZalsanix.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCompanyZalsanix.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.lblCompanyZalsanix.Name = "lblCompanyZalsanix"
        Me.lblCompanyZalsanix.Size = New System.Drawing.Size(140, 17)
        Me.lblCompanyZalsanix.Text = "EXAMPLESOFT"
        Me.lblCompanyZalsanix.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCompanyZalsanix.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'TimerSmsCheck
        '
        Me.TimerSmsCheck.Interval = 1000
        '
        'pnlMainContainer
        '
        Me.pnlMainContainer.BackColor = System.Drawing.Color.White
        Me.pnlMainContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMainContainer.Location = New System.Drawing.Point(128, 72)
        Me.pnlMainContainer.Name = "pnlMainContainer"
        Me.pnlMainContainer.Size = New System.Drawing.Size(879, 677)
        Me.pnlMainContainer.TabIndex = 46
        '
        'txtLog
        '
        Me.txtLog.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLog.BackColor = System.Drawing.Color.White
        Me.txtLog.ForeColor = System.Drawing.Color.Black
        Me.txtLog.Location = New System.Drawing.Point(528, 296)
        Me.txtLog.Multiline = True
        Me.txtLog.Name = "txtLog"
        Me.txtLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLog.SetBackColor = System.Drawing.Color.White
        Me.txtLog.SetBackColorChange = True
        Me.txtLog.SetEnterToTabTF = False
        Me.txtLog.SetForeColor = System.Drawing.Color.Black
        Me.txtLog.SetInputAutoComma = False
        Me.txtLog.SetInputDecimalPoint = False
        Me.txtLog.SetInputMinus = False
        Me.txtLog.SetInputNumber = False
        Me.txtLog.SetInputPlus = False
        Me.txtLog.Size = New System.Drawing.Size(640, 440)
        Me.txtLog.TabIndex = 48
        Me.txtLog.TextDefault = ""
        Me.txtLog.Visible = False
        '
        'pnlMainMenu
        '
        Me.pnlMainMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.pnlMainMenu.Controls.Add(Me.btnCustomer)
        Me.pnlMainMenu.Controls.Add(Me.btnSmsRecharge)
        Me.pnlMainMenu.Controls.Add(Me.btnTool)
        Me.pnlMainMenu.Controls.Add(Me.Label1)
        Me.pnlMainMenu.Controls.Add(Me.btnStatus)
        Me.pnlMainMenu.Controls.Add(Me.btnPayment)
        Me.pnlMainMenu.Controls.Add(Me.btnAttend)
        Me.pnlMainMenu.Controls.Add(Me.btnReserve)
        Me.pnlMainMenu.Controls.Add(Me.btnLocker)
        Me.pnlMainMenu.Controls.Add(Me.btnInBody)
        Me.pnlMainMenu.Controls.Add(Me.btnMessage)
        Me.pnlMainMenu.Controls.Add(Me.Label9)
        Me.pnlMainMenu.Controls.Add(Me.btnMemberList)
        Me.pnlMainMenu.Controls.Add(Me.btnMemberInfo)
        Me.pnlMainMenu.Controls.Add(Me.btnCommunity)
        Me.pnlMainMenu.Controls.Add(Me.btnHome)
        Me.pnlMainMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlMainMenu.Location = New System.Drawing.Point(0, 72)
        Me.pnlMainMenu.Name = "pnlMainMenu"
        Me.pnlMainMenu.Padding = New System.Windows.Forms.Padding(8, 8, 8, 0)
        Me.pnlMainMenu.Size = New System.Drawing.Size(128, 677)
        Me.pnlMainMenu.TabIndex = 49
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label1.Image = Global.GalnoZo.My.Resources.Resources.menu_line
        Me.Label1.Location = New System.Drawing.Point(8, 451)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(4)
        Me.Label1.Size = New System.Drawing.Size(112, 3)
        Me.Label1.TabIndex = 65
        Me.Label1.Text = "통계"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label9.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label9.Image = Global.GalnoZo.My.Resources.Resources.menu_line
        Me.Label9.Location = New System.Drawing.Point(8, 168)
        Me.Label9.Margin = New System.Windows.Forms.Padding(0)
        Me.Label9.Name = "Label9"
        Me.Label9.Padding = New System.Windows.Forms.Padding(4)
        Me.Label9.Size = New System.Drawing.Size(112, 3)
        Me.Label9.TabIndex = 58
        Me.Label9.Text = "통계"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmsTool
        '
        Me.cmsTool.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCardAttend, Me.mnuKioskAttend, Me.mnuKioskReserve, Me.ToolStripSeparator3, Me.mnuMemberExcelAdd})
        Me.cmsTool.Name = "ContextMenuStrip1"
        Me.cmsTool.Size = New System.Drawing.Size(179, 98)
        '
        'mnuCardAttend
        '
        Me.mnuCardAttend.Name = "mnuCardAttend"
        Me.mnuCardAttend.Size = New System.Drawing.Size(178, 22)
        Me.mnuCardAttend.Text = "카드 출석"
        '
        'mnuKioskAttend
        '
        Me.mnuKioskAttend.Name = "mnuKioskAttend"
        Me.mnuKioskAttend.Size = New System.Drawing.Size(178, 22)
        Me.mnuKioskAttend.Text = "키오스크 출석 체크"
        '
        'mnuKioskReserve
        '
        Me.mnuKioskReserve.Name = "mnuKioskReserve"
        Me.mnuKioskReserve.Size = New System.Drawing.Size(178, 22)
        Me.mnuKioskReserve.Text = "키오스크 예약 현황"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(175, 6)
        '
        'mnuMemberExcelAdd
        '
        Me.mnuMemberExcelAdd.Name = "mnuMemberExcelAdd"
        Me.mnuMemberExcelAdd.Size = New System.Drawing.Size(178, 22)
        Me.mnuMemberExcelAdd.Text = "회원 엑셀 입력"
        '
        'cmsCustomer
        '
        Me.cmsCustomer.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCustomerHome, Me.mnuPaySmsConfirmReq, Me.mnuBankInfoView, Me.ToolStripSeparator5, Me.mnuMemberLimitAdd, Me.mnuPaySmsRefundReq, Me.ToolStripSeparator2, Me.mnuVCrmManual, Me.mnuTutorial, Me.mnuVCrmHomepage, Me.mnuVCrmKakao})
        Me.cmsCustomer.Name = "ContextMenuStrip1"
        Me.cmsCustomer.Size = New System.Drawing.Size(163, 214)
        '
        'mnuCustomerHome
        '
        Me.mnuCustomerHome.Name = "mnuCustomerHome"
        Me.mnuCustomerHome.Size = New System.Drawing.Size(162, 22)
        Me.mnuCustomerHome.Text = "고객센터 게시판"
        '
        'mnuPaySmsConfirmReq
        '
        Me.mnuPaySmsConfirmReq.Name = "mnuPaySmsConfirmReq"
        Me.mnuPaySmsConfirmReq.Size = New System.Drawing.Size(162, 22)
        Me.mnuPaySmsConfirmReq.Text = "입금 확인 요청"
        '
        'mnuBankInfoView
        '
        Me.mnuBankInfoView.Name = "mnuBankInfoView"
        Me.mnuBankInfoView.Size = New System.Drawing.Size(162, 22)
        Me.mnuBankInfoView.Text = "입금 계좌 안내"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(159, 6)
        '
        'mnuMemberLimitAdd
        '
        Me.mnuMemberLimitAdd.Name = "mnuMemberLimitAdd"
        Me.mnuMemberLimitAdd.Size = New System.Drawing.Size(162, 22)
        Me.mnuMemberLimitAdd.Text = "회원 제한 해제"
        '
        'mnuPaySmsRefundReq
        '
        Me.mnuPaySmsRefundReq.Name = "mnuPaySmsRefundReq"
        Me.mnuPaySmsRefundReq.Size = New System.Drawing.Size(162, 22)
        Me.mnuPaySmsRefundReq.Text = "잔액 환불 요청"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(159, 6)
        '
        'mnuVCrmManual
        '
        Me.mnuVCrmManual.Name = "mnuVCrmManual"
        Me.mnuVCrmManual.Size = New System.Drawing.Size(162, 22)
        Me.mnuVCrmManual.Text = "매뉴얼"
        '
        'mnuTutorial
        '
        Me.mnuTutorial.Name = "mnuTutorial"
        Me.mnuTutorial.Size = New System.Drawing.Size(162, 22)
        Me.mnuTutorial.Text = "튜토리얼"
        '
        'mnuVCrmHomepage
        '
        Me.mnuVCrmHomepage.Name = "mnuVCrmHomepage"
        Me.mnuVCrmHomepage.Size = New System.Drawing.Size(162, 22)
        Me.mnuVCrmHomepage.Text = "홈페이지"
        '
        'mnuVCrmKakao
        '
        Me.mnuVCrmKakao.Name = "mnuVCrmKakao"
        Me.mnuVCrmKakao.Size = New System.Drawing.Size(162, 22)
        Me.mnuVCrmKakao.Text = "카카오톡"
        '
        'UcAttendMember1
        '
        Me.UcAttendMember1.BackColor = System.Drawing.Color.White
        Me.UcAttendMember1.BackgroundImage = CType(resources.GetObject("UcAttendMember1.BackgroundImage"), System.Drawing.Image)
        Me.UcAttendMember1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UcAttendMember1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UcAttendMember1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.UcAttendMember1.Location = New System.Drawing.Point(1008, 72)
        Me.UcAttendMember1.Name = "UcAttendMember1"
        Me.UcAttendMember1.Size = New System.Drawing.Size(176, 677)
        Me.UcAttendMember1.TabIndex = 0
        '
        'splMemberAttend
        '
        Me.splMemberAttend.BackColor = System.Drawing.Color.DarkGray
        Me.splMemberAttend.Dock = System.Windows.Forms.DockStyle.Right
        Me.splMemberAttend.Location = New System.Drawing.Point(1007, 72)
        Me.splMemberAttend.MinExtra = 180
        Me.splMemberAttend.MinSize = 180
        Me.splMemberAttend.Name = "splMemberAttend"
        Me.splMemberAttend.Size = New System.Drawing.Size(1, 677)
        Me.splMemberAttend.TabIndex = 51
        Me.splMemberAttend.TabStop = False
        '
        'cmsStatus
        '
        Me.cmsStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStatusMember, Me.mnuStatusPayment})
        Me.cmsStatus.Name = "ContextMenuStrip1"
        Me.cmsStatus.Size = New System.Drawing.Size(127, 48)
        '
        'mnuStatusMember
        '
        Me.mnuStatusMember.Name = "mnuStatusMember"
        Me.mnuStatusMember.Size = New System.Drawing.Size(126, 22)
        Me.mnuStatusMember.Text = "회원 통계"
        '
        'mnuStatusPayment
        '
        Me.mnuStatusPayment.Name = "mnuStatusPayment"
        Me.mnuStatusPayment.Size = New System.Drawing.Size(126, 22)
        Me.mnuStatusPayment.Text = "판매 통계"
        '
        'BackgroundWorker2
        '
        '
        'imgCid
        '
        Me.imgCid.ImageStream = CType(resources.GetObject("imgCid.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgCid.TransparentColor = System.Drawing.Color.Transparent
        Me.imgCid.Images.SetKeyName(0, "cid_off.png")
        Me.imgCid.Images.SetKeyName(1, "cid_on.png")
        Me.imgCid.Images.SetKeyName(2, "chime.png")
        Me.imgCid.Images.SetKeyName(3, "cid_error.png")
        Me.imgCid.Images.SetKeyName(4, "sms.png")
        Me.imgCid.Images.SetKeyName(5, "ic_premium.png")
        Me.imgCid.Images.SetKeyName(6, "user.png")
        Me.imgCid.Images.SetKeyName(7, "ic_limitdate.png")
        '
        'btnCustomer
        '
        Me.btnCustomer.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.btnCustomer.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnCustomer.fnSetText = "고객센터"
        Me.btnCustomer.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.btnCustomer.Location = New System.Drawing.Point(8, 534)
        Me.btnCustomer.Name = "btnCustomer"
        Me.btnCustomer.Size = New System.Drawing.Size(112, 40)
        Me.btnCustomer.TabIndex = 68
        '
        'btnSmsRecharge
        '
        Me.btnSmsRecharge.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.btnSmsRecharge.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnSmsRecharge.fnSetText = "충전"
        Me.btnSmsRecharge.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.btnSmsRecharge.Location = New System.Drawing.Point(8, 494)
        Me.btnSmsRecharge.Name = "btnSmsRecharge"
        Me.btnSmsRecharge.Size = New System.Drawing.Size(112, 40)
        Me.btnSmsRecharge.TabIndex = 67
        '
        'btnTool
        '
        Me.btnTool.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.btnTool.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnTool.fnSetText = "도구"
        Me.btnTool.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.btnTool.Location = New System.Drawing.Point(8, 454)
        Me.btnTool.Name = "btnTool"
        Me.btnTool.Size = New System.Drawing.Size(112, 40)
        Me.btnTool.TabIndex = 66
        '
        'btnStatus
        '
        Me.btnStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.btnStatus.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnStatus.fnSetText = "통계"
        Me.btnStatus.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.btnStatus.Location = New System.Drawing.Point(8, 411)
        Me.btnStatus.Name = "btnStatus"
        Me.btnStatus.Size = New System.Drawing.Size(112, 40)
        Me.btnStatus.TabIndex = 64
        '
        'btnPayment
        '
        Me.btnPayment.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.btnPayment.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnPayment.fnSetText = "회계"
        Me.btnPayment.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.btnPayment.Location = New System.Drawing.Point(8, 371)
        Me.btnPayment.Name = "btnPayment"
        Me.btnPayment.Size = New System.Drawing.Size(112, 40)
        Me.btnPayment.TabIndex = 63
        '
        'btnAttend
        '
        Me.btnAttend.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.btnAttend.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnAttend.fnSetText = "출입"
        Me.btnAttend.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.btnAttend.Location = New System.Drawing.Point(8, 331)
        Me.btnAttend.Name = "btnAttend"
        Me.btnAttend.Size = New System.Drawing.Size(112, 40)
        Me.btnAttend.TabIndex = 62
        '
        'btnReserve
        '
        Me.btnReserve.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.btnReserve.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnReserve.fnSetText = "예약"
        Me.btnReserve.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.btnReserve.Location = New System.Drawing.Point(8, 291)
        Me.btnReserve.Name = "btnReserve"
        Me.btnReserve.Size = New System.Drawing.Size(112, 40)
        Me.btnReserve.TabIndex = 69
        '
        'btnLocker
        '
        Me.btnLocker.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.btnLocker.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnLocker.fnSetText = "사물함"
        Me.btnLocker.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.btnLocker.Location = New System.Drawing.Point(8, 251)
        Me.btnLocker.Name = "btnLocker"
        Me.btnLocker.Size = New System.Drawing.Size(112, 40)
        Me.btnLocker.TabIndex = 61
        '
        'btnInBody
        '
        Me.btnInBody.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.btnInBody.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnInBody.fnSetText = "인바디"
        Me.btnInBody.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.btnInBody.Location = New System.Drawing.Point(8, 211)
        Me.btnInBody.Name = "btnInBody"
        Me.btnInBody.Size = New System.Drawing.Size(112, 40)
        Me.btnInBody.TabIndex = 60
        '
        'btnMessage
        '
        Me.btnMessage.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.btnMessage.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnMessage.fnSetText = "메시지"
        Me.btnMessage.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.btnMessage.Location = New System.Drawing.Point(8, 171)
        Me.btnMessage.Name = "btnMessage"
        Me.btnMessage.Size = New System.Drawing.Size(112, 40)
        Me.btnMessage.TabIndex = 59
        '
        'btnMemberList
        '
        Me.btnMemberList.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.btnMemberList.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnMemberList.fnSetText = "회원 조회"
        Me.btnMemberList.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.btnMemberList.Location = New System.Drawing.Point(8, 128)
        Me.btnMemberList.Name = "btnMemberList"
        Me.btnMemberList.Size = New System.Drawing.Size(112, 40)
        Me.btnMemberList.TabIndex = 3
        '
        'btnMemberInfo
        '
        Me.btnMemberInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.btnMemberInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnMemberInfo.fnSetText = "회원 정보"
        Me.btnMemberInfo.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.btnMemberInfo.Location = New System.Drawing.Point(8, 88)
        Me.btnMemberInfo.Name = "btnMemberInfo"
        Me.btnMemberInfo.Size = New System.Drawing.Size(112, 40)
        Me.btnMemberInfo.TabIndex = 2
        '
        'btnCommunity
        '
        Me.btnCommunity.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.btnCommunity.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnCommunity.fnSetText = "업무"
        Me.btnCommunity.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.btnCommunity.Location = New System.Drawing.Point(8, 48)
        Me.btnCommunity.Name = "btnCommunity"
        Me.btnCommunity.Size = New System.Drawing.Size(112, 40)
        Me.btnCommunity.TabIndex = 1
        '
        'btnHome
        '
        Me.btnHome.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.btnHome.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnHome.fnSetText = "홈"
        Me.btnHome.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.btnHome.Location = New System.Drawing.Point(8, 8)
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Size = New System.Drawing.Size(112, 40)
        Me.btnHome.TabIndex = 0
        '
        'UcMainTopNew1
        '
        Me.UcMainTopNew1.BackColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.UcMainTopNew1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UcMainTopNew1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UcMainTopNew1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.UcMainTopNew1.Location = New System.Drawing.Point(0, 0)
        Me.UcMainTopNew1.Name = "UcMainTopNew1"
        Me.UcMainTopNew1.Size = New System.Drawing.Size(1184, 72)
        Me.UcMainTopNew1.TabIndex = 50
        '
        'frmMainMdi
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1184, 771)
        Me.Controls.Add(Me.pnlMainContainer)
        Me.Controls.Add(Me.splMemberAttend)
        Me.Controls.Add(Me.UcAttendMember1)
        Me.Controls.Add(Me.txtLog)
        Me.Controls.Add(Me.pnlMainMenu)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.UcMainTopNew1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1000, 600)
        Me.Name = "frmMainMdi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "엔트로FIT"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.pnlMainMenu.ResumeLayout(False)
        Me.cmsTool.ResumeLayout(False)
        Me.cmsCustomer.ResumeLayout(False)
        Me.cmsStatus.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents sslProgramVersion As ToolStripStatusLabel
    Friend WithEvents sslUserName As ToolStripStatusLabel
    Friend WithEvents sslRemaindSms As ToolStripStatusLabel
    Friend WithEvents sslLimitDate As ToolStripStatusLabel
    Friend WithEvents sslEtcMemo As ToolStripStatusLabel
    Friend WithEvents TimerSmsCheck As Timer
    Friend WithEvents pnlMainContainer As Panel
    Friend WithEvents UcAttendMember1 As ucAttendMember
    Friend WithEvents lblCompanyZalsanix As ToolStripStatusLabel
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents sslCidStatus As ToolStripStatusLabel
    Friend WithEvents txtLog As RiverControl.RiverTextBox
    Friend WithEvents pnlMainMenu As Panel
    Friend WithEvents btnHome As ucMenuItem
    Friend WithEvents Label9 As Label
    Friend WithEvents btnMemberList As ucMenuItem
    Friend WithEvents btnMemberInfo As ucMenuItem
    Friend WithEvents btnCommunity As ucMenuItem
    Friend WithEvents btnCustomer As ucMenuItem
    Friend WithEvents btnSmsRecharge As ucMenuItem
    Friend WithEvents btnTool As ucMenuItem
    Friend WithEvents Label1 As Label
    Friend WithEvents btnStatus As ucMenuItem
    Friend WithEvents btnPayment As ucMenuItem
    Friend WithEvents btnAttend As ucMenuItem
    Friend WithEvents btnLocker As ucMenuItem
    Friend WithEvents btnInBody As ucMenuItem
    Friend WithEvents btnMessage As ucMenuItem
    Friend WithEvents cmsTool As ContextMenuStrip
    Friend WithEvents mnuCardAttend As ToolStripMenuItem
    Friend WithEvents mnuKioskAttend As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents mnuMemberExcelAdd As ToolStripMenuItem
    Friend WithEvents UcMainTopNew1 As ucMainTopNew
    Friend WithEvents cmsCustomer As ContextMenuStrip
    Friend WithEvents mnuCustomerHome As ToolStripMenuItem
    Friend WithEvents mnuPaySmsConfirmReq As ToolStripMenuItem
    Friend WithEvents mnuBankInfoView As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents mnuMemberLimitAdd As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents mnuTutorial As ToolStripMenuItem
    Friend WithEvents mnuVCrmHomepage As ToolStripMenuItem
    Friend WithEvents mnuVCrmKakao As ToolStripMenuItem
    Friend WithEvents mnuVCrmManual As ToolStripMenuItem
    Friend WithEvents splMemberAttend As Splitter
    Friend WithEvents cmsStatus As ContextMenuStrip
    Friend WithEvents mnuStatusMember As ToolStripMenuItem
    Friend WithEvents mnuStatusPayment As ToolStripMenuItem
    Friend WithEvents btnReserve As ucMenuItem
    Friend WithEvents mnuKioskReserve As ToolStripMenuItem
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents mnuPaySmsRefundReq As ToolStripMenuItem
    Friend WithEvents imgCid As ImageList
End Class
