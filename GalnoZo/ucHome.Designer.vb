<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ucHome : Inherits GalnoZo.uc00UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucHome))
        Me.txtCompanyTitle = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnAppVitaminCrmCatalog = New System.Windows.Forms.Label()
        Me.btnAppVitaminCrm = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnAppVitaminCrmAttend = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtSmsMoney = New System.Windows.Forms.Label()
        Me.btnSmsRecharge = New RiverControl.RiverButton()
        Me.lblUseInfo = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lvMemberSecede = New RiverControl.RiverLsitView()
        Me.chMemberSecede = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtSecedeCount = New System.Windows.Forms.Label()
        Me.lblMemberSecede = New System.Windows.Forms.Label()
        Me.txtMemberNewCount = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lvMemberBody = New RiverControl.RiverLsitView()
        Me.chMemberBody = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtBodyCount = New System.Windows.Forms.Label()
        Me.lblMemberBody = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lvNotice = New RiverControl.RiverLsitView()
        Me.chNotice = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblNotice = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lvPayment = New RiverControl.RiverLsitView()
        Me.chPayment = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtPayCount = New System.Windows.Forms.Label()
        Me.lblPayment = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.lvMemberNew = New RiverControl.RiverLsitView()
        Me.chMemberNew = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblNewMember = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnPay = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnKakaoTalk = New RiverControl.RiverButton()
        Me.btnRefresh = New RiverControl.RiverButton()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.UcCalendar1 = New ucCalendar()
        Me.txtCalendarStatus = New System.Windows.Forms.Label()
        Me.pnlPayment = New System.Windows.Forms.Panel()
        Me.btnNextMonth = New RiverControl.RiverButton()
        Me.btnPrevMonth = New RiverControl.RiverButton()
        Me.lblCalendar = New System.Windows.Forms.Label()
        Me.imgPay = New System.Windows.Forms.ImageList(Me.components)
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.btnMember = New System.Windows.Forms.Label()
        Me.btnAttend = New System.Windows.Forms.Label()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.pnlPayment.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtCompanyTitle
        '
        Me.txtCompanyTitle.BackColor = System.Drawing.Color.Transparent
        Me.txtCompanyTitle.Font = New System.Drawing.Font("맑은 고딕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtCompanyTitle.ForeColor = System.Drawing.Color.SteelBlue
        Me.txtCompanyTitle.Location = New System.Drawing.Point(8, 8)
        Me.txtCompanyTitle.Name = "txtCompanyTitle"
        Me.txtCompanyTitle.Size = New System.Drawing.Size(392, 40)
        Me.txtCompanyTitle.TabIndex = 10
        Me.txtCompanyTitle.Text = "엔트로FIT 홈"
        Me.txtCompanyTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.Panel7)
        Me.Panel1.Controls.Add(Me.lblUseInfo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(494, 427)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(249, 428)
        Me.Panel1.TabIndex = 5
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.Controls.Add(Me.Panel10)
        Me.Panel7.Controls.Add(Me.Panel9)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 40)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel7.Size = New System.Drawing.Size(249, 388)
        Me.Panel7.TabIndex = 7
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label12)
        Me.Panel10.Controls.Add(Me.btnAppVitaminCrmCatalog)
        Me.Panel10.Controls.Add(Me.btnAppVitaminCrm)
        Me.Panel10.Controls.Add(Me.Label10)
        Me.Panel10.Controls.Add(Me.Label9)
        Me.Panel10.Controls.Add(Me.Label7)
        Me.Panel10.Controls.Add(Me.btnAppVitaminCrmAttend)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(8, 112)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(233, 240)
        Me.Panel10.TabIndex = 41
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Location = New System.Drawing.Point(21, 203)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 24)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "카다로그"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAppVitaminCrmCatalog
        '
        Me.btnAppVitaminCrmCatalog.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnAppVitaminCrmCatalog.BackColor = System.Drawing.Color.Transparent
        Me.btnAppVitaminCrmCatalog.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAppVitaminCrmCatalog.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnAppVitaminCrmCatalog.ForeColor = System.Drawing.Color.Black
        Me.btnAppVitaminCrmCatalog.Image = CType(resources.GetObject("btnAppVitaminCrmCatalog.Image"), System.Drawing.Image)
        Me.btnAppVitaminCrmCatalog.Location = New System.Drawing.Point(24, 128)
        Me.btnAppVitaminCrmCatalog.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAppVitaminCrmCatalog.Name = "btnAppVitaminCrmCatalog"
        Me.btnAppVitaminCrmCatalog.Size = New System.Drawing.Size(74, 74)
        Me.btnAppVitaminCrmCatalog.TabIndex = 23
        Me.btnAppVitaminCrmCatalog.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btnAppVitaminCrmCatalog, "엔트로FIT 카다로그")
        '
        'btnAppVitaminCrm
        '
        Me.btnAppVitaminCrm.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnAppVitaminCrm.BackColor = System.Drawing.Color.Transparent
        Me.btnAppVitaminCrm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAppVitaminCrm.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnAppVitaminCrm.ForeColor = System.Drawing.Color.Black
        Me.btnAppVitaminCrm.Image = CType(resources.GetObject("btnAppVitaminCrm.Image"), System.Drawing.Image)
        Me.btnAppVitaminCrm.Location = New System.Drawing.Point(24, 24)
        Me.btnAppVitaminCrm.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAppVitaminCrm.Name = "btnAppVitaminCrm"
        Me.btnAppVitaminCrm.Size = New System.Drawing.Size(74, 74)
        Me.btnAppVitaminCrm.TabIndex = 15
        Me.btnAppVitaminCrm.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btnAppVitaminCrm, "엔트로FIT")
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(129, 96)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 24)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "출석체크"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(21, 96)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 24)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "관리자앱"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(0, -3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(233, 24)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "모바일앱"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAppVitaminCrmAttend
        '
        Me.btnAppVitaminCrmAttend.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnAppVitaminCrmAttend.BackColor = System.Drawing.Color.Transparent
        Me.btnAppVitaminCrmAttend.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAppVitaminCrmAttend.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnAppVitaminCrmAttend.ForeColor = System.Drawing.Color.Black
        Me.btnAppVitaminCrmAttend.Image = CType(resources.GetObject("btnAppVitaminCrmAttend.Image"), System.Drawing.Image)
        Me.btnAppVitaminCrmAttend.Location = New System.Drawing.Point(132, 21)
        Me.btnAppVitaminCrmAttend.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAppVitaminCrmAttend.Name = "btnAppVitaminCrmAttend"
        Me.btnAppVitaminCrmAttend.Size = New System.Drawing.Size(74, 74)
        Me.btnAppVitaminCrmAttend.TabIndex = 16
        Me.btnAppVitaminCrmAttend.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btnAppVitaminCrmAttend, "엔트로FIT 출석체크")
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label8)
        Me.Panel9.Controls.Add(Me.txtSmsMoney)
        Me.Panel9.Controls.Add(Me.btnSmsRecharge)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(8, 8)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(233, 104)
        Me.Panel9.TabIndex = 20
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(233, 24)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "충전 잔액"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSmsMoney
        '
        Me.txtSmsMoney.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSmsMoney.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSmsMoney.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSmsMoney.ForeColor = System.Drawing.Color.Gray
        Me.txtSmsMoney.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtSmsMoney.Location = New System.Drawing.Point(0, 24)
        Me.txtSmsMoney.Name = "txtSmsMoney"
        Me.txtSmsMoney.Size = New System.Drawing.Size(233, 32)
        Me.txtSmsMoney.TabIndex = 11
        Me.txtSmsMoney.Text = "0원"
        Me.txtSmsMoney.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSmsRecharge
        '
        Me.btnSmsRecharge.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSmsRecharge.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSmsRecharge.Location = New System.Drawing.Point(0, 64)
        Me.btnSmsRecharge.Name = "btnSmsRecharge"
        Me.btnSmsRecharge.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.MetroDark
        Me.btnSmsRecharge.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSmsRecharge.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSmsRecharge.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSmsRecharge.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSmsRecharge.SetFocusMark = True
        Me.btnSmsRecharge.SetImageXGap = 0
        Me.btnSmsRecharge.SetImageYGap = 0
        Me.btnSmsRecharge.SetLeftRounding = True
        Me.btnSmsRecharge.SetOnOff = True
        Me.btnSmsRecharge.SetRightRounding = True
        Me.btnSmsRecharge.SetSubTextMode = False
        Me.btnSmsRecharge.SetXGap = 0
        Me.btnSmsRecharge.SetYGap = 0
        Me.btnSmsRecharge.Size = New System.Drawing.Size(233, 32)
        Me.btnSmsRecharge.TabIndex = 13
        Me.btnSmsRecharge.TabStop = False
        Me.btnSmsRecharge.Text = "충전 신청"
        Me.btnSmsRecharge.UseVisualStyleBackColor = True
        '
        'lblUseInfo
        '
        Me.lblUseInfo.BackColor = System.Drawing.Color.Gray
        Me.lblUseInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblUseInfo.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblUseInfo.ForeColor = System.Drawing.Color.White
        Me.lblUseInfo.Location = New System.Drawing.Point(0, 0)
        Me.lblUseInfo.Name = "lblUseInfo"
        Me.lblUseInfo.Size = New System.Drawing.Size(249, 40)
        Me.lblUseInfo.TabIndex = 6
        Me.lblUseInfo.Text = " 이용 정보"
        Me.lblUseInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.lvMemberSecede)
        Me.Panel2.Controls.Add(Me.txtSecedeCount)
        Me.Panel2.Controls.Add(Me.lblMemberSecede)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 0, 1, 1)
        Me.Panel2.Size = New System.Drawing.Size(247, 427)
        Me.Panel2.TabIndex = 6
        '
        'lvMemberSecede
        '
        Me.lvMemberSecede.AllowColumnReorder = True
        Me.lvMemberSecede.AutoNoResult = False
        Me.lvMemberSecede.AutoSort = True
        Me.lvMemberSecede.AutoSortEndUpdate = True
        Me.lvMemberSecede.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMemberSecede.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chMemberSecede})
        Me.lvMemberSecede.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMemberSecede.fnSetColumnSizeSaveTF = True
        Me.lvMemberSecede.fnSetCopyTF = True
        Me.lvMemberSecede.fnSetDelTF = True
        Me.lvMemberSecede.fnUseFilterTF = False
        Me.lvMemberSecede.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lvMemberSecede.ForeColor = System.Drawing.Color.Gray
        Me.lvMemberSecede.FullRowSelect = True
        Me.lvMemberSecede.GridLines = True
        Me.lvMemberSecede.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvMemberSecede.HideSelection = False
        Me.lvMemberSecede.Location = New System.Drawing.Point(0, 40)
        Me.lvMemberSecede.Name = "lvMemberSecede"
        Me.lvMemberSecede.Size = New System.Drawing.Size(246, 358)
        Me.lvMemberSecede.TabIndex = 6
        Me.lvMemberSecede.UseCompatibleStateImageBehavior = False
        Me.lvMemberSecede.View = System.Windows.Forms.View.Details
        '
        'chMemberSecede
        '
        Me.chMemberSecede.Width = 80
        '
        'txtSecedeCount
        '
        Me.txtSecedeCount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSecedeCount.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtSecedeCount.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSecedeCount.ForeColor = System.Drawing.Color.Gray
        Me.txtSecedeCount.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtSecedeCount.Location = New System.Drawing.Point(0, 398)
        Me.txtSecedeCount.Name = "txtSecedeCount"
        Me.txtSecedeCount.Size = New System.Drawing.Size(246, 28)
        Me.txtSecedeCount.TabIndex = 10
        Me.txtSecedeCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMemberSecede
        '
        Me.lblMemberSecede.BackColor = System.Drawing.Color.SteelBlue
        Me.lblMemberSecede.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblMemberSecede.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblMemberSecede.ForeColor = System.Drawing.Color.White
        Me.lblMemberSecede.Location = New System.Drawing.Point(0, 0)
        Me.lblMemberSecede.Name = "lblMemberSecede"
        Me.lblMemberSecede.Size = New System.Drawing.Size(246, 40)
        Me.lblMemberSecede.TabIndex = 5
        Me.lblMemberSecede.Text = " 만기 예정"
        Me.lblMemberSecede.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemberNewCount
        '
        Me.txtMemberNewCount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtMemberNewCount.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtMemberNewCount.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberNewCount.ForeColor = System.Drawing.Color.Gray
        Me.txtMemberNewCount.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtMemberNewCount.Location = New System.Drawing.Point(0, 400)
        Me.txtMemberNewCount.Name = "txtMemberNewCount"
        Me.txtMemberNewCount.Size = New System.Drawing.Size(246, 28)
        Me.txtMemberNewCount.TabIndex = 9
        Me.txtMemberNewCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Controls.Add(Me.lvMemberBody)
        Me.Panel3.Controls.Add(Me.txtBodyCount)
        Me.Panel3.Controls.Add(Me.lblMemberBody)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(247, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(0, 0, 1, 1)
        Me.Panel3.Size = New System.Drawing.Size(247, 427)
        Me.Panel3.TabIndex = 7
        '
        'lvMemberBody
        '
        Me.lvMemberBody.AllowColumnReorder = True
        Me.lvMemberBody.AutoNoResult = False
        Me.lvMemberBody.AutoSort = True
        Me.lvMemberBody.AutoSortEndUpdate = True
        Me.lvMemberBody.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMemberBody.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chMemberBody})
        Me.lvMemberBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMemberBody.fnSetColumnSizeSaveTF = True
        Me.lvMemberBody.fnSetCopyTF = True
        Me.lvMemberBody.fnSetDelTF = True
        Me.lvMemberBody.fnUseFilterTF = False
        Me.lvMemberBody.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lvMemberBody.ForeColor = System.Drawing.Color.Gray
        Me.lvMemberBody.FullRowSelect = True
        Me.lvMemberBody.GridLines = True
        Me.lvMemberBody.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvMemberBody.HideSelection = False
        Me.lvMemberBody.Location = New System.Drawing.Point(0, 40)
        Me.lvMemberBody.Name = "lvMemberBody"
        Me.lvMemberBody.Size = New System.Drawing.Size(246, 358)
        Me.lvMemberBody.TabIndex = 6
        Me.lvMemberBody.UseCompatibleStateImageBehavior = False
        Me.lvMemberBody.View = System.Windows.Forms.View.Details
        '
        'chMemberBody
        '
        Me.chMemberBody.Text = "이름"
        Me.chMemberBody.Width = 150
        '
        'txtBodyCount
        '
        Me.txtBodyCount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtBodyCount.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtBodyCount.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtBodyCount.ForeColor = System.Drawing.Color.Gray
        Me.txtBodyCount.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtBodyCount.Location = New System.Drawing.Point(0, 398)
        Me.txtBodyCount.Name = "txtBodyCount"
        Me.txtBodyCount.Size = New System.Drawing.Size(246, 28)
        Me.txtBodyCount.TabIndex = 10
        Me.txtBodyCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMemberBody
        '
        Me.lblMemberBody.BackColor = System.Drawing.Color.SteelBlue
        Me.lblMemberBody.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblMemberBody.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblMemberBody.ForeColor = System.Drawing.Color.White
        Me.lblMemberBody.Location = New System.Drawing.Point(0, 0)
        Me.lblMemberBody.Name = "lblMemberBody"
        Me.lblMemberBody.Size = New System.Drawing.Size(246, 40)
        Me.lblMemberBody.TabIndex = 5
        Me.lblMemberBody.Text = " 체력 측정"
        Me.lblMemberBody.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Controls.Add(Me.lvNotice)
        Me.Panel4.Controls.Add(Me.lblNotice)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(494, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.Panel4.Size = New System.Drawing.Size(249, 427)
        Me.Panel4.TabIndex = 8
        '
        'lvNotice
        '
        Me.lvNotice.AllowColumnReorder = True
        Me.lvNotice.AutoNoResult = False
        Me.lvNotice.AutoSort = True
        Me.lvNotice.AutoSortEndUpdate = True
        Me.lvNotice.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvNotice.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chNotice})
        Me.lvNotice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvNotice.fnSetColumnSizeSaveTF = True
        Me.lvNotice.fnSetCopyTF = True
        Me.lvNotice.fnSetDelTF = True
        Me.lvNotice.fnUseFilterTF = False
        Me.lvNotice.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lvNotice.ForeColor = System.Drawing.Color.Gray
        Me.lvNotice.FullRowSelect = True
        Me.lvNotice.GridLines = True
        Me.lvNotice.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvNotice.HideSelection = False
        Me.lvNotice.Location = New System.Drawing.Point(0, 40)
        Me.lvNotice.Name = "lvNotice"
        Me.lvNotice.Size = New System.Drawing.Size(249, 386)
        Me.lvNotice.TabIndex = 6
        Me.lvNotice.UseCompatibleStateImageBehavior = False
        Me.lvNotice.View = System.Windows.Forms.View.Details
        '
        'chNotice
        '
        Me.chNotice.Text = "제목"
        Me.chNotice.Width = 250
        '
        'lblNotice
        '
        Me.lblNotice.BackColor = System.Drawing.Color.Gray
        Me.lblNotice.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblNotice.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblNotice.ForeColor = System.Drawing.Color.White
        Me.lblNotice.Location = New System.Drawing.Point(0, 0)
        Me.lblNotice.Name = "lblNotice"
        Me.lblNotice.Size = New System.Drawing.Size(249, 40)
        Me.lblNotice.TabIndex = 5
        Me.lblNotice.Text = " 공지사항"
        Me.lblNotice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Silver
        Me.Panel5.Controls.Add(Me.lvPayment)
        Me.Panel5.Controls.Add(Me.txtPayCount)
        Me.Panel5.Controls.Add(Me.lblPayment)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 427)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(0, 0, 1, 0)
        Me.Panel5.Size = New System.Drawing.Size(247, 428)
        Me.Panel5.TabIndex = 9
        '
        'lvPayment
        '
        Me.lvPayment.AllowColumnReorder = True
        Me.lvPayment.AutoNoResult = False
        Me.lvPayment.AutoSort = True
        Me.lvPayment.AutoSortEndUpdate = True
        Me.lvPayment.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvPayment.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chPayment})
        Me.lvPayment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvPayment.fnSetColumnSizeSaveTF = True
        Me.lvPayment.fnSetCopyTF = True
        Me.lvPayment.fnSetDelTF = True
        Me.lvPayment.fnUseFilterTF = False
        Me.lvPayment.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lvPayment.ForeColor = System.Drawing.Color.Gray
        Me.lvPayment.FullRowSelect = True
        Me.lvPayment.GridLines = True
        Me.lvPayment.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvPayment.HideSelection = False
        Me.lvPayment.Location = New System.Drawing.Point(0, 40)
        Me.lvPayment.Name = "lvPayment"
        Me.lvPayment.Size = New System.Drawing.Size(246, 360)
        Me.lvPayment.TabIndex = 6
        Me.lvPayment.UseCompatibleStateImageBehavior = False
        Me.lvPayment.View = System.Windows.Forms.View.Details
        '
        'chPayment
        '
        Me.chPayment.Width = 150
        '
        'txtPayCount
        '
        Me.txtPayCount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPayCount.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtPayCount.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPayCount.ForeColor = System.Drawing.Color.Gray
        Me.txtPayCount.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtPayCount.Location = New System.Drawing.Point(0, 400)
        Me.txtPayCount.Name = "txtPayCount"
        Me.txtPayCount.Size = New System.Drawing.Size(246, 28)
        Me.txtPayCount.TabIndex = 10
        Me.txtPayCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPayment
        '
        Me.lblPayment.BackColor = System.Drawing.Color.SteelBlue
        Me.lblPayment.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblPayment.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblPayment.ForeColor = System.Drawing.Color.White
        Me.lblPayment.Location = New System.Drawing.Point(0, 0)
        Me.lblPayment.Name = "lblPayment"
        Me.lblPayment.Size = New System.Drawing.Size(246, 40)
        Me.lblPayment.TabIndex = 5
        Me.lblPayment.Text = " 전일 수입"
        Me.lblPayment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Silver
        Me.Panel6.Controls.Add(Me.lvMemberNew)
        Me.Panel6.Controls.Add(Me.lblNewMember)
        Me.Panel6.Controls.Add(Me.txtMemberNewCount)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(247, 427)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(0, 0, 1, 0)
        Me.Panel6.Size = New System.Drawing.Size(247, 428)
        Me.Panel6.TabIndex = 10
        '
        'lvMemberNew
        '
        Me.lvMemberNew.AllowColumnReorder = True
        Me.lvMemberNew.AutoNoResult = False
        Me.lvMemberNew.AutoSort = True
        Me.lvMemberNew.AutoSortEndUpdate = True
        Me.lvMemberNew.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMemberNew.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chMemberNew})
        Me.lvMemberNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMemberNew.fnSetColumnSizeSaveTF = True
        Me.lvMemberNew.fnSetCopyTF = True
        Me.lvMemberNew.fnSetDelTF = True
        Me.lvMemberNew.fnUseFilterTF = False
        Me.lvMemberNew.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lvMemberNew.ForeColor = System.Drawing.Color.Gray
        Me.lvMemberNew.FullRowSelect = True
        Me.lvMemberNew.GridLines = True
        Me.lvMemberNew.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvMemberNew.HideSelection = False
        Me.lvMemberNew.Location = New System.Drawing.Point(0, 40)
        Me.lvMemberNew.Name = "lvMemberNew"
        Me.lvMemberNew.Size = New System.Drawing.Size(246, 360)
        Me.lvMemberNew.TabIndex = 6
        Me.lvMemberNew.UseCompatibleStateImageBehavior = False
        Me.lvMemberNew.View = System.Windows.Forms.View.Details
        '
        'chMemberNew
        '
        Me.chMemberNew.Text = "이름"
        Me.chMemberNew.Width = 150
        '
        'lblNewMember
        '
        Me.lblNewMember.BackColor = System.Drawing.Color.SteelBlue
        Me.lblNewMember.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblNewMember.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblNewMember.ForeColor = System.Drawing.Color.White
        Me.lblNewMember.Location = New System.Drawing.Point(0, 0)
        Me.lblNewMember.Name = "lblNewMember"
        Me.lblNewMember.Size = New System.Drawing.Size(246, 40)
        Me.lblNewMember.TabIndex = 5
        Me.lblNewMember.Text = " 신규 등록"
        Me.lblNewMember.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel6, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 2, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(689, 56)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(743, 855)
        Me.TableLayoutPanel1.TabIndex = 9
        '
        'btnPay
        '
        Me.btnPay.AutoEllipsis = True
        Me.btnPay.BackColor = System.Drawing.Color.Transparent
        Me.btnPay.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPay.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPay.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnPay.ForeColor = System.Drawing.Color.White
        Me.btnPay.Image = CType(resources.GetObject("btnPay.Image"), System.Drawing.Image)
        Me.btnPay.Location = New System.Drawing.Point(568, 0)
        Me.btnPay.Name = "btnPay"
        Me.btnPay.Size = New System.Drawing.Size(40, 40)
        Me.btnPay.TabIndex = 35
        Me.btnPay.Text = " "
        Me.btnPay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.btnPay, "정산 달력")
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel8.Controls.Add(Me.btnKakaoTalk)
        Me.Panel8.Controls.Add(Me.btnRefresh)
        Me.Panel8.Controls.Add(Me.txtCompanyTitle)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1432, 56)
        Me.Panel8.TabIndex = 41
        '
        'btnKakaoTalk
        '
        Me.btnKakaoTalk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnKakaoTalk.ForeColor = System.Drawing.Color.Black
        Me.btnKakaoTalk.Image = CType(resources.GetObject("btnKakaoTalk.Image"), System.Drawing.Image)
        Me.btnKakaoTalk.Location = New System.Drawing.Point(1336, 8)
        Me.btnKakaoTalk.Name = "btnKakaoTalk"
        Me.btnKakaoTalk.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.MetroDark
        Me.btnKakaoTalk.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnKakaoTalk.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnKakaoTalk.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnKakaoTalk.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnKakaoTalk.SetFocusMark = True
        Me.btnKakaoTalk.SetImageXGap = 0
        Me.btnKakaoTalk.SetImageYGap = 0
        Me.btnKakaoTalk.SetLeftRounding = True
        Me.btnKakaoTalk.SetOnOff = True
        Me.btnKakaoTalk.SetRightRounding = True
        Me.btnKakaoTalk.SetSubTextMode = False
        Me.btnKakaoTalk.SetXGap = 0
        Me.btnKakaoTalk.SetYGap = 0
        Me.btnKakaoTalk.Size = New System.Drawing.Size(88, 40)
        Me.btnKakaoTalk.TabIndex = 38
        Me.btnKakaoTalk.Text = "카톡상담"
        Me.btnKakaoTalk.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.ForeColor = System.Drawing.Color.Black
        Me.btnRefresh.Image = CType(resources.GetObject("btnRefresh.Image"), System.Drawing.Image)
        Me.btnRefresh.Location = New System.Drawing.Point(1240, 8)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.MetroDark
        Me.btnRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnRefresh.SetFocusMark = True
        Me.btnRefresh.SetImageXGap = 0
        Me.btnRefresh.SetImageYGap = 0
        Me.btnRefresh.SetLeftRounding = True
        Me.btnRefresh.SetOnOff = True
        Me.btnRefresh.SetRightRounding = True
        Me.btnRefresh.SetSubTextMode = False
        Me.btnRefresh.SetXGap = 0
        Me.btnRefresh.SetYGap = 0
        Me.btnRefresh.Size = New System.Drawing.Size(88, 40)
        Me.btnRefresh.TabIndex = 34
        Me.btnRefresh.Text = "새로고침"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.UcCalendar1)
        Me.Panel11.Controls.Add(Me.txtCalendarStatus)
        Me.Panel11.Controls.Add(Me.pnlPayment)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel11.Location = New System.Drawing.Point(0, 56)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(688, 855)
        Me.Panel11.TabIndex = 54
        '
        'UcCalendar1
        '
        Me.UcCalendar1.BackColor = System.Drawing.Color.White
        Me.UcCalendar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcCalendar1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.UcCalendar1.Location = New System.Drawing.Point(0, 40)
        Me.UcCalendar1.Name = "UcCalendar1"
        Me.UcCalendar1.Size = New System.Drawing.Size(688, 787)
        Me.UcCalendar1.TabIndex = 40
        '
        'txtCalendarStatus
        '
        Me.txtCalendarStatus.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCalendarStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtCalendarStatus.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtCalendarStatus.ForeColor = System.Drawing.Color.Gray
        Me.txtCalendarStatus.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtCalendarStatus.Location = New System.Drawing.Point(0, 827)
        Me.txtCalendarStatus.Name = "txtCalendarStatus"
        Me.txtCalendarStatus.Size = New System.Drawing.Size(688, 28)
        Me.txtCalendarStatus.TabIndex = 39
        Me.txtCalendarStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlPayment
        '
        Me.pnlPayment.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.pnlPayment.Controls.Add(Me.btnPay)
        Me.pnlPayment.Controls.Add(Me.btnMember)
        Me.pnlPayment.Controls.Add(Me.btnNextMonth)
        Me.pnlPayment.Controls.Add(Me.btnPrevMonth)
        Me.pnlPayment.Controls.Add(Me.lblCalendar)
        Me.pnlPayment.Controls.Add(Me.btnAttend)
        Me.pnlPayment.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPayment.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.pnlPayment.Location = New System.Drawing.Point(0, 0)
        Me.pnlPayment.Name = "pnlPayment"
        Me.pnlPayment.Size = New System.Drawing.Size(688, 40)
        Me.pnlPayment.TabIndex = 38
        '
        'btnNextMonth
        '
        Me.btnNextMonth.ForeColor = System.Drawing.Color.White
        Me.btnNextMonth.Image = My.Resources.Resources.arrow_right
        Me.btnNextMonth.Location = New System.Drawing.Point(40, 8)
        Me.btnNextMonth.Name = "btnNextMonth"
        Me.btnNextMonth.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.MetroDark
        Me.btnNextMonth.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnNextMonth.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnNextMonth.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnNextMonth.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnNextMonth.SetFocusMark = True
        Me.btnNextMonth.SetImageXGap = 0
        Me.btnNextMonth.SetImageYGap = 0
        Me.btnNextMonth.SetLeftRounding = False
        Me.btnNextMonth.SetOnOff = True
        Me.btnNextMonth.SetRightRounding = True
        Me.btnNextMonth.SetSubTextMode = False
        Me.btnNextMonth.SetXGap = 0
        Me.btnNextMonth.SetYGap = 0
        Me.btnNextMonth.Size = New System.Drawing.Size(32, 24)
        Me.btnNextMonth.TabIndex = 40
        Me.btnNextMonth.Text = " "
        Me.btnNextMonth.UseVisualStyleBackColor = True
        '
        'btnPrevMonth
        '
        Me.btnPrevMonth.ForeColor = System.Drawing.Color.White
        Me.btnPrevMonth.Image = My.Resources.Resources.arrow_left
        Me.btnPrevMonth.Location = New System.Drawing.Point(9, 8)
        Me.btnPrevMonth.Name = "btnPrevMonth"
        Me.btnPrevMonth.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.MetroDark
        Me.btnPrevMonth.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPrevMonth.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPrevMonth.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPrevMonth.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPrevMonth.SetFocusMark = True
        Me.btnPrevMonth.SetImageXGap = 0
        Me.btnPrevMonth.SetImageYGap = 0
        Me.btnPrevMonth.SetLeftRounding = True
        Me.btnPrevMonth.SetOnOff = True
        Me.btnPrevMonth.SetRightRounding = False
        Me.btnPrevMonth.SetSubTextMode = False
        Me.btnPrevMonth.SetXGap = 0
        Me.btnPrevMonth.SetYGap = 0
        Me.btnPrevMonth.Size = New System.Drawing.Size(32, 24)
        Me.btnPrevMonth.TabIndex = 39
        Me.btnPrevMonth.Text = " "
        Me.btnPrevMonth.UseVisualStyleBackColor = True
        '
        'lblCalendar
        '
        Me.lblCalendar.BackColor = System.Drawing.Color.Transparent
        Me.lblCalendar.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblCalendar.ForeColor = System.Drawing.Color.White
        Me.lblCalendar.Location = New System.Drawing.Point(80, 8)
        Me.lblCalendar.Name = "lblCalendar"
        Me.lblCalendar.Size = New System.Drawing.Size(248, 24)
        Me.lblCalendar.TabIndex = 34
        Me.lblCalendar.Text = "정산 달력"
        Me.lblCalendar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'imgPay
        '
        Me.imgPay.ImageStream = CType(resources.GetObject("imgPay.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgPay.TransparentColor = System.Drawing.Color.Transparent
        Me.imgPay.Images.SetKeyName(0, "ic_pay_up.png")
        Me.imgPay.Images.SetKeyName(1, "ic_pay_down.png")
        Me.imgPay.Images.SetKeyName(2, "accept.png")
        Me.imgPay.Images.SetKeyName(3, "ic_weather_1.png")
        Me.imgPay.Images.SetKeyName(4, "ic_weather_2.png")
        Me.imgPay.Images.SetKeyName(5, "ic_weather_3.png")
        Me.imgPay.Images.SetKeyName(6, "ic_weather_4.png")
        Me.imgPay.Images.SetKeyName(7, "ic_weather_5.png")
        Me.imgPay.Images.SetKeyName(8, "ic_weather_6.png")
        Me.imgPay.Images.SetKeyName(9, "ic_weather_7.png")
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Splitter1.Location = New System.Drawing.Point(688, 56)
        Me.Splitter1.MinExtra = 200
        Me.Splitter1.MinSize = 200
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(1, 855)
        Me.Splitter1.TabIndex = 55
        Me.Splitter1.TabStop = False
        '
        'btnMember
        '
        Me.btnMember.AutoEllipsis = True
        Me.btnMember.BackColor = System.Drawing.Color.Transparent
        Me.btnMember.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMember.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnMember.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnMember.ForeColor = System.Drawing.Color.White
        Me.btnMember.Image = CType(resources.GetObject("btnMember.Image"), System.Drawing.Image)
        Me.btnMember.Location = New System.Drawing.Point(608, 0)
        Me.btnMember.Name = "btnMember"
        Me.btnMember.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.btnMember.Size = New System.Drawing.Size(40, 40)
        Me.btnMember.TabIndex = 43
        Me.btnMember.Text = " "
        Me.btnMember.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.btnMember, "회원 현황")
        '
        'btnAttend
        '
        Me.btnAttend.AutoEllipsis = True
        Me.btnAttend.BackColor = System.Drawing.Color.Transparent
        Me.btnAttend.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAttend.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnAttend.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnAttend.ForeColor = System.Drawing.Color.White
        Me.btnAttend.Image = CType(resources.GetObject("btnAttend.Image"), System.Drawing.Image)
        Me.btnAttend.Location = New System.Drawing.Point(648, 0)
        Me.btnAttend.Name = "btnAttend"
        Me.btnAttend.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.btnAttend.Size = New System.Drawing.Size(40, 40)
        Me.btnAttend.TabIndex = 44
        Me.btnAttend.Text = " "
        Me.btnAttend.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.btnAttend, "출입 현황")
        '
        'ucHome
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel8)
        Me.DoubleBuffered = True
        Me.Name = "ucHome"
        Me.Size = New System.Drawing.Size(1432, 911)
        Me.Controls.SetChildIndex(Me.Panel8, 0)
        Me.Controls.SetChildIndex(Me.Panel11, 0)
        Me.Controls.SetChildIndex(Me.Splitter1, 0)
        Me.Controls.SetChildIndex(Me.TableLayoutPanel1, 0)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.pnlPayment.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtCompanyTitle As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents lblUseInfo As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents txtMemberNewCount As Label
    Friend WithEvents lvMemberNew As RiverControl.RiverLsitView
    Friend WithEvents chMemberNew As ColumnHeader
    Friend WithEvents lblMemberSecede As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents txtBodyCount As Label
    Friend WithEvents lvMemberBody As RiverControl.RiverLsitView
    Friend WithEvents chMemberBody As ColumnHeader
    Friend WithEvents lblMemberBody As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents lvNotice As RiverControl.RiverLsitView
    Friend WithEvents chNotice As ColumnHeader
    Friend WithEvents lblNotice As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents txtPayCount As Label
    Friend WithEvents lvPayment As RiverControl.RiverLsitView
    Friend WithEvents chPayment As ColumnHeader
    Friend WithEvents lblPayment As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents txtSecedeCount As Label
    Friend WithEvents lvMemberSecede As RiverControl.RiverLsitView
    Friend WithEvents chMemberSecede As ColumnHeader
    Friend WithEvents lblNewMember As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents btnRefresh As RiverControl.RiverButton
    Friend WithEvents btnKakaoTalk As RiverControl.RiverButton
    Public WithEvents Panel8 As Panel
    Friend WithEvents Panel11 As Panel
    Friend WithEvents txtCalendarStatus As Label
    Friend WithEvents pnlPayment As Panel
    Friend WithEvents btnNextMonth As RiverControl.RiverButton
    Friend WithEvents btnPrevMonth As RiverControl.RiverButton
    Friend WithEvents btnPay As Label
    Friend WithEvents lblCalendar As Label
    Friend WithEvents Splitter1 As Splitter
    Friend WithEvents Panel10 As Panel
    Friend WithEvents btnAppVitaminCrm As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents btnAppVitaminCrmAttend As Label
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Label8 As Label
    Friend WithEvents txtSmsMoney As Label
    Friend WithEvents btnSmsRecharge As RiverControl.RiverButton
    Public WithEvents imgPay As ImageList
    Friend WithEvents Label12 As Label
    Friend WithEvents btnAppVitaminCrmCatalog As Label
    Friend WithEvents UcCalendar1 As ucCalendar
    Friend WithEvents btnMember As Label
    Friend WithEvents btnAttend As Label
End Class
