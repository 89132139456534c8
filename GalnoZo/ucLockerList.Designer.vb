<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucLockerList
    Inherits uc00UserControl

    'UserControl은 구성 요소 목록을 정리하는 Dispose를 재정의합니다.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucLockerList))
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.RiverPanel1 = New RiverControl.RiverPanel()
        Me.pnlContainer = New System.Windows.Forms.Panel()
        Me.pnlLocker = New System.Windows.Forms.FlowLayoutPanel()
        Me.pnlSearchOption = New System.Windows.Forms.Panel()
        Me.cboUseTF = New RiverControl.RiverCombo()
        Me.cboLocker = New RiverControl.RiverCombo()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnMemberInfoPopup = New RiverControl.RiverButtonTop()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnLockerModifyIcon = New RiverControl.RiverButtonTop()
        Me.btnLockerRefundIcon = New RiverControl.RiverButtonTop()
        Me.btnLockerAdd = New RiverControl.RiverButtonTop()
        Me.btnIconRefresh = New RiverControl.RiverButtonTop()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.RiverPanel2 = New RiverControl.RiverPanel()
        Me.lvLocker = New RiverControl.RiverLsitView()
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader34 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader35 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader37 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader38 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader33 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader36 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnLockerListKeyword = New RiverControl.RiverButton()
        Me.txtLockerListKeyword = New RiverControl.RiverTextBox()
        Me.cboLocker2 = New RiverControl.RiverCombo()
        Me.cboUseTF2 = New RiverControl.RiverCombo()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnLockerPrint = New RiverControl.RiverButtonTop()
        Me.btnLockerSms = New RiverControl.RiverButtonTop()
        Me.btnMemberInfoPopupList = New RiverControl.RiverButtonTop()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnLockerRefund = New RiverControl.RiverButtonTop()
        Me.btnLockerRefresh = New RiverControl.RiverButtonTop()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnLockerModify = New RiverControl.RiverButtonTop()
        Me.btnLockerExcel = New RiverControl.RiverButtonTop()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.RiverPanel1.SuspendLayout()
        Me.pnlContainer.SuspendLayout()
        Me.pnlSearchOption.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.RiverPanel2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(-1, -1)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(12, 8)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1204, 603)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.RiverPanel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.TabPage1.Size = New System.Drawing.Size(1196, 565)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "사물함 아이콘 보기"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'RiverPanel1
        '
        Me.RiverPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RiverPanel1.Controls.Add(Me.pnlContainer)
        Me.RiverPanel1.Controls.Add(Me.pnlSearchOption)
        Me.RiverPanel1.Controls.Add(Me.Panel1)
        Me.RiverPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel1.fnSetDiameter = 0
        Me.RiverPanel1.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel1.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel1.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel1.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel1.Name = "RiverPanel1"
        Me.RiverPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel1.Size = New System.Drawing.Size(1182, 550)
        Me.RiverPanel1.TabIndex = 0
        '
        'pnlContainer
        '
        Me.pnlContainer.AutoScroll = True
        Me.pnlContainer.Controls.Add(Me.pnlLocker)
        Me.pnlContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlContainer.Location = New System.Drawing.Point(1, 89)
        Me.pnlContainer.Name = "pnlContainer"
        Me.pnlContainer.Padding = New System.Windows.Forms.Padding(0, 0, 0, 8)
        Me.pnlContainer.Size = New System.Drawing.Size(1180, 460)
        Me.pnlContainer.TabIndex = 1
        '
        'pnlLocker
        '
        Me.pnlLocker.AutoScroll = True
        Me.pnlLocker.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlLocker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlLocker.Location = New System.Drawing.Point(0, 0)
        Me.pnlLocker.Name = "pnlLocker"
        Me.pnlLocker.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlLocker.Size = New System.Drawing.Size(1180, 452)
        Me.pnlLocker.TabIndex = 0
        Me.pnlLocker.Visible = False
        '
        'pnlSearchOption
        '
        Me.pnlSearchOption.BackColor = System.Drawing.Color.White
        Me.pnlSearchOption.BackgroundImage = My.Resources.Resources.tab_search
        Me.pnlSearchOption.Controls.Add(Me.cboUseTF)
        Me.pnlSearchOption.Controls.Add(Me.cboLocker)
        Me.pnlSearchOption.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSearchOption.Location = New System.Drawing.Point(1, 49)
        Me.pnlSearchOption.Name = "pnlSearchOption"
        Me.pnlSearchOption.Size = New System.Drawing.Size(1180, 40)
        Me.pnlSearchOption.TabIndex = 1
        '
        'cboUseTF
        '
        Me.cboUseTF.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboUseTF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUseTF.fnSetDefaultTextColor = True
        Me.cboUseTF.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboUseTF.ItemHeight = 17
        Me.cboUseTF.Location = New System.Drawing.Point(144, 9)
        Me.cboUseTF.Name = "cboUseTF"
        Me.cboUseTF.Size = New System.Drawing.Size(128, 23)
        Me.cboUseTF.TabIndex = 8
        '
        'cboLocker
        '
        Me.cboLocker.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboLocker.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLocker.fnSetDefaultTextColor = True
        Me.cboLocker.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboLocker.ItemHeight = 17
        Me.cboLocker.Location = New System.Drawing.Point(8, 9)
        Me.cboLocker.Name = "cboLocker"
        Me.cboLocker.Size = New System.Drawing.Size(128, 23)
        Me.cboLocker.TabIndex = 7
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel1.Controls.Add(Me.btnMemberInfoPopup)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.btnLockerModifyIcon)
        Me.Panel1.Controls.Add(Me.btnLockerRefundIcon)
        Me.Panel1.Controls.Add(Me.btnLockerAdd)
        Me.Panel1.Controls.Add(Me.btnIconRefresh)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(1, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1180, 48)
        Me.Panel1.TabIndex = 0
        '
        'btnMemberInfoPopup
        '
        Me.btnMemberInfoPopup.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Black
        Me.btnMemberInfoPopup.fnHelpButton = False
        Me.btnMemberInfoPopup.fnRightPadding = 0
        Me.btnMemberInfoPopup.fnSoftButton = True
        Me.btnMemberInfoPopup.Image = My.Resources.Resources.application_double
        Me.btnMemberInfoPopup.Location = New System.Drawing.Point(48, 8)
        Me.btnMemberInfoPopup.Name = "btnMemberInfoPopup"
        Me.btnMemberInfoPopup.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Bold
        Me.btnMemberInfoPopup.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberInfoPopup.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberInfoPopup.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberInfoPopup.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberInfoPopup.SetFocusMark = True
        Me.btnMemberInfoPopup.SetImageXGap = 0
        Me.btnMemberInfoPopup.SetImageYGap = 0
        Me.btnMemberInfoPopup.SetLeftRounding = True
        Me.btnMemberInfoPopup.SetOnOff = True
        Me.btnMemberInfoPopup.SetRightRounding = True
        Me.btnMemberInfoPopup.SetSubTextMode = False
        Me.btnMemberInfoPopup.SetXGap = 0
        Me.btnMemberInfoPopup.SetYGap = 0
        Me.btnMemberInfoPopup.Size = New System.Drawing.Size(88, 32)
        Me.btnMemberInfoPopup.TabIndex = 15
        Me.btnMemberInfoPopup.Text = "회원정보"
        '
        'Label6
        '
        Me.Label6.Image = My.Resources.Resources.menu_div
        Me.Label6.Location = New System.Drawing.Point(144, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(8, 32)
        Me.Label6.TabIndex = 14
        '
        'btnLockerModifyIcon
        '
        Me.btnLockerModifyIcon.Enabled = False
        Me.btnLockerModifyIcon.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Normal
        Me.btnLockerModifyIcon.fnHelpButton = False
        Me.btnLockerModifyIcon.fnRightPadding = 0
        Me.btnLockerModifyIcon.fnSoftButton = True
        Me.btnLockerModifyIcon.Location = New System.Drawing.Point(256, 8)
        Me.btnLockerModifyIcon.Name = "btnLockerModifyIcon"
        Me.btnLockerModifyIcon.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Bold
        Me.btnLockerModifyIcon.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnLockerModifyIcon.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnLockerModifyIcon.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnLockerModifyIcon.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnLockerModifyIcon.SetFocusMark = True
        Me.btnLockerModifyIcon.SetImageXGap = 0
        Me.btnLockerModifyIcon.SetImageYGap = 0
        Me.btnLockerModifyIcon.SetLeftRounding = True
        Me.btnLockerModifyIcon.SetOnOff = True
        Me.btnLockerModifyIcon.SetRightRounding = True
        Me.btnLockerModifyIcon.SetSubTextMode = False
        Me.btnLockerModifyIcon.SetXGap = 0
        Me.btnLockerModifyIcon.SetYGap = 0
        Me.btnLockerModifyIcon.Size = New System.Drawing.Size(88, 32)
        Me.btnLockerModifyIcon.TabIndex = 13
        Me.btnLockerModifyIcon.Text = "사물함 수정"
        '
        'btnLockerRefundIcon
        '
        Me.btnLockerRefundIcon.Enabled = False
        Me.btnLockerRefundIcon.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Normal
        Me.btnLockerRefundIcon.fnHelpButton = False
        Me.btnLockerRefundIcon.fnRightPadding = 0
        Me.btnLockerRefundIcon.fnSoftButton = True
        Me.btnLockerRefundIcon.Location = New System.Drawing.Point(352, 8)
        Me.btnLockerRefundIcon.Name = "btnLockerRefundIcon"
        Me.btnLockerRefundIcon.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Bold
        Me.btnLockerRefundIcon.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnLockerRefundIcon.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnLockerRefundIcon.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnLockerRefundIcon.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnLockerRefundIcon.SetFocusMark = True
        Me.btnLockerRefundIcon.SetImageXGap = 0
        Me.btnLockerRefundIcon.SetImageYGap = 0
        Me.btnLockerRefundIcon.SetLeftRounding = True
        Me.btnLockerRefundIcon.SetOnOff = True
        Me.btnLockerRefundIcon.SetRightRounding = True
        Me.btnLockerRefundIcon.SetSubTextMode = False
        Me.btnLockerRefundIcon.SetXGap = 0
        Me.btnLockerRefundIcon.SetYGap = 0
        Me.btnLockerRefundIcon.Size = New System.Drawing.Size(72, 32)
        Me.btnLockerRefundIcon.TabIndex = 12
        Me.btnLockerRefundIcon.Text = "반납"
        '
        'btnLockerAdd
        '
        Me.btnLockerAdd.Enabled = False
        Me.btnLockerAdd.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Normal
        Me.btnLockerAdd.fnHelpButton = False
        Me.btnLockerAdd.fnRightPadding = 0
        Me.btnLockerAdd.fnSoftButton = True
        Me.btnLockerAdd.Location = New System.Drawing.Point(160, 8)
        Me.btnLockerAdd.Name = "btnLockerAdd"
        Me.btnLockerAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Bold
        Me.btnLockerAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnLockerAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnLockerAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnLockerAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnLockerAdd.SetFocusMark = True
        Me.btnLockerAdd.SetImageXGap = 0
        Me.btnLockerAdd.SetImageYGap = 0
        Me.btnLockerAdd.SetLeftRounding = True
        Me.btnLockerAdd.SetOnOff = True
        Me.btnLockerAdd.SetRightRounding = True
        Me.btnLockerAdd.SetSubTextMode = False
        Me.btnLockerAdd.SetXGap = 0
        Me.btnLockerAdd.SetYGap = 0
        Me.btnLockerAdd.Size = New System.Drawing.Size(88, 32)
        Me.btnLockerAdd.TabIndex = 11
        Me.btnLockerAdd.Text = "사물함 등록"
        '
        'btnIconRefresh
        '
        Me.btnIconRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Black
        Me.btnIconRefresh.fnHelpButton = False
        Me.btnIconRefresh.fnRightPadding = 0
        Me.btnIconRefresh.fnSoftButton = True
        Me.btnIconRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnIconRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnIconRefresh.Name = "btnIconRefresh"
        Me.btnIconRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Bold
        Me.btnIconRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnIconRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnIconRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnIconRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnIconRefresh.SetFocusMark = True
        Me.btnIconRefresh.SetImageXGap = 0
        Me.btnIconRefresh.SetImageYGap = 0
        Me.btnIconRefresh.SetLeftRounding = True
        Me.btnIconRefresh.SetOnOff = True
        Me.btnIconRefresh.SetRightRounding = True
        Me.btnIconRefresh.SetSubTextMode = False
        Me.btnIconRefresh.SetXGap = 0
        Me.btnIconRefresh.SetYGap = 0
        Me.btnIconRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnIconRefresh.TabIndex = 0
        Me.btnIconRefresh.Text = " "
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.RiverPanel2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.TabPage2.Size = New System.Drawing.Size(1196, 565)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "사물함 목록 보기"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'RiverPanel2
        '
        Me.RiverPanel2.Controls.Add(Me.lvLocker)
        Me.RiverPanel2.Controls.Add(Me.Panel2)
        Me.RiverPanel2.Controls.Add(Me.Panel3)
        Me.RiverPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel2.fnSetDiameter = 0
        Me.RiverPanel2.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel2.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel2.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel2.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel2.Name = "RiverPanel2"
        Me.RiverPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel2.Size = New System.Drawing.Size(1182, 550)
        Me.RiverPanel2.TabIndex = 1
        '
        'lvLocker
        '
        Me.lvLocker.AllowColumnReorder = True
        Me.lvLocker.AutoNoResult = False
        Me.lvLocker.AutoSort = True
        Me.lvLocker.AutoSortEndUpdate = True
        Me.lvLocker.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvLocker.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader13, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader20, Me.ColumnHeader34, Me.ColumnHeader35, Me.ColumnHeader14, Me.ColumnHeader37, Me.ColumnHeader38, Me.ColumnHeader33, Me.ColumnHeader36, Me.ColumnHeader1})
        Me.lvLocker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvLocker.fnSetColumnSizeSaveTF = True
        Me.lvLocker.fnSetCopyTF = True
        Me.lvLocker.fnSetDelTF = True
        Me.lvLocker.fnUseFilterTF = False
        Me.lvLocker.FullRowSelect = True
        Me.lvLocker.GridLines = True
        Me.lvLocker.HideSelection = False
        Me.lvLocker.Location = New System.Drawing.Point(1, 89)
        Me.lvLocker.MultiSelect = False
        Me.lvLocker.Name = "lvLocker"
        Me.lvLocker.Size = New System.Drawing.Size(1180, 460)
        Me.lvLocker.TabIndex = 4
        Me.lvLocker.UseCompatibleStateImageBehavior = False
        Me.lvLocker.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "회원번호"
        Me.ColumnHeader13.Width = 80
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "이름"
        Me.ColumnHeader17.Width = 80
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "별명"
        Me.ColumnHeader18.Width = 100
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "휴대폰"
        Me.ColumnHeader20.Width = 100
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "구분"
        Me.ColumnHeader34.Width = 150
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "번호"
        Me.ColumnHeader35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "이용료"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader14.Width = 80
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "보증금"
        Me.ColumnHeader37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader37.Width = 80
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "비밀번호"
        Me.ColumnHeader38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader38.Width = 100
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "사용"
        Me.ColumnHeader33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "종료일자"
        Me.ColumnHeader36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader36.Width = 100
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "남은일수"
        Me.ColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader1.Width = 100
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel2.Controls.Add(Me.btnLockerListKeyword)
        Me.Panel2.Controls.Add(Me.txtLockerListKeyword)
        Me.Panel2.Controls.Add(Me.cboLocker2)
        Me.Panel2.Controls.Add(Me.cboUseTF2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(1, 49)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1180, 40)
        Me.Panel2.TabIndex = 3
        '
        'btnLockerListKeyword
        '
        Me.btnLockerListKeyword.BackColor = System.Drawing.Color.White
        Me.btnLockerListKeyword.ForeColor = System.Drawing.Color.Black
        Me.btnLockerListKeyword.Image = My.Resources.Resources.magnifier
        Me.btnLockerListKeyword.Location = New System.Drawing.Point(416, 8)
        Me.btnLockerListKeyword.Name = "btnLockerListKeyword"
        Me.btnLockerListKeyword.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.AchromaticRf
        Me.btnLockerListKeyword.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnLockerListKeyword.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnLockerListKeyword.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnLockerListKeyword.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnLockerListKeyword.SetFocusMark = True
        Me.btnLockerListKeyword.SetImageXGap = 0
        Me.btnLockerListKeyword.SetImageYGap = 0
        Me.btnLockerListKeyword.SetLeftRounding = True
        Me.btnLockerListKeyword.SetOnOff = True
        Me.btnLockerListKeyword.SetRightRounding = True
        Me.btnLockerListKeyword.SetSubTextMode = False
        Me.btnLockerListKeyword.SetXGap = 0
        Me.btnLockerListKeyword.SetYGap = 0
        Me.btnLockerListKeyword.Size = New System.Drawing.Size(64, 24)
        Me.btnLockerListKeyword.TabIndex = 13
        Me.btnLockerListKeyword.Text = "찾기"
        Me.btnLockerListKeyword.UseVisualStyleBackColor = False
        '
        'txtLockerListKeyword
        '
        Me.txtLockerListKeyword.BackColor = System.Drawing.Color.White
        Me.txtLockerListKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtLockerListKeyword.Location = New System.Drawing.Point(280, 9)
        Me.txtLockerListKeyword.MaxLength = 40
        Me.txtLockerListKeyword.Name = "txtLockerListKeyword"
        Me.txtLockerListKeyword.SetBackColor = System.Drawing.Color.White
        Me.txtLockerListKeyword.SetBackColorChange = True
        Me.txtLockerListKeyword.SetEnterToTabTF = False
        Me.txtLockerListKeyword.SetForeColor = System.Drawing.Color.Black
        Me.txtLockerListKeyword.SetInputAutoComma = False
        Me.txtLockerListKeyword.SetInputDecimalPoint = False
        Me.txtLockerListKeyword.SetInputMinus = False
        Me.txtLockerListKeyword.SetInputNumber = False
        Me.txtLockerListKeyword.SetInputPlus = False
        Me.txtLockerListKeyword.Size = New System.Drawing.Size(128, 23)
        Me.txtLockerListKeyword.TabIndex = 12
        Me.txtLockerListKeyword.TextDefault = "검색어"
        '
        'cboLocker2
        '
        Me.cboLocker2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboLocker2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLocker2.fnSetDefaultTextColor = True
        Me.cboLocker2.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboLocker2.ItemHeight = 17
        Me.cboLocker2.Location = New System.Drawing.Point(8, 9)
        Me.cboLocker2.Name = "cboLocker2"
        Me.cboLocker2.Size = New System.Drawing.Size(128, 23)
        Me.cboLocker2.TabIndex = 0
        '
        'cboUseTF2
        '
        Me.cboUseTF2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboUseTF2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUseTF2.fnSetDefaultTextColor = True
        Me.cboUseTF2.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboUseTF2.ItemHeight = 17
        Me.cboUseTF2.Location = New System.Drawing.Point(144, 9)
        Me.cboUseTF2.Name = "cboUseTF2"
        Me.cboUseTF2.Size = New System.Drawing.Size(128, 23)
        Me.cboUseTF2.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel3.Controls.Add(Me.btnLockerPrint)
        Me.Panel3.Controls.Add(Me.btnLockerSms)
        Me.Panel3.Controls.Add(Me.btnMemberInfoPopupList)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.btnLockerRefund)
        Me.Panel3.Controls.Add(Me.btnLockerRefresh)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.btnLockerModify)
        Me.Panel3.Controls.Add(Me.btnLockerExcel)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(1, 1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1180, 48)
        Me.Panel3.TabIndex = 2
        '
        'btnLockerPrint
        '
        Me.btnLockerPrint.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Small
        Me.btnLockerPrint.fnHelpButton = False
        Me.btnLockerPrint.fnRightPadding = 0
        Me.btnLockerPrint.fnSoftButton = True
        Me.btnLockerPrint.Location = New System.Drawing.Point(512, 8)
        Me.btnLockerPrint.Name = "btnLockerPrint"
        Me.btnLockerPrint.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Bold
        Me.btnLockerPrint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnLockerPrint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnLockerPrint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnLockerPrint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnLockerPrint.SetFocusMark = True
        Me.btnLockerPrint.SetImageXGap = 0
        Me.btnLockerPrint.SetImageYGap = 0
        Me.btnLockerPrint.SetLeftRounding = True
        Me.btnLockerPrint.SetOnOff = True
        Me.btnLockerPrint.SetRightRounding = True
        Me.btnLockerPrint.SetSubTextMode = False
        Me.btnLockerPrint.SetXGap = 0
        Me.btnLockerPrint.SetYGap = 0
        Me.btnLockerPrint.Size = New System.Drawing.Size(72, 32)
        Me.btnLockerPrint.TabIndex = 16
        Me.btnLockerPrint.Text = "출력"
        '
        'btnLockerSms
        '
        Me.btnLockerSms.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Small
        Me.btnLockerSms.fnHelpButton = False
        Me.btnLockerSms.fnRightPadding = 0
        Me.btnLockerSms.fnSoftButton = True
        Me.btnLockerSms.Location = New System.Drawing.Point(352, 8)
        Me.btnLockerSms.Name = "btnLockerSms"
        Me.btnLockerSms.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Bold
        Me.btnLockerSms.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnLockerSms.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnLockerSms.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnLockerSms.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnLockerSms.SetFocusMark = True
        Me.btnLockerSms.SetImageXGap = 0
        Me.btnLockerSms.SetImageYGap = 0
        Me.btnLockerSms.SetLeftRounding = True
        Me.btnLockerSms.SetOnOff = True
        Me.btnLockerSms.SetRightRounding = True
        Me.btnLockerSms.SetSubTextMode = False
        Me.btnLockerSms.SetXGap = 0
        Me.btnLockerSms.SetYGap = 0
        Me.btnLockerSms.Size = New System.Drawing.Size(72, 32)
        Me.btnLockerSms.TabIndex = 14
        Me.btnLockerSms.Text = "메시지"
        '
        'btnMemberInfoPopupList
        '
        Me.btnMemberInfoPopupList.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Black
        Me.btnMemberInfoPopupList.fnHelpButton = False
        Me.btnMemberInfoPopupList.fnRightPadding = 0
        Me.btnMemberInfoPopupList.fnSoftButton = True
        Me.btnMemberInfoPopupList.Image = My.Resources.Resources.application_double
        Me.btnMemberInfoPopupList.Location = New System.Drawing.Point(48, 8)
        Me.btnMemberInfoPopupList.Name = "btnMemberInfoPopupList"
        Me.btnMemberInfoPopupList.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Bold
        Me.btnMemberInfoPopupList.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberInfoPopupList.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberInfoPopupList.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberInfoPopupList.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberInfoPopupList.SetFocusMark = True
        Me.btnMemberInfoPopupList.SetImageXGap = 0
        Me.btnMemberInfoPopupList.SetImageYGap = 0
        Me.btnMemberInfoPopupList.SetLeftRounding = True
        Me.btnMemberInfoPopupList.SetOnOff = True
        Me.btnMemberInfoPopupList.SetRightRounding = True
        Me.btnMemberInfoPopupList.SetSubTextMode = False
        Me.btnMemberInfoPopupList.SetXGap = 0
        Me.btnMemberInfoPopupList.SetYGap = 0
        Me.btnMemberInfoPopupList.Size = New System.Drawing.Size(88, 32)
        Me.btnMemberInfoPopupList.TabIndex = 13
        Me.btnMemberInfoPopupList.Text = "회원정보"
        '
        'Label2
        '
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.Location = New System.Drawing.Point(144, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(8, 32)
        Me.Label2.TabIndex = 11
        '
        'btnLockerRefund
        '
        Me.btnLockerRefund.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Normal
        Me.btnLockerRefund.fnHelpButton = False
        Me.btnLockerRefund.fnRightPadding = 0
        Me.btnLockerRefund.fnSoftButton = True
        Me.btnLockerRefund.Location = New System.Drawing.Point(256, 8)
        Me.btnLockerRefund.Name = "btnLockerRefund"
        Me.btnLockerRefund.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Bold
        Me.btnLockerRefund.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnLockerRefund.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnLockerRefund.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnLockerRefund.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnLockerRefund.SetFocusMark = True
        Me.btnLockerRefund.SetImageXGap = 0
        Me.btnLockerRefund.SetImageYGap = 0
        Me.btnLockerRefund.SetLeftRounding = True
        Me.btnLockerRefund.SetOnOff = True
        Me.btnLockerRefund.SetRightRounding = True
        Me.btnLockerRefund.SetSubTextMode = False
        Me.btnLockerRefund.SetXGap = 0
        Me.btnLockerRefund.SetYGap = 0
        Me.btnLockerRefund.Size = New System.Drawing.Size(72, 32)
        Me.btnLockerRefund.TabIndex = 10
        Me.btnLockerRefund.Text = "반납"
        '
        'btnLockerRefresh
        '
        Me.btnLockerRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Black
        Me.btnLockerRefresh.fnHelpButton = False
        Me.btnLockerRefresh.fnRightPadding = 0
        Me.btnLockerRefresh.fnSoftButton = True
        Me.btnLockerRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnLockerRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnLockerRefresh.Name = "btnLockerRefresh"
        Me.btnLockerRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Bold
        Me.btnLockerRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnLockerRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnLockerRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnLockerRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnLockerRefresh.SetFocusMark = True
        Me.btnLockerRefresh.SetImageXGap = 0
        Me.btnLockerRefresh.SetImageYGap = 0
        Me.btnLockerRefresh.SetLeftRounding = True
        Me.btnLockerRefresh.SetOnOff = True
        Me.btnLockerRefresh.SetRightRounding = True
        Me.btnLockerRefresh.SetSubTextMode = False
        Me.btnLockerRefresh.SetXGap = 0
        Me.btnLockerRefresh.SetYGap = 0
        Me.btnLockerRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnLockerRefresh.TabIndex = 9
        Me.btnLockerRefresh.Text = " "
        '
        'Label1
        '
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.Location = New System.Drawing.Point(336, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(8, 32)
        Me.Label1.TabIndex = 7
        '
        'btnLockerModify
        '
        Me.btnLockerModify.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Normal
        Me.btnLockerModify.fnHelpButton = False
        Me.btnLockerModify.fnRightPadding = 0
        Me.btnLockerModify.fnSoftButton = True
        Me.btnLockerModify.Location = New System.Drawing.Point(160, 8)
        Me.btnLockerModify.Name = "btnLockerModify"
        Me.btnLockerModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Bold
        Me.btnLockerModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnLockerModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnLockerModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnLockerModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnLockerModify.SetFocusMark = True
        Me.btnLockerModify.SetImageXGap = 0
        Me.btnLockerModify.SetImageYGap = 0
        Me.btnLockerModify.SetLeftRounding = True
        Me.btnLockerModify.SetOnOff = True
        Me.btnLockerModify.SetRightRounding = True
        Me.btnLockerModify.SetSubTextMode = False
        Me.btnLockerModify.SetXGap = 0
        Me.btnLockerModify.SetYGap = 0
        Me.btnLockerModify.Size = New System.Drawing.Size(88, 32)
        Me.btnLockerModify.TabIndex = 0
        Me.btnLockerModify.Text = "사물함 수정"
        '
        'btnLockerExcel
        '
        Me.btnLockerExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Small
        Me.btnLockerExcel.fnHelpButton = False
        Me.btnLockerExcel.fnRightPadding = 0
        Me.btnLockerExcel.fnSoftButton = True
        Me.btnLockerExcel.Location = New System.Drawing.Point(432, 8)
        Me.btnLockerExcel.Name = "btnLockerExcel"
        Me.btnLockerExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Bold
        Me.btnLockerExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnLockerExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnLockerExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnLockerExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnLockerExcel.SetFocusMark = True
        Me.btnLockerExcel.SetImageXGap = 0
        Me.btnLockerExcel.SetImageYGap = 0
        Me.btnLockerExcel.SetLeftRounding = True
        Me.btnLockerExcel.SetOnOff = True
        Me.btnLockerExcel.SetRightRounding = True
        Me.btnLockerExcel.SetSubTextMode = False
        Me.btnLockerExcel.SetXGap = 0
        Me.btnLockerExcel.SetYGap = 0
        Me.btnLockerExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnLockerExcel.TabIndex = 8
        Me.btnLockerExcel.Text = "엑셀"
        '
        'ucLockerList
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.TabControl1)
        Me.DoubleBuffered = True
        Me.Name = "ucLockerList"
        Me.Controls.SetChildIndex(Me.TabControl1, 0)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.RiverPanel1.ResumeLayout(False)
        Me.pnlContainer.ResumeLayout(False)
        Me.pnlSearchOption.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.RiverPanel2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents pnlSearchOption As Panel
    Friend WithEvents BackgroundWorker1 As ComponentModel.BackgroundWorker
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents RiverPanel1 As RiverControl.RiverPanel
    Public WithEvents Panel1 As Panel
    Public WithEvents btnIconRefresh As RiverControl.RiverButtonTop
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents RiverPanel2 As RiverControl.RiverPanel
    Friend WithEvents lvLocker As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader17 As ColumnHeader
    Friend WithEvents ColumnHeader18 As ColumnHeader
    Friend WithEvents ColumnHeader20 As ColumnHeader
    Friend WithEvents ColumnHeader33 As ColumnHeader
    Friend WithEvents ColumnHeader34 As ColumnHeader
    Friend WithEvents ColumnHeader35 As ColumnHeader
    Friend WithEvents ColumnHeader36 As ColumnHeader
    Friend WithEvents ColumnHeader37 As ColumnHeader
    Friend WithEvents ColumnHeader38 As ColumnHeader
    Public WithEvents Panel2 As Panel
    Friend WithEvents cboLocker2 As RiverControl.RiverCombo
    Friend WithEvents cboUseTF2 As RiverControl.RiverCombo
    Public WithEvents Panel3 As Panel
    Public WithEvents btnLockerRefresh As RiverControl.RiverButtonTop
    Public WithEvents Label1 As Label
    Public WithEvents btnLockerModify As RiverControl.RiverButtonTop
    Public WithEvents btnLockerExcel As RiverControl.RiverButtonTop
    Friend WithEvents ColumnHeader13 As ColumnHeader
    Friend WithEvents ColumnHeader14 As ColumnHeader
    Public WithEvents btnLockerRefund As RiverControl.RiverButtonTop
    Friend WithEvents pnlLocker As FlowLayoutPanel
    Friend WithEvents cboLocker As RiverControl.RiverCombo
    Friend WithEvents pnlContainer As Panel
    Public WithEvents btnLockerRefundIcon As RiverControl.RiverButtonTop
    Public WithEvents btnLockerAdd As RiverControl.RiverButtonTop
    Public WithEvents btnLockerModifyIcon As RiverControl.RiverButtonTop
    Public WithEvents Label6 As Label
    Public WithEvents Label2 As Label
    Public WithEvents btnMemberInfoPopup As RiverControl.RiverButtonTop
    Public WithEvents btnMemberInfoPopupList As RiverControl.RiverButtonTop
    Public WithEvents btnLockerSms As RiverControl.RiverButtonTop
    Public WithEvents btnLockerPrint As RiverControl.RiverButtonTop
    Friend WithEvents btnLockerListKeyword As RiverControl.RiverButton
    Friend WithEvents txtLockerListKeyword As RiverControl.RiverTextBox
    Friend WithEvents cboUseTF As RiverControl.RiverCombo
    Friend WithEvents ColumnHeader1 As ColumnHeader
End Class
