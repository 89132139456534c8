Partial Class ucPaymentList
    Inherits GalnoZo.uc00UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.btnInnoPayLink = New RiverControl.RiverButtonTop()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.btnInnoPayCall = New RiverControl.RiverButtonTop()
        Me.btnInnoPayCancel = New RiverControl.RiverButtonTop()
        Me.btnInnoPayPrint = New RiverControl.RiverButtonTop()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.btnInnoPayMemberPopup = New RiverControl.RiverButtonTop()
        Me.btnInnoPaySms = New RiverControl.RiverButtonTop()
        Me.btnInnoPayExcel = New RiverControl.RiverButtonTop()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.btnInnoPayRefresh = New RiverControl.RiverButtonTop()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabTable = New System.Windows.Forms.TabPage()
        Me.RiverPanel1 = New RiverControl.RiverPanel()
        Me.lvPaymentPaymentList = New RiverControl.RiverLsitView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cboMemberGroup = New RiverControl.RiverCombo()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnPaymentExcel = New RiverControl.RiverButtonTop()
        Me.btnPaymentRemove = New RiverControl.RiverButtonTop()
        Me.btnPaymentModify = New RiverControl.RiverButtonTop()
        Me.btnPaymentRefresh = New RiverControl.RiverButtonTop()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.cboProduct = New RiverControl.RiverCombo()
        Me.cboPayMethod = New RiverControl.RiverCombo()
        Me.lvStatus = New RiverControl.RiverLsitView()
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader()
        Me.imgStatus = New System.Windows.Forms.ImageList()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.RiverPanel2 = New RiverControl.RiverPanel()
        Me.lvUnPayStatus = New RiverControl.RiverLsitView()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader()
        Me.lvPaymentUnPay = New RiverControl.RiverLsitView()
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cboProduct2 = New RiverControl.RiverCombo()
        Me.cboMemberGroup2 = New RiverControl.RiverCombo()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnUnPayExcel = New RiverControl.RiverButtonTop()
        Me.btnUnPayRemove = New RiverControl.RiverButtonTop()
        Me.btnUnPayModify = New RiverControl.RiverButtonTop()
        Me.btnUnPayRefresh = New RiverControl.RiverButtonTop()
        Me.btnKeywordSearch = New RiverControl.RiverButton()
        Me.txtSearchKeyword = New RiverControl.RiverTextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.RiverPanel3 = New RiverControl.RiverPanel()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.lvMonthlyPayment = New RiverControl.RiverLsitView()
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnMonthlyRefresh = New RiverControl.RiverButtonTop()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnMonthlyExcel = New RiverControl.RiverButtonTop()
        Me.cboUserName = New RiverControl.RiverCombo()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.RiverPanel5 = New RiverControl.RiverPanel()
        Me.lvPaymentMemberPoint = New RiverControl.RiverLsitView()
        Me.ColumnHeader42 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader44 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader38 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader41 = New System.Windows.Forms.ColumnHeader()
        Me.lvPointStatus = New RiverControl.RiverLsitView()
        Me.ColumnHeader46 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader47 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader48 = New System.Windows.Forms.ColumnHeader()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.cboMemberGroup3 = New RiverControl.RiverCombo()
        Me.cboPointDiv = New RiverControl.RiverCombo()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.txtPointRefresh = New RiverControl.RiverButtonTop()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPointExcel = New RiverControl.RiverButtonTop()
        Me.ColumnHeader57 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader60 = New System.Windows.Forms.ColumnHeader()
        Me.cboPayBank = New RiverControl.RiverCombo()
        Me.ColumnHeader43 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader45 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader49 = New System.Windows.Forms.ColumnHeader()
        Me.btnPaymentPrint = New RiverControl.RiverButtonTop()
        Me.btnUnPayPrint = New RiverControl.RiverButtonTop()
        Me.txtPointPrint = New RiverControl.RiverButtonTop()
        Me.btnMonthlyPrint = New RiverControl.RiverButtonTop()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader()
        Me.cboUserName2 = New RiverControl.RiverCombo()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.RiverPanel6 = New RiverControl.RiverPanel()
        Me.lvRefundStatus = New RiverControl.RiverLsitView()
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader50 = New System.Windows.Forms.ColumnHeader()
        Me.lvPaymentRefund = New RiverControl.RiverLsitView()
        Me.ColumnHeader51 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader52 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader53 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader54 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader55 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader56 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader58 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader61 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader62 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader63 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader64 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader66 = New System.Windows.Forms.ColumnHeader()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.btnRefundPrint = New RiverControl.RiverButtonTop()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnRefundExcel = New RiverControl.RiverButtonTop()
        Me.btnRefundRefresh = New RiverControl.RiverButtonTop()
        Me.chkRefundTF = New RiverControl.rcCheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnMemberInfoPopup = New RiverControl.RiverButtonTop()
        Me.btnMemberInfoPopupUnPay = New RiverControl.RiverButtonTop()
        Me.btnMemberInfoPopupRefund = New RiverControl.RiverButtonTop()
        Me.btnMemberInfoPopupPoint = New RiverControl.RiverButtonTop()
        Me.ColumnHeader59 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader65 = New System.Windows.Forms.ColumnHeader()
        Me.dtpPaymentDate = New RiverControl.rcDateTermSearch()
        Me.dtpRefundDate = New RiverControl.rcDateTermSearch()
        Me.dtpPointDate = New RiverControl.rcDateTermSearch()
        Me.dtpMonthlyDate = New RiverControl.rcDateTermSearch()
        Me.btnPaymentSms = New RiverControl.RiverButtonTop()
        Me.btnUnPaySms = New RiverControl.RiverButtonTop()
        Me.btnRefundSms = New RiverControl.RiverButtonTop()
        Me.btnPointSms = New RiverControl.RiverButtonTop()
        Me.btnPaySearchKeyword = New RiverControl.RiverButton()
        Me.txtPaySearchKeyword = New RiverControl.RiverTextBox()
        Me.btnRefundSearchKeyword = New RiverControl.RiverButton()
        Me.txtRefundSearchKeyword = New RiverControl.RiverTextBox()
        Me.btnPointSearchKeyword = New RiverControl.RiverButton()
        Me.txtPointSearchKeyword = New RiverControl.RiverTextBox()
        Me.tabKsNet = New System.Windows.Forms.TabPage()
        Me.RiverPanel4 = New RiverControl.RiverPanel()
        Me.lvBuyList = New RiverControl.RiverLsitView()
        Me.ColumnHeader67 = New System.Windows.Forms.ColumnHeader()
        Me.lvKsCat = New RiverControl.RiverLsitView()
        Me.ColumnHeader68 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader69 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader70 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader71 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader72 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader73 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader74 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader75 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader76 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader126 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader127 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader128 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader132 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader131 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader138 = New System.Windows.Forms.ColumnHeader()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lvKsCatStatus = New RiverControl.RiverLsitView()
        Me.ColumnHeader84 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader88 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader125 = New System.Windows.Forms.ColumnHeader()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.dtpKsCatDate = New RiverControl.rcDateTermSearch()
        Me.btnKsCatKeyword = New RiverControl.RiverButton()
        Me.txtKsCatKeyword = New RiverControl.RiverTextBox()
        Me.cboResultDiv = New RiverControl.RiverCombo()
        Me.cboMemberGroupKsCat = New RiverControl.RiverCombo()
        Me.cboKsCodeDiv = New RiverControl.RiverCombo()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.btnKsCatCall = New RiverControl.RiverButtonTop()
        Me.btnKsCatPrintReceipt = New RiverControl.RiverButtonTop()
        Me.btnKsCatCancel = New RiverControl.RiverButtonTop()
        Me.btnKsCatPrint = New RiverControl.RiverButtonTop()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnKsCatMemberPopup = New RiverControl.RiverButtonTop()
        Me.btnKsCatSms = New RiverControl.RiverButtonTop()
        Me.btnKsCatExcel = New RiverControl.RiverButtonTop()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.btnKsCatRefresh = New RiverControl.RiverButtonTop()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btneReceiptCash = New RiverControl.RiverButtonTop()
        Me.btnPaymentCall = New RiverControl.RiverButtonTop()
        Me.btnUnPayCall = New RiverControl.RiverButtonTop()
        Me.btnRefundCall = New RiverControl.RiverButtonTop()
        Me.btnPointCall = New RiverControl.RiverButtonTop()
        Me.btneReceipt = New RiverControl.RiverButtonTop()
        Me.tabInnoPay = New System.Windows.Forms.TabPage()
        Me.RiverPanel12 = New RiverControl.RiverPanel()
        Me.lvInnoPay = New RiverControl.RiverLsitView()
        Me.ColumnHeader162 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader163 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader164 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader165 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader244 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader166 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader167 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader168 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader169 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader170 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader171 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader172 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader237 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader239 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader238 = New System.Windows.Forms.ColumnHeader()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lvInnoPayStatus = New RiverControl.RiverLsitView()
        Me.ColumnHeader241 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader242 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader243 = New System.Windows.Forms.ColumnHeader()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.dtpInnoPayDate = New RiverControl.rcDateTermSearch()
        Me.btnInnoPaySearch = New RiverControl.RiverButton()
        Me.txtInnoPayKeyword = New RiverControl.RiverTextBox()
        Me.Panel24.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabTable.SuspendLayout()
        Me.RiverPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.RiverPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.RiverPanel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.RiverPanel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.RiverPanel6.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.tabKsNet.SuspendLayout()
        Me.RiverPanel4.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.tabInnoPay.SuspendLayout()
        Me.RiverPanel12.SuspendLayout()
        Me.Panel23.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tabTable)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.tabKsNet)
        Me.TabControl1.Controls.Add(Me.tabInnoPay)
        Me.TabControl1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.TabControl1.Location = New System.Drawing.Point(-1, -1)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(12, 8)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1404, 603)
        Me.TabControl1.TabIndex = 0
        '
        'tabTable
        '
        Me.tabTable.Location = New System.Drawing.Point(4, 34)
        Me.tabTable.Margin = New System.Windows.Forms.Padding(0)
        Me.tabTable.Name = "tabTable"
        Me.tabTable.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabTable.Size = New System.Drawing.Size(1396, 565)
        Me.tabTable.TabIndex = 0
        Me.tabTable.Text = "납부 현황"
        Me.tabTable.UseVisualStyleBackColor = True
        Me.tabTable.Controls.Add(Me.RiverPanel1)
        '
        'RiverPanel1
        '
        Me.RiverPanel1.BackColor = System.Drawing.Color.White
        Me.RiverPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel1.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel1.Name = "RiverPanel1"
        Me.RiverPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel1.Size = New System.Drawing.Size(1382, 550)
        Me.RiverPanel1.TabIndex = 0
        Me.RiverPanel1.Controls.Add(Me.lvPaymentPaymentList)
        Me.RiverPanel1.Controls.Add(Me.lvStatus)
        Me.RiverPanel1.Controls.Add(Me.Panel2)
        Me.RiverPanel1.Controls.Add(Me.Panel4)
        '
        'lvPaymentPaymentList
        '
        Me.lvPaymentPaymentList.AllowColumnReorder = True
        Me.lvPaymentPaymentList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvPaymentPaymentList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader57, Me.ColumnHeader60, Me.ColumnHeader43, Me.ColumnHeader59, Me.ColumnHeader65})
        Me.lvPaymentPaymentList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvPaymentPaymentList.FullRowSelect = True
        Me.lvPaymentPaymentList.GridLines = True
        Me.lvPaymentPaymentList.HideSelection = False
        Me.lvPaymentPaymentList.Location = New System.Drawing.Point(1, 89)
        Me.lvPaymentPaymentList.MultiSelect = False
        Me.lvPaymentPaymentList.Name = "lvPaymentPaymentList"
        Me.lvPaymentPaymentList.Size = New System.Drawing.Size(1060, 460)
        Me.lvPaymentPaymentList.TabIndex = 3
        Me.lvPaymentPaymentList.UseCompatibleStateImageBehavior = False
        Me.lvPaymentPaymentList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "회원번호"
        Me.ColumnHeader1.Width = 70
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "이름"
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "닉네임"
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "휴대폰"
        Me.ColumnHeader4.Width = 100
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "상품"
        Me.ColumnHeader7.Width = 180
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "판매금액"
        Me.ColumnHeader8.Width = 80
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "납부금액"
        Me.ColumnHeader9.Width = 80
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "미납금액"
        Me.ColumnHeader10.Width = 80
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "결제방법"
        Me.ColumnHeader12.Width = 70
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "입금은행"
        Me.ColumnHeader13.Width = 80
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "납부일"
        Me.ColumnHeader14.Width = 90
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader57
        '
        Me.ColumnHeader57.Text = "시작일"
        Me.ColumnHeader57.Width = 90
        Me.ColumnHeader57.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader60
        '
        Me.ColumnHeader60.Text = "종료일"
        Me.ColumnHeader60.Width = 90
        Me.ColumnHeader60.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader43
        '
        Me.ColumnHeader43.Text = "메모"
        Me.ColumnHeader43.Width = 150
        '
        'ColumnHeader59
        '
        Me.ColumnHeader59.Text = "현금영수증"
        Me.ColumnHeader59.Width = 70
        Me.ColumnHeader59.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader65
        '
        Me.ColumnHeader65.Text = "담당자"
        Me.ColumnHeader65.Width = 70
        '
        'lvStatus
        '
        Me.lvStatus.AllowColumnReorder = True
        Me.lvStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvStatus.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21})
        Me.lvStatus.Dock = System.Windows.Forms.DockStyle.Right
        Me.lvStatus.FullRowSelect = True
        Me.lvStatus.GridLines = True
        Me.lvStatus.HideSelection = False
        Me.lvStatus.Location = New System.Drawing.Point(1061, 89)
        Me.lvStatus.MultiSelect = False
        Me.lvStatus.Name = "lvStatus"
        Me.lvStatus.Size = New System.Drawing.Size(320, 460)
        Me.lvStatus.TabIndex = 2
        Me.lvStatus.UseCompatibleStateImageBehavior = False
        Me.lvStatus.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "구분"
        Me.ColumnHeader19.Width = 120
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "건수"
        Me.ColumnHeader20.Width = 60
        Me.ColumnHeader20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "금액"
        Me.ColumnHeader21.Width = 120
        Me.ColumnHeader21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lvStatus.SmallImageList = Me.imgStatus
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(1, 49)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1380, 40)
        Me.Panel2.TabIndex = 1
        Me.Panel2.Controls.Add(Me.dtpPaymentDate)
        Me.Panel2.Controls.Add(Me.cboMemberGroup)
        Me.Panel2.Controls.Add(Me.cboUserName)
        Me.Panel2.Controls.Add(Me.cboProduct)
        Me.Panel2.Controls.Add(Me.cboPayMethod)
        Me.Panel2.Controls.Add(Me.cboPayBank)
        Me.Panel2.Controls.Add(Me.chkRefundTF)
        Me.Panel2.Controls.Add(Me.txtPaySearchKeyword)
        Me.Panel2.Controls.Add(Me.btnPaySearchKeyword)
        '
        'dtpPaymentDate
        '
        Me.dtpPaymentDate.BackColor = System.Drawing.Color.Transparent
        Me.dtpPaymentDate.fnSetFastDateView = True
        Me.dtpPaymentDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.Terms
        Me.dtpPaymentDate.Location = New System.Drawing.Point(8, 8)
        Me.dtpPaymentDate.Name = "dtpPaymentDate"
        Me.dtpPaymentDate.Size = New System.Drawing.Size(304, 25)
        Me.dtpPaymentDate.TabIndex = 0
        '
        'cboMemberGroup
        '
        Me.cboMemberGroup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberGroup.fnSetDefaultTextColor = True
        Me.cboMemberGroup.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberGroup.ItemHeight = 17
        Me.cboMemberGroup.Location = New System.Drawing.Point(320, 9)
        Me.cboMemberGroup.Name = "cboMemberGroup"
        Me.cboMemberGroup.Size = New System.Drawing.Size(120, 23)
        Me.cboMemberGroup.TabIndex = 1
        '
        'cboUserName
        '
        Me.cboUserName.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboUserName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUserName.fnSetDefaultTextColor = True
        Me.cboUserName.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboUserName.ItemHeight = 17
        Me.cboUserName.Location = New System.Drawing.Point(448, 9)
        Me.cboUserName.Name = "cboUserName"
        Me.cboUserName.Size = New System.Drawing.Size(120, 23)
        Me.cboUserName.TabIndex = 2
        '
        'cboProduct
        '
        Me.cboProduct.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboProduct.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProduct.fnSetDefaultTextColor = True
        Me.cboProduct.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboProduct.ItemHeight = 17
        Me.cboProduct.Location = New System.Drawing.Point(576, 9)
        Me.cboProduct.Name = "cboProduct"
        Me.cboProduct.Size = New System.Drawing.Size(120, 23)
        Me.cboProduct.TabIndex = 3
        '
        'cboPayMethod
        '
        Me.cboPayMethod.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboPayMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayMethod.fnSetDefaultTextColor = True
        Me.cboPayMethod.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboPayMethod.ItemHeight = 17
        Me.cboPayMethod.Location = New System.Drawing.Point(704, 9)
        Me.cboPayMethod.Name = "cboPayMethod"
        Me.cboPayMethod.Size = New System.Drawing.Size(120, 23)
        Me.cboPayMethod.TabIndex = 4
        '
        'cboPayBank
        '
        Me.cboPayBank.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboPayBank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayBank.fnSetDefaultTextColor = True
        Me.cboPayBank.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboPayBank.ItemHeight = 17
        Me.cboPayBank.Location = New System.Drawing.Point(832, 9)
        Me.cboPayBank.Name = "cboPayBank"
        Me.cboPayBank.Size = New System.Drawing.Size(120, 23)
        Me.cboPayBank.TabIndex = 5
        '
        'chkRefundTF
        '
        Me.chkRefundTF.BackColor = System.Drawing.Color.Transparent
        Me.chkRefundTF.Checked = False
        Me.chkRefundTF.EventEnabled = True
        Me.chkRefundTF.Location = New System.Drawing.Point(960, 8)
        Me.chkRefundTF.Name = "chkRefundTF"
        Me.chkRefundTF.Size = New System.Drawing.Size(88, 24)
        Me.chkRefundTF.TabIndex = 6
        Me.chkRefundTF.fnGetText = "환불 포함"
        '
        'txtPaySearchKeyword
        '
        Me.txtPaySearchKeyword.BackColor = System.Drawing.Color.White
        Me.txtPaySearchKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtPaySearchKeyword.Location = New System.Drawing.Point(1056, 9)
        Me.txtPaySearchKeyword.MaxLength = 40
        Me.txtPaySearchKeyword.Name = "txtPaySearchKeyword"
        Me.txtPaySearchKeyword.Size = New System.Drawing.Size(120, 23)
        Me.txtPaySearchKeyword.TabIndex = 7
        Me.txtPaySearchKeyword.TextDefault = "검색어"
        '
        'btnPaySearchKeyword
        '
        Me.btnPaySearchKeyword.BackColor = System.Drawing.Color.White
        Me.btnPaySearchKeyword.ForeColor = System.Drawing.Color.Black
        Me.btnPaySearchKeyword.Image = My.Resources.Resources.magnifier
        Me.btnPaySearchKeyword.Location = New System.Drawing.Point(1184, 8)
        Me.btnPaySearchKeyword.Name = "btnPaySearchKeyword"
        Me.btnPaySearchKeyword.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Single
        Me.btnPaySearchKeyword.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPaySearchKeyword.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPaySearchKeyword.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPaySearchKeyword.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPaySearchKeyword.SetFocusMark = True
        Me.btnPaySearchKeyword.SetLeftRounding = True
        Me.btnPaySearchKeyword.SetOnOff = True
        Me.btnPaySearchKeyword.SetRightRounding = True
        Me.btnPaySearchKeyword.Size = New System.Drawing.Size(64, 24)
        Me.btnPaySearchKeyword.TabIndex = 8
        Me.btnPaySearchKeyword.Text = "찾기"
        Me.btnPaySearchKeyword.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(1, 1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1380, 48)
        Me.Panel4.TabIndex = 0
        Me.Panel4.Controls.Add(Me.btnPaymentRefresh)
        Me.Panel4.Controls.Add(Me.btnMemberInfoPopup)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.btnPaymentModify)
        Me.Panel4.Controls.Add(Me.btnPaymentRemove)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.btnPaymentSms)
        Me.Panel4.Controls.Add(Me.btnPaymentCall)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.btneReceipt)
        Me.Panel4.Controls.Add(Me.btneReceiptCash)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.btnPaymentExcel)
        Me.Panel4.Controls.Add(Me.btnPaymentPrint)
        Me.btnPaymentRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnOrange
        Me.btnPaymentRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnPaymentRefresh.Name = "btnPaymentRefresh"
        '
        'btnMemberInfoPopup
        '
        Me.btnMemberInfoPopup.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnMemberInfoPopup.fnHelpButton = False
        Me.btnMemberInfoPopup.fnRightPadding = 0
        Me.btnMemberInfoPopup.fnSoftButton = True
        Me.btnMemberInfoPopup.Location = New System.Drawing.Point(48, 8)
        Me.btnMemberInfoPopup.Name = "btnMemberInfoPopup"
        Me.btnMemberInfoPopup.Size = New System.Drawing.Size(88, 32)
        Me.btnMemberInfoPopup.TabIndex = 1
        Me.btnMemberInfoPopup.Text = "회원정보"
        Me.btnMemberInfoPopup.Image = My.Resources.Resources.application_double
        '
        'Label2
        '
        Me.Label2.Image = My.Resources.Resources.menu_div
        Me.Label2.Location = New System.Drawing.Point(144, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(8, 32)
        Me.Label2.TabIndex = 2
        '
        'btnPaymentModify
        '
        Me.btnPaymentModify.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnPaymentModify.fnHelpButton = False
        Me.btnPaymentModify.fnRightPadding = 0
        Me.btnPaymentModify.fnSoftButton = True
        Me.btnPaymentModify.Location = New System.Drawing.Point(160, 8)
        Me.btnPaymentModify.Name = "btnPaymentModify"
        Me.btnPaymentModify.Size = New System.Drawing.Size(72, 32)
        Me.btnPaymentModify.TabIndex = 3
        Me.btnPaymentModify.Text = "납부 수정"
        '
        'btnPaymentRemove
        '
        Me.btnPaymentRemove.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnPaymentRemove.fnHelpButton = False
        Me.btnPaymentRemove.fnRightPadding = 0
        Me.btnPaymentRemove.fnSoftButton = True
        Me.btnPaymentRemove.Location = New System.Drawing.Point(240, 8)
        Me.btnPaymentRemove.Name = "btnPaymentRemove"
        Me.btnPaymentRemove.Size = New System.Drawing.Size(72, 32)
        Me.btnPaymentRemove.TabIndex = 4
        Me.btnPaymentRemove.Text = "납부 삭제"
        '
        'Label7
        '
        Me.Label7.Image = My.Resources.Resources.menu_div
        Me.Label7.Location = New System.Drawing.Point(320, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(8, 32)
        Me.Label7.TabIndex = 5
        '
        'btnPaymentSms
        '
        Me.btnPaymentSms.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnPaymentSms.fnHelpButton = False
        Me.btnPaymentSms.fnRightPadding = 0
        Me.btnPaymentSms.fnSoftButton = True
        Me.btnPaymentSms.Location = New System.Drawing.Point(336, 8)
        Me.btnPaymentSms.Name = "btnPaymentSms"
        Me.btnPaymentSms.Size = New System.Drawing.Size(72, 32)
        Me.btnPaymentSms.TabIndex = 6
        Me.btnPaymentSms.Text = "문자 전송"
        '
        'btnPaymentCall
        '
        Me.btnPaymentCall.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnPaymentCall.fnHelpButton = False
        Me.btnPaymentCall.fnRightPadding = 0
        Me.btnPaymentCall.fnSoftButton = True
        Me.btnPaymentCall.Location = New System.Drawing.Point(416, 8)
        Me.btnPaymentCall.Name = "btnPaymentCall"
        Me.btnPaymentCall.Size = New System.Drawing.Size(72, 32)
        Me.btnPaymentCall.TabIndex = 7
        Me.btnPaymentCall.Text = "전화 걸기"
        '
        'Label12
        '
        Me.Label12.Image = My.Resources.Resources.menu_div
        Me.Label12.Location = New System.Drawing.Point(496, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(8, 32)
        Me.Label12.TabIndex = 8
        '
        'btneReceipt
        '
        Me.btneReceipt.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btneReceipt.fnHelpButton = False
        Me.btneReceipt.fnRightPadding = 0
        Me.btneReceipt.fnSoftButton = True
        Me.btneReceipt.Location = New System.Drawing.Point(512, 8)
        Me.btneReceipt.Name = "btneReceipt"
        Me.btneReceipt.Size = New System.Drawing.Size(88, 32)
        Me.btneReceipt.TabIndex = 9
        Me.btneReceipt.Text = "카드 영수증"
        '
        'btneReceiptCash
        '
        Me.btneReceiptCash.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btneReceiptCash.fnHelpButton = False
        Me.btneReceiptCash.fnRightPadding = 0
        Me.btneReceiptCash.fnSoftButton = True
        Me.btneReceiptCash.Location = New System.Drawing.Point(608, 8)
        Me.btneReceiptCash.Name = "btneReceiptCash"
        Me.btneReceiptCash.Size = New System.Drawing.Size(88, 32)
        Me.btneReceiptCash.TabIndex = 10
        Me.btneReceiptCash.Text = "현금 영수증"
        '
        'Label13
        '
        Me.Label13.Image = My.Resources.Resources.menu_div
        Me.Label13.Location = New System.Drawing.Point(704, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(8, 32)
        Me.Label13.TabIndex = 11
        '
        'btnPaymentExcel
        '
        Me.btnPaymentExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnPaymentExcel.fnHelpButton = False
        Me.btnPaymentExcel.fnRightPadding = 0
        Me.btnPaymentExcel.fnSoftButton = True
        Me.btnPaymentExcel.Location = New System.Drawing.Point(720, 8)
        Me.btnPaymentExcel.Name = "btnPaymentExcel"
        Me.btnPaymentExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnPaymentExcel.TabIndex = 12
        Me.btnPaymentExcel.Text = "엑셀"
        '
        'btnPaymentPrint
        '
        Me.btnPaymentPrint.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnPaymentPrint.fnHelpButton = False
        Me.btnPaymentPrint.fnRightPadding = 0
        Me.btnPaymentPrint.fnSoftButton = True
        Me.btnPaymentPrint.Location = New System.Drawing.Point(800, 8)
        Me.btnPaymentPrint.Name = "btnPaymentPrint"
        Me.btnPaymentPrint.Size = New System.Drawing.Size(72, 32)
        Me.btnPaymentPrint.TabIndex = 13
        Me.btnPaymentPrint.Text = "출력"
        '
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub

    ' 참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    ' Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    ' 코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucPaymentList))
        Me.btnPaymentRefresh.SetYGap = 0
        Me.btnPaymentRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnPaymentRefresh.TabIndex = 0
        Me.btnPaymentRefresh.Text = " "
        Me.tabKsNet.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tabKsNet.Controls.Add(Me.RiverPanel4)
        Me.tabKsNet.Location = New System.Drawing.Point(4, 34)
        Me.tabKsNet.Margin = New System.Windows.Forms.Padding(0)
        Me.tabKsNet.Name = "tabKsNet"
        Me.tabKsNet.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabKsNet.Size = New System.Drawing.Size(1396, 565)
        Me.tabKsNet.TabIndex = 5
        Me.tabKsNet.Text = "단말기 거래"
        '
        'RiverPanel4
        '
        Me.RiverPanel4.Controls.Add(Me.lvBuyList)
        Me.RiverPanel4.Controls.Add(Me.lvKsCat)
        Me.RiverPanel4.Controls.Add(Me.Label24)
        Me.RiverPanel4.Controls.Add(Me.lvKsCatStatus)
        Me.RiverPanel4.Controls.Add(Me.Panel11)
        Me.RiverPanel4.Controls.Add(Me.Panel12)
        Me.RiverPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel4.fnSetDiameter = 0
        Me.RiverPanel4.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel4.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel4.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel4.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel4.Name = "RiverPanel4"
        Me.RiverPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel4.Size = New System.Drawing.Size(1382, 550)
        Me.RiverPanel4.TabIndex = 2
        '
        'lvBuyList
        '
        Me.lvBuyList.AllowColumnReorder = True
        Me.lvBuyList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvBuyList.AutoNoResult = False
        Me.lvBuyList.AutoSort = True
        Me.lvBuyList.AutoSortEndUpdate = True
        Me.lvBuyList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader67})
        Me.lvBuyList.fnSetColumnSizeSaveTF = True
        Me.lvBuyList.fnSetCopyTF = True
        Me.lvBuyList.fnSetDelTF = True
        Me.lvBuyList.fnUseFilterTF = False
        Me.lvBuyList.FullRowSelect = True
        Me.lvBuyList.GridLines = True
        Me.lvBuyList.HideSelection = False
        Me.lvBuyList.Location = New System.Drawing.Point(640, 288)
        Me.lvBuyList.Name = "lvBuyList"
        Me.lvBuyList.Size = New System.Drawing.Size(488, 192)
        Me.lvBuyList.TabIndex = 57
        Me.lvBuyList.UseCompatibleStateImageBehavior = False
        Me.lvBuyList.View = System.Windows.Forms.View.Details
        Me.lvBuyList.Visible = False
        '
        'ColumnHeader67
        '
        Me.ColumnHeader67.Text = "영수증출력용 리스트"
        Me.ColumnHeader67.Width = 200
        '
        'lvKsCat
        '
        Me.lvKsCat.AllowColumnReorder = True
        Me.lvKsCat.AutoNoResult = True
        Me.lvKsCat.AutoSort = True
        Me.lvKsCat.AutoSortEndUpdate = True
        Me.lvKsCat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvKsCat.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader68, Me.ColumnHeader69, Me.ColumnHeader70, Me.ColumnHeader71, Me.ColumnHeader72, Me.ColumnHeader73, Me.ColumnHeader74, Me.ColumnHeader75, Me.ColumnHeader76, Me.ColumnHeader126, Me.ColumnHeader127, Me.ColumnHeader128, Me.ColumnHeader132, Me.ColumnHeader131, Me.ColumnHeader138})
        Me.lvKsCat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvKsCat.fnSetColumnSizeSaveTF = True
        Me.lvKsCat.fnSetCopyTF = True
        Me.lvKsCat.fnSetDelTF = True
        Me.lvKsCat.fnUseFilterTF = False
        Me.lvKsCat.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.lvKsCat.FullRowSelect = True
        Me.lvKsCat.GridLines = True
        Me.lvKsCat.HideSelection = False
        Me.lvKsCat.Location = New System.Drawing.Point(1, 89)
        Me.lvKsCat.MultiSelect = False
        Me.lvKsCat.Name = "lvKsCat"
        Me.lvKsCat.Size = New System.Drawing.Size(1059, 460)
        Me.lvKsCat.TabIndex = 2
        Me.lvKsCat.UseCompatibleStateImageBehavior = False
        Me.lvKsCat.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader68
        '
        Me.ColumnHeader68.Text = "회원번호"
        Me.ColumnHeader68.Width = 100
        '
        'ColumnHeader69
        '
        Me.ColumnHeader69.Text = "이름"
        Me.ColumnHeader69.Width = 80
        '
        'ColumnHeader70
        '
        Me.ColumnHeader70.Text = "별명"
        Me.ColumnHeader70.Width = 80
        '
        'ColumnHeader71
        '
        Me.ColumnHeader71.Text = "휴대폰"
        Me.ColumnHeader71.Width = 100
        '
        'ColumnHeader72
        '
        Me.ColumnHeader72.Text = "거래결과"
        Me.ColumnHeader72.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader72.Width = 80
        '
        'ColumnHeader73
        '
        Me.ColumnHeader73.Text = "거래유형"
        Me.ColumnHeader73.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader73.Width = 80
        '
        'ColumnHeader74
        '
        Me.ColumnHeader74.Text = "거래금액"
        Me.ColumnHeader74.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader74.Width = 80
        '
        'ColumnHeader75
        '
        Me.ColumnHeader75.Text = "거래일자"
        Me.ColumnHeader75.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader75.Width = 100
        '
        'ColumnHeader76
        '
        Me.ColumnHeader76.Text = "승인번호"
        Me.ColumnHeader76.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader76.Width = 100
        '
        'ColumnHeader126
        '
        Me.ColumnHeader126.Text = "매입사"
        Me.ColumnHeader126.Width = 80
        '
        'ColumnHeader127
        '
        Me.ColumnHeader127.Text = "카드사"
        Me.ColumnHeader127.Width = 80
        '
        'ColumnHeader128
        '
        Me.ColumnHeader128.Text = "할부"
        Me.ColumnHeader128.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader132
        '
        Me.ColumnHeader132.Text = "부가세"
        Me.ColumnHeader132.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader132.Width = 80
        '
        'ColumnHeader131
        '
        Me.ColumnHeader131.Text = "등록일시"
        Me.ColumnHeader131.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader131.Width = 140
        '
        'ColumnHeader138
        '
        Me.ColumnHeader138.Text = "거래오류내용"
        Me.ColumnHeader138.Width = 200
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label24.Location = New System.Drawing.Point(1060, 89)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(1, 460)
        Me.Label24.TabIndex = 59
        '
        'lvKsCatStatus
        '
        Me.lvKsCatStatus.AllowColumnReorder = True
        Me.lvKsCatStatus.AutoNoResult = False
        Me.lvKsCatStatus.AutoSort = True
        Me.lvKsCatStatus.AutoSortEndUpdate = True
        Me.lvKsCatStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvKsCatStatus.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader84, Me.ColumnHeader88, Me.ColumnHeader125})
        Me.lvKsCatStatus.Dock = System.Windows.Forms.DockStyle.Right
        Me.lvKsCatStatus.fnSetColumnSizeSaveTF = True
        Me.lvKsCatStatus.fnSetCopyTF = True
        Me.lvKsCatStatus.fnSetDelTF = True
        Me.lvKsCatStatus.fnUseFilterTF = False
        Me.lvKsCatStatus.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lvKsCatStatus.FullRowSelect = True
        Me.lvKsCatStatus.GridLines = True
        Me.lvKsCatStatus.HideSelection = False
        Me.lvKsCatStatus.Location = New System.Drawing.Point(1061, 89)
        Me.lvKsCatStatus.MultiSelect = False
        Me.lvKsCatStatus.Name = "lvKsCatStatus"
        Me.lvKsCatStatus.Size = New System.Drawing.Size(320, 460)
        Me.lvKsCatStatus.TabIndex = 58
        Me.lvKsCatStatus.UseCompatibleStateImageBehavior = False
        Me.lvKsCatStatus.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader84
        '
        Me.ColumnHeader84.Text = "구분"
        Me.ColumnHeader84.Width = 150
        '
        'ColumnHeader88
        '
        Me.ColumnHeader88.Text = "수량"
        Me.ColumnHeader88.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader125
        '
        Me.ColumnHeader125.Text = "금액"
        Me.ColumnHeader125.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader125.Width = 80
        '
        'Panel11
        '
        Me.Panel11.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel11.Controls.Add(Me.dtpKsCatDate)
        Me.Panel11.Controls.Add(Me.btnKsCatKeyword)
        Me.Panel11.Controls.Add(Me.txtKsCatKeyword)
        Me.Panel11.Controls.Add(Me.cboResultDiv)
        Me.Panel11.Controls.Add(Me.cboMemberGroupKsCat)
        Me.Panel11.Controls.Add(Me.cboKsCodeDiv)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(1, 49)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(1380, 40)
        Me.Panel11.TabIndex = 1
        '
        'dtpKsCatDate
        '
        Me.dtpKsCatDate.BackColor = System.Drawing.Color.White
        Me.dtpKsCatDate.fnSetFastDateView = False
        Me.dtpKsCatDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.Day
        Me.dtpKsCatDate.Location = New System.Drawing.Point(8, 8)
        Me.dtpKsCatDate.Name = "dtpKsCatDate"
        Me.dtpKsCatDate.Size = New System.Drawing.Size(304, 25)
        Me.dtpKsCatDate.TabIndex = 8
        '
        'btnKsCatKeyword
        '
        Me.btnKsCatKeyword.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnKsCatKeyword.ForeColor = System.Drawing.Color.Black
        Me.btnKsCatKeyword.Image = My.Resources.Resources.magnifier
        Me.btnKsCatKeyword.Location = New System.Drawing.Point(824, 8)
        Me.btnKsCatKeyword.Name = "btnKsCatKeyword"
        Me.btnKsCatKeyword.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.RoundButtonStyle
        Me.btnKsCatKeyword.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnKsCatKeyword.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnKsCatKeyword.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnKsCatKeyword.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnKsCatKeyword.SetFocusMark = True
        Me.btnKsCatKeyword.SetImageXGap = 0
        Me.btnKsCatKeyword.SetImageYGap = 0
        Me.btnKsCatKeyword.SetLeftRounding = True
        Me.btnKsCatKeyword.SetOnOff = True
        Me.btnKsCatKeyword.SetRightRounding = True
        Me.btnKsCatKeyword.SetSubTextMode = False
        Me.btnKsCatKeyword.SetXGap = 0
        Me.btnKsCatKeyword.SetYGap = 0
        Me.btnKsCatKeyword.Size = New System.Drawing.Size(64, 25)
        Me.btnKsCatKeyword.TabIndex = 7
        Me.btnKsCatKeyword.Text = "찾기"
        Me.btnKsCatKeyword.UseVisualStyleBackColor = False
        '
        'txtKsCatKeyword
        '
        Me.txtKsCatKeyword.BackColor = System.Drawing.Color.White
        Me.txtKsCatKeyword.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.txtKsCatKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtKsCatKeyword.Location = New System.Drawing.Point(696, 9)
        Me.txtKsCatKeyword.MaxLength = 40
        Me.txtKsCatKeyword.Name = "txtKsCatKeyword"
        Me.txtKsCatKeyword.SetBackColor = System.Drawing.Color.White
        Me.txtKsCatKeyword.SetBackColorChange = True
        Me.txtKsCatKeyword.SetEnterToTabTF = False
        Me.txtKsCatKeyword.SetForeColor = System.Drawing.Color.Black
        Me.txtKsCatKeyword.SetInputAutoComma = False
        Me.txtKsCatKeyword.SetInputDecimalPoint = False
        Me.txtKsCatKeyword.SetInputMinus = False
        Me.txtKsCatKeyword.SetInputNumber = False
        Me.txtKsCatKeyword.SetInputPlus = False
        Me.txtKsCatKeyword.Size = New System.Drawing.Size(120, 23)
        Me.txtKsCatKeyword.TabIndex = 6
        Me.txtKsCatKeyword.TextDefault = "검색어"
        '
        'cboResultDiv
        '
        Me.cboResultDiv.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboResultDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboResultDiv.fnSetDefaultTextColor = True
        Me.cboResultDiv.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboResultDiv.ItemHeight = 17
        Me.cboResultDiv.Location = New System.Drawing.Point(312, 9)
        Me.cboResultDiv.Name = "cboResultDiv"
        Me.cboResultDiv.Size = New System.Drawing.Size(120, 23)
        Me.cboResultDiv.TabIndex = 1
        '
        'cboMemberGroupKsCat
        '
        Me.cboMemberGroupKsCat.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberGroupKsCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberGroupKsCat.fnSetDefaultTextColor = True
        Me.cboMemberGroupKsCat.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberGroupKsCat.ItemHeight = 17
        Me.cboMemberGroupKsCat.Location = New System.Drawing.Point(568, 9)
        Me.cboMemberGroupKsCat.Name = "cboMemberGroupKsCat"
        Me.cboMemberGroupKsCat.Size = New System.Drawing.Size(120, 23)
        Me.cboMemberGroupKsCat.TabIndex = 4
        '
        'cboKsCodeDiv
        '
        Me.cboKsCodeDiv.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboKsCodeDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKsCodeDiv.fnSetDefaultTextColor = True
        Me.cboKsCodeDiv.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboKsCodeDiv.ItemHeight = 17
        Me.cboKsCodeDiv.Location = New System.Drawing.Point(440, 9)
        Me.cboKsCodeDiv.Name = "cboKsCodeDiv"
        Me.cboKsCodeDiv.Size = New System.Drawing.Size(120, 23)
        Me.cboKsCodeDiv.TabIndex = 2
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel12.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel12.Controls.Add(Me.btnKsCatCall)
        Me.Panel12.Controls.Add(Me.btnKsCatPrintReceipt)
        Me.Panel12.Controls.Add(Me.btnKsCatCancel)
        Me.Panel12.Controls.Add(Me.btnKsCatPrint)
        Me.Panel12.Controls.Add(Me.Label15)
        Me.Panel12.Controls.Add(Me.btnKsCatMemberPopup)
        Me.Panel12.Controls.Add(Me.btnKsCatSms)
        Me.Panel12.Controls.Add(Me.btnKsCatExcel)
        Me.Panel12.Controls.Add(Me.Label23)
        Me.Panel12.Controls.Add(Me.btnKsCatRefresh)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Panel12.Location = New System.Drawing.Point(1, 1)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(1380, 48)
        Me.Panel12.TabIndex = 0
        '
        'btnKsCatCall
        '
        Me.btnKsCatCall.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnKsCatCall.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Normal
        Me.btnKsCatCall.fnHelpButton = False
        Me.btnKsCatCall.fnRightPadding = 0
        Me.btnKsCatCall.fnSoftButton = True
        Me.btnKsCatCall.Location = New System.Drawing.Point(368, 8)
        Me.btnKsCatCall.Name = "btnKsCatCall"
        Me.btnKsCatCall.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.NormalButtonStyle
        Me.btnKsCatCall.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnKsCatCall.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnKsCatCall.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnKsCatCall.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnKsCatCall.SetFocusMark = True
        Me.btnKsCatCall.SetImageXGap = 0
        Me.btnKsCatCall.SetImageYGap = 0
        Me.btnKsCatCall.SetLeftRounding = True
        Me.btnKsCatCall.SetOnOff = True
        Me.btnKsCatCall.SetRightRounding = True
        Me.btnKsCatCall.SetSubTextMode = False
        Me.btnKsCatCall.SetXGap = 0
        Me.btnKsCatCall.SetYGap = 0
        Me.btnKsCatCall.Size = New System.Drawing.Size(72, 32)
        Me.btnKsCatCall.TabIndex = 21
        Me.btnKsCatCall.Text = "전화걸기"
        Me.btnKsCatCall.UseVisualStyleBackColor = False
        '
        'btnKsCatPrintReceipt
        '
        Me.btnKsCatPrintReceipt.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Normal
        Me.btnKsCatPrintReceipt.fnHelpButton = False
        Me.btnKsCatPrintReceipt.fnRightPadding = 0
        Me.btnKsCatPrintReceipt.fnSoftButton = True
        Me.btnKsCatPrintReceipt.Location = New System.Drawing.Point(256, 8)
        Me.btnKsCatPrintReceipt.Name = "btnKsCatPrintReceipt"
        Me.btnKsCatPrintReceipt.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.NormalButtonStyle
        Me.btnKsCatPrintReceipt.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnKsCatPrintReceipt.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnKsCatPrintReceipt.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnKsCatPrintReceipt.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnKsCatPrintReceipt.SetFocusMark = True
        Me.btnKsCatPrintReceipt.SetImageXGap = 0
        Me.btnKsCatPrintReceipt.SetImageYGap = 0
        Me.btnKsCatPrintReceipt.SetLeftRounding = True
        Me.btnKsCatPrintReceipt.SetOnOff = True
        Me.btnKsCatPrintReceipt.SetRightRounding = True
        Me.btnKsCatPrintReceipt.SetSubTextMode = False
        Me.btnKsCatPrintReceipt.SetXGap = 0
        Me.btnKsCatPrintReceipt.SetYGap = 0
        Me.btnKsCatPrintReceipt.Size = New System.Drawing.Size(104, 32)
        Me.btnKsCatPrintReceipt.TabIndex = 18
        Me.btnKsCatPrintReceipt.Text = "영수증 재출력"
        '
        'btnKsCatCancel
        '
        Me.btnKsCatCancel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Sub
        Me.btnKsCatCancel.fnHelpButton = False
        Me.btnKsCatCancel.fnRightPadding = 0
        Me.btnKsCatCancel.fnSoftButton = True
        Me.btnKsCatCancel.Location = New System.Drawing.Point(160, 8)
        Me.btnKsCatCancel.Name = "btnKsCatCancel"
        Me.btnKsCatCancel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.NormalButtonStyle
        Me.btnKsCatCancel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnKsCatCancel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnKsCatCancel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnKsCatCancel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnKsCatCancel.SetFocusMark = True
        Me.btnKsCatCancel.SetImageXGap = 0
        Me.btnKsCatCancel.SetImageYGap = 0
        Me.btnKsCatCancel.SetLeftRounding = True
        Me.btnKsCatCancel.SetOnOff = True
        Me.btnKsCatCancel.SetRightRounding = True
        Me.btnKsCatCancel.SetSubTextMode = False
        Me.btnKsCatCancel.SetXGap = 0
        Me.btnKsCatCancel.SetYGap = 0
        Me.btnKsCatCancel.Size = New System.Drawing.Size(72, 32)
        Me.btnKsCatCancel.TabIndex = 16
        Me.btnKsCatCancel.Text = "거래 취소"
        '
        'btnKsCatPrint
        '
        Me.btnKsCatPrint.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Normal
        Me.btnKsCatPrint.fnHelpButton = False
        Me.btnKsCatPrint.fnRightPadding = 0
        Me.btnKsCatPrint.fnSoftButton = True
        Me.btnKsCatPrint.Location = New System.Drawing.Point(608, 8)
        Me.btnKsCatPrint.Name = "btnKsCatPrint"
        Me.btnKsCatPrint.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.NormalButtonStyle
        Me.btnKsCatPrint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnKsCatPrint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnKsCatPrint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnKsCatPrint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnKsCatPrint.SetFocusMark = True
        Me.btnKsCatPrint.SetImageXGap = 0
        Me.btnKsCatPrint.SetImageYGap = 0
        Me.btnKsCatPrint.SetLeftRounding = True
        Me.btnKsCatPrint.SetOnOff = True
        Me.btnKsCatPrint.SetRightRounding = True
        Me.btnKsCatPrint.SetSubTextMode = False
        Me.btnKsCatPrint.SetXGap = 0
        Me.btnKsCatPrint.SetYGap = 0
        Me.btnKsCatPrint.Size = New System.Drawing.Size(72, 32)
        Me.btnKsCatPrint.TabIndex = 11
        Me.btnKsCatPrint.Text = "출력"
        '
        'Label15
        '
        Me.Label15.Image = CType(resources.GetObject("Label15.Image"), System.Drawing.Image)
        Me.Label15.Location = New System.Drawing.Point(144, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(8, 32)
        Me.Label15.TabIndex = 2
        '
        'btnKsCatMemberPopup
        '
        Me.btnKsCatMemberPopup.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.DropDown
        Me.btnKsCatMemberPopup.fnHelpButton = False
        Me.btnKsCatMemberPopup.fnRightPadding = 0
        Me.btnKsCatMemberPopup.fnSoftButton = True
        Me.btnKsCatMemberPopup.Image = My.Resources.Resources.application_double
        Me.btnKsCatMemberPopup.Location = New System.Drawing.Point(48, 8)
        Me.btnKsCatMemberPopup.Name = "btnKsCatMemberPopup"
        Me.btnKsCatMemberPopup.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.NormalButtonStyle
        Me.btnKsCatMemberPopup.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnKsCatMemberPopup.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnKsCatMemberPopup.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnKsCatMemberPopup.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnKsCatMemberPopup.SetFocusMark = True
        Me.btnKsCatMemberPopup.SetImageXGap = 0
        Me.btnKsCatMemberPopup.SetImageYGap = 0
        Me.btnKsCatMemberPopup.SetLeftRounding = True
        Me.btnKsCatMemberPopup.SetOnOff = True
        Me.btnKsCatMemberPopup.SetRightRounding = True
        Me.btnKsCatMemberPopup.SetSubTextMode = False
        Me.btnKsCatMemberPopup.SetXGap = 0
        Me.btnKsCatMemberPopup.SetYGap = 0
        Me.btnKsCatMemberPopup.Size = New System.Drawing.Size(88, 32)
        Me.btnKsCatMemberPopup.TabIndex = 1
        Me.btnKsCatMemberPopup.Text = "회원정보"
        '
        'btnKsCatSms
        '
        Me.btnKsCatSms.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Normal
        Me.btnKsCatSms.fnHelpButton = False
        Me.btnKsCatSms.fnRightPadding = 0
        Me.btnKsCatSms.fnSoftButton = True
        Me.btnKsCatSms.Location = New System.Drawing.Point(448, 8)
        Me.btnKsCatSms.Name = "btnKsCatSms"
        Me.btnKsCatSms.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.NormalButtonStyle
        Me.btnKsCatSms.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnKsCatSms.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnKsCatSms.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnKsCatSms.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnKsCatSms.SetFocusMark = True
        Me.btnKsCatSms.SetImageXGap = 0
        Me.btnKsCatSms.SetImageYGap = 0
        Me.btnKsCatSms.SetLeftRounding = True
        Me.btnKsCatSms.SetOnOff = True
        Me.btnKsCatSms.SetRightRounding = True
        Me.btnKsCatSms.SetSubTextMode = False
        Me.btnKsCatSms.SetXGap = 0
        Me.btnKsCatSms.SetYGap = 0
        Me.btnKsCatSms.Size = New System.Drawing.Size(72, 32)
        Me.btnKsCatSms.TabIndex = 9
        Me.btnKsCatSms.Text = "메시지"
        '
        'btnKsCatExcel
        '
        Me.btnKsCatExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Normal
        Me.btnKsCatExcel.fnHelpButton = False
        Me.btnKsCatExcel.fnRightPadding = 0
        Me.btnKsCatExcel.fnSoftButton = True
        Me.btnKsCatExcel.Location = New System.Drawing.Point(528, 8)
        Me.btnKsCatExcel.Name = "btnKsCatExcel"
        Me.btnKsCatExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.NormalButtonStyle
        Me.btnKsCatExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnKsCatExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnKsCatExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnKsCatExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnKsCatExcel.SetFocusMark = True
        Me.btnKsCatExcel.SetImageXGap = 0
        Me.btnKsCatExcel.SetImageYGap = 0
        Me.btnKsCatExcel.SetLeftRounding = True
        Me.btnKsCatExcel.SetOnOff = True
        Me.btnKsCatExcel.SetRightRounding = True
        Me.btnKsCatExcel.SetSubTextMode = False
        Me.btnKsCatExcel.SetXGap = 0
        Me.btnKsCatExcel.SetYGap = 0
        Me.btnKsCatExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnKsCatExcel.TabIndex = 10
        Me.btnKsCatExcel.Text = "엑셀"
        '
        'Label23
        '
        Me.Label23.Image = CType(resources.GetObject("Label23.Image"), System.Drawing.Image)
        Me.Label23.Location = New System.Drawing.Point(240, 8)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(8, 32)
        Me.Label23.TabIndex = 8
        '
        'btnKsCatRefresh
        '
        Me.btnKsCatRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.DropDown
        Me.btnKsCatRefresh.fnHelpButton = False
        Me.btnKsCatRefresh.fnRightPadding = 0
        Me.btnKsCatRefresh.fnSoftButton = True
        Me.btnKsCatRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnKsCatRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnKsCatRefresh.Name = "btnKsCatRefresh"
        Me.btnKsCatRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.NormalButtonStyle
        Me.btnKsCatRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnKsCatRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnKsCatRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnKsCatRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnKsCatRefresh.SetFocusMark = True
        Me.btnKsCatRefresh.SetImageXGap = 0
        Me.btnKsCatRefresh.SetImageYGap = 0
        Me.btnKsCatRefresh.SetLeftRounding = True
        Me.btnKsCatRefresh.SetOnOff = True
        Me.btnKsCatRefresh.SetRightRounding = True
        Me.btnKsCatRefresh.SetSubTextMode = False
        Me.btnKsCatRefresh.SetXGap = 0
        Me.btnKsCatRefresh.SetYGap = 0
        Me.btnKsCatRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnKsCatRefresh.TabIndex = 0
        Me.btnKsCatRefresh.Text = " "
        '
        'tabInnoPay
        '
        Me.tabInnoPay.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tabInnoPay.Controls.Add(Me.RiverPanel12)
        Me.tabInnoPay.Location = New System.Drawing.Point(4, 34)
        Me.tabInnoPay.Name = "tabInnoPay"
        Me.tabInnoPay.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabInnoPay.Size = New System.Drawing.Size(1396, 565)
        Me.tabInnoPay.TabIndex = 6
        Me.tabInnoPay.Text = "온라인 거래"
        '
        'RiverPanel12
        '
        Me.RiverPanel12.Controls.Add(Me.lvInnoPay)
        Me.RiverPanel12.Controls.Add(Me.Label32)
        Me.RiverPanel12.Controls.Add(Me.lvInnoPayStatus)
        Me.RiverPanel12.Controls.Add(Me.Panel23)
        Me.RiverPanel12.Controls.Add(Me.Panel24)
        Me.RiverPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel12.fnSetDiameter = 0
        Me.RiverPanel12.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel12.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel12.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel12.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel12.Name = "RiverPanel12"
        Me.RiverPanel12.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel12.Size = New System.Drawing.Size(1382, 550)
        Me.RiverPanel12.TabIndex = 3
        '
        'lvInnoPay
        '
        Me.lvInnoPay.AllowColumnReorder = True
        Me.lvInnoPay.AutoNoResult = True
        Me.lvInnoPay.AutoSort = True
        Me.lvInnoPay.AutoSortEndUpdate = True
        Me.lvInnoPay.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvInnoPay.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader162, Me.ColumnHeader163, Me.ColumnHeader164, Me.ColumnHeader165, Me.ColumnHeader244, Me.ColumnHeader166, Me.ColumnHeader167, Me.ColumnHeader168, Me.ColumnHeader169, Me.ColumnHeader170, Me.ColumnHeader171, Me.ColumnHeader172, Me.ColumnHeader237, Me.ColumnHeader239, Me.ColumnHeader238})
        Me.lvInnoPay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvInnoPay.fnSetColumnSizeSaveTF = True
        Me.lvInnoPay.fnSetCopyTF = True
        Me.lvInnoPay.fnSetDelTF = True
        Me.lvInnoPay.fnUseFilterTF = False
        Me.lvInnoPay.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.lvInnoPay.FullRowSelect = True
        Me.lvInnoPay.GridLines = True
        Me.lvInnoPay.HideSelection = False
        Me.lvInnoPay.Location = New System.Drawing.Point(1, 89)
        Me.lvInnoPay.MultiSelect = False
        Me.lvInnoPay.Name = "lvInnoPay"
        Me.lvInnoPay.Size = New System.Drawing.Size(1059, 460)
        Me.lvInnoPay.TabIndex = 2
        Me.lvInnoPay.UseCompatibleStateImageBehavior = False
        Me.lvInnoPay.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader162
        '
        Me.ColumnHeader162.Text = "회원번호"
        Me.ColumnHeader162.Width = 100
        '
        'ColumnHeader163
        '
        Me.ColumnHeader163.Text = "이름"
        Me.ColumnHeader163.Width = 80
        '
        'ColumnHeader164
        '
        Me.ColumnHeader164.Text = "별명"
        Me.ColumnHeader164.Width = 80
        '
        'ColumnHeader165
        '
        Me.ColumnHeader165.Text = "휴대폰"
        Me.ColumnHeader165.Width = 100
        '
        'ColumnHeader244
        '
        Me.ColumnHeader244.Text = "구매상품"
        Me.ColumnHeader244.Width = 140
        '
        'ColumnHeader166
        '
        Me.ColumnHeader166.Text = "거래결과"
        Me.ColumnHeader166.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader166.Width = 80
        '
        'ColumnHeader167
        '
        Me.ColumnHeader167.Text = "거래유형"
        Me.ColumnHeader167.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader167.Width = 80
        '
        'ColumnHeader168
        '
        Me.ColumnHeader168.Text = "거래금액"
        Me.ColumnHeader168.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader168.Width = 80
        '
        'ColumnHeader169
        '
        Me.ColumnHeader169.Text = "거래일자"
        Me.ColumnHeader169.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader169.Width = 100
        '
        'ColumnHeader170
        '
        Me.ColumnHeader170.Text = "승인번호"
        Me.ColumnHeader170.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader170.Width = 100
        '
        'ColumnHeader171
        '
        Me.ColumnHeader171.Text = "거래방법"
        Me.ColumnHeader171.Width = 100
        '
        'ColumnHeader172
        '
        Me.ColumnHeader172.Text = "카드사"
        Me.ColumnHeader172.Width = 80
        '
        'ColumnHeader237
        '
        Me.ColumnHeader237.Text = "할부"
        Me.ColumnHeader237.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader239
        '
        Me.ColumnHeader239.Text = "등록일시"
        Me.ColumnHeader239.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader239.Width = 140
        '
        'ColumnHeader238
        '
        Me.ColumnHeader238.Text = "유효기간"
        Me.ColumnHeader238.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader238.Width = 140
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label32.Location = New System.Drawing.Point(1060, 89)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(1, 460)
        Me.Label32.TabIndex = 59
        '
        'lvInnoPayStatus
        '
        Me.lvInnoPayStatus.AllowColumnReorder = True
        Me.lvInnoPayStatus.AutoNoResult = False
        Me.lvInnoPayStatus.AutoSort = True
        Me.lvInnoPayStatus.AutoSortEndUpdate = True
        Me.lvInnoPayStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvInnoPayStatus.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader241, Me.ColumnHeader242, Me.ColumnHeader243})
        Me.lvInnoPayStatus.Dock = System.Windows.Forms.DockStyle.Right
        Me.lvInnoPayStatus.fnSetColumnSizeSaveTF = True
        Me.lvInnoPayStatus.fnSetCopyTF = True
        Me.lvInnoPayStatus.fnSetDelTF = True
        Me.lvInnoPayStatus.fnUseFilterTF = False
        Me.lvInnoPayStatus.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.lvInnoPayStatus.FullRowSelect = True
        Me.lvInnoPayStatus.GridLines = True
        Me.lvInnoPayStatus.HideSelection = False
        Me.lvInnoPayStatus.Location = New System.Drawing.Point(1061, 89)
        Me.lvInnoPayStatus.MultiSelect = False
        Me.lvInnoPayStatus.Name = "lvInnoPayStatus"
        Me.lvInnoPayStatus.Size = New System.Drawing.Size(320, 460)
        Me.lvInnoPayStatus.TabIndex = 58
        Me.lvInnoPayStatus.UseCompatibleStateImageBehavior = False
        Me.lvInnoPayStatus.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader241
        '
        Me.ColumnHeader241.Text = "구분"
        Me.ColumnHeader241.Width = 150
        '
        'ColumnHeader242
        '
        Me.ColumnHeader242.Text = "수량"
        Me.ColumnHeader242.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader243
        '
        Me.ColumnHeader243.Text = "금액"
        Me.ColumnHeader243.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader243.Width = 80
        '
        'Panel23
        '
        Me.Panel23.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel23.Controls.Add(Me.dtpInnoPayDate)
        Me.Panel23.Controls.Add(Me.btnInnoPaySearch)
        Me.Panel23.Controls.Add(Me.txtInnoPayKeyword)
        Me.Panel23.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel23.Location = New System.Drawing.Point(1, 49)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(1380, 40)
        Me.Panel23.TabIndex = 1
        '
        'dtpInnoPayDate
        '
        Me.dtpInnoPayDate.BackColor = System.Drawing.Color.White
        Me.dtpInnoPayDate.fnSetFastDateView = False
        Me.dtpInnoPayDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.Day
        Me.dtpInnoPayDate.Location = New System.Drawing.Point(8, 8)
        Me.dtpInnoPayDate.Name = "dtpInnoPayDate"
        Me.dtpInnoPayDate.Size = New System.Drawing.Size(304, 25)
        Me.dtpInnoPayDate.TabIndex = 8
        '
        'btnInnoPaySearch
        '
        Me.btnInnoPaySearch.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnInnoPaySearch.ForeColor = System.Drawing.Color.Black
        Me.btnInnoPaySearch.Location = New System.Drawing.Point(440, 8)
        Me.btnInnoPaySearch.Name = "btnInnoPaySearch"
        Me.btnInnoPaySearch.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.RoundButtonStyle
        Me.btnInnoPaySearch.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnInnoPaySearch.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnInnoPaySearch.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnInnoPaySearch.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnInnoPaySearch.SetFocusMark = True
        Me.btnInnoPaySearch.SetImageXGap = 0
        Me.btnInnoPaySearch.SetImageYGap = 0
        Me.btnInnoPaySearch.SetLeftRounding = True
        Me.btnInnoPaySearch.SetOnOff = True
        Me.btnInnoPaySearch.SetRightRounding = True
        Me.btnInnoPaySearch.SetSubTextMode = False
        Me.btnInnoPaySearch.SetXGap = 0
        Me.btnInnoPaySearch.SetYGap = 0
        Me.btnInnoPaySearch.Size = New System.Drawing.Size(64, 25)
        Me.btnInnoPaySearch.TabIndex = 7
        Me.btnInnoPaySearch.Text = "찾기"
        Me.btnInnoPaySearch.UseVisualStyleBackColor = False
        '
        'txtInnoPayKeyword
        '
        Me.txtInnoPayKeyword.BackColor = System.Drawing.Color.White
        Me.txtInnoPayKeyword.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.txtInnoPayKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtInnoPayKeyword.Location = New System.Drawing.Point(312, 9)
        Me.txtInnoPayKeyword.MaxLength = 40
        Me.txtInnoPayKeyword.Name = "txtInnoPayKeyword"
        Me.txtInnoPayKeyword.SetBackColor = System.Drawing.Color.White
        Me.txtInnoPayKeyword.SetBackColorChange = True
        Me.txtInnoPayKeyword.SetEnterToTabTF = False
        Me.txtInnoPayKeyword.SetForeColor = System.Drawing.Color.Black
        Me.txtInnoPayKeyword.SetInputAutoComma = False
        Me.txtInnoPayKeyword.SetInputDecimalPoint = False
        Me.txtInnoPayKeyword.SetInputMinus = False
        Me.txtInnoPayKeyword.SetInputNumber = False
        Me.txtInnoPayKeyword.SetInputPlus = False
        Me.txtInnoPayKeyword.Size = New System.Drawing.Size(120, 23)
        Me.txtInnoPayKeyword.TabIndex = 6
        Me.txtInnoPayKeyword.TextDefault = "검색어"
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel24.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel24.Controls.Add(Me.btnInnoPayLink)
        Me.Panel24.Controls.Add(Me.Label36)
        Me.Panel24.Controls.Add(Me.btnInnoPayCall)
        Me.Panel24.Controls.Add(Me.btnInnoPayCancel)
        Me.Panel24.Controls.Add(Me.btnInnoPayPrint)
        Me.Panel24.Controls.Add(Me.Label34)
        Me.Panel24.Controls.Add(Me.btnInnoPayMemberPopup)
        Me.Panel24.Controls.Add(Me.btnInnoPaySms)
        Me.Panel24.Controls.Add(Me.btnInnoPayExcel)
        Me.Panel24.Controls.Add(Me.Label35)
        Me.Panel24.Controls.Add(Me.btnInnoPayRefresh)
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel24.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Panel24.Location = New System.Drawing.Point(1, 1)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(1380, 48)
        Me.Panel24.TabIndex = 0
        '
        'btnInnoPayLink
        '
        Me.btnInnoPayLink.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.MainButtonStyle
        Me.btnInnoPayLink.fnHelpButton = False
        Me.btnInnoPayLink.fnRightPadding = 0
        Me.btnInnoPayLink.fnSoftButton = True
        Me.btnInnoPayLink.Location = New System.Drawing.Point(256, 8)
        Me.btnInnoPayLink.Name = "btnInnoPayLink"
        Me.btnInnoPayLink.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.NormalButtonStyle
        Me.btnInnoPayLink.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnInnoPayLink.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnInnoPayLink.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnInnoPayLink.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnInnoPayLink.SetFocusMark = True
        Me.btnInnoPayLink.SetImageXGap = 0
        Me.btnInnoPayLink.SetImageYGap = 0
        Me.btnInnoPayLink.SetLeftRounding = True
        Me.btnInnoPayLink.SetOnOff = True
        Me.btnInnoPayLink.SetRightRounding = True
        Me.btnInnoPayLink.SetSubTextMode = False
        Me.btnInnoPayLink.SetXGap = 0
        Me.btnInnoPayLink.SetYGap = 0
        Me.btnInnoPayLink.Size = New System.Drawing.Size(104, 32)
        Me.btnInnoPayLink.TabIndex = 23
        Me.btnInnoPayLink.Text = "결제 링크 접속"
        '
        'Label36
        '
        Me.Label36.Image = CType(resources.GetObject("Label36.Image"), System.Drawing.Image)
        Me.Label36.Location = New System.Drawing.Point(368, 8)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(8, 32)
        Me.Label36.TabIndex = 22
        '
        'btnInnoPayCall
        '
        Me.btnInnoPayCall.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnInnoPayCall.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Normal
        Me.btnInnoPayCall.fnHelpButton = False
        Me.btnInnoPayCall.fnRightPadding = 0
        Me.btnInnoPayCall.fnSoftButton = True
        Me.btnInnoPayCall.Location = New System.Drawing.Point(384, 8)
        Me.btnInnoPayCall.Name = "btnInnoPayCall"
        Me.btnInnoPayCall.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.NormalButtonStyle
        Me.btnInnoPayCall.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnInnoPayCall.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnInnoPayCall.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnInnoPayCall.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnInnoPayCall.SetFocusMark = True
        Me.btnInnoPayCall.SetImageXGap = 0
        Me.btnInnoPayCall.SetImageYGap = 0
        Me.btnInnoPayCall.SetLeftRounding = True
        Me.btnInnoPayCall.SetOnOff = True
        Me.btnInnoPayCall.SetRightRounding = True
        Me.btnInnoPayCall.SetSubTextMode = False
        Me.btnInnoPayCall.SetXGap = 0
        Me.btnInnoPayCall.SetYGap = 0
        Me.btnInnoPayCall.Size = New System.Drawing.Size(72, 32)
        Me.btnInnoPayCall.TabIndex = 21
        Me.btnInnoPayCall.Text = "전화걸기"
        Me.btnInnoPayCall.UseVisualStyleBackColor = False
        '
        'btnInnoPayCancel
        '
        Me.btnInnoPayCancel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Sub
        Me.btnInnoPayCancel.fnHelpButton = False
        Me.btnInnoPayCancel.fnRightPadding = 0
        Me.btnInnoPayCancel.fnSoftButton = True
        Me.btnInnoPayCancel.Location = New System.Drawing.Point(160, 8)
        Me.btnInnoPayCancel.Name = "btnInnoPayCancel"
        Me.btnInnoPayCancel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.NormalButtonStyle
        Me.btnInnoPayCancel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnInnoPayCancel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnInnoPayCancel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnInnoPayCancel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnInnoPayCancel.SetFocusMark = True
        Me.btnInnoPayCancel.SetImageXGap = 0
        Me.btnInnoPayCancel.SetImageYGap = 0
        Me.btnInnoPayCancel.SetLeftRounding = True
        Me.btnInnoPayCancel.SetOnOff = True
        Me.btnInnoPayCancel.SetRightRounding = True
        Me.btnInnoPayCancel.SetSubTextMode = False
        Me.btnInnoPayCancel.SetXGap = 0
        Me.btnInnoPayCancel.SetYGap = 0
        Me.btnInnoPayCancel.Size = New System.Drawing.Size(72, 32)
        Me.btnInnoPayCancel.TabIndex = 16
        Me.btnInnoPayCancel.Text = "거래 취소"
        '
        'btnInnoPayPrint
        '
        Me.btnInnoPayPrint.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Normal
        Me.btnInnoPayPrint.fnHelpButton = False
        Me.btnInnoPayPrint.fnRightPadding = 0
        Me.btnInnoPayPrint.fnSoftButton = True
        Me.btnInnoPayPrint.Location = New System.Drawing.Point(624, 8)
        Me.btnInnoPayPrint.Name = "btnInnoPayPrint"
        Me.btnInnoPayPrint.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.NormalButtonStyle
        Me.btnInnoPayPrint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnInnoPayPrint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnInnoPayPrint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnInnoPayPrint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnInnoPayPrint.SetFocusMark = True
        Me.btnInnoPayPrint.SetImageXGap = 0
        Me.btnInnoPayPrint.SetImageYGap = 0
        Me.btnInnoPayPrint.SetLeftRounding = True
        Me.btnInnoPayPrint.SetOnOff = True
        Me.btnInnoPayPrint.SetRightRounding = True
        Me.btnInnoPayPrint.SetSubTextMode = False
        Me.btnInnoPayPrint.SetXGap = 0
        Me.btnInnoPayPrint.SetYGap = 0
        Me.btnInnoPayPrint.Size = New System.Drawing.Size(72, 32)
        Me.btnInnoPayPrint.TabIndex = 11
        Me.btnInnoPayPrint.Text = "출력"
        '
        'Label34
        '
        Me.Label34.Image = CType(resources.GetObject("Label34.Image"), System.Drawing.Image)
        Me.Label34.Location = New System.Drawing.Point(144, 8)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(8, 32)
        Me.Label34.TabIndex = 2
        '
        'btnInnoPayMemberPopup
        '
        Me.btnInnoPayMemberPopup.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.DropDown
        Me.btnInnoPayMemberPopup.fnHelpButton = False
        Me.btnInnoPayMemberPopup.fnRightPadding = 0
        Me.btnInnoPayMemberPopup.fnSoftButton = True
        Me.btnInnoPayMemberPopup.Image = My.Resources.Resources.application_double
        Me.btnInnoPayMemberPopup.Location = New System.Drawing.Point(48, 8)
        Me.btnInnoPayMemberPopup.Name = "btnInnoPayMemberPopup"
        Me.btnInnoPayMemberPopup.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.NormalButtonStyle
        Me.btnInnoPayMemberPopup.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnInnoPayMemberPopup.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnInnoPayMemberPopup.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnInnoPayMemberPopup.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnInnoPayMemberPopup.SetFocusMark = True
        Me.btnInnoPayMemberPopup.SetImageXGap = 0
        Me.btnInnoPayMemberPopup.SetImageYGap = 0
    End Sub

End Class
