Partial Class ucBodyList
    Inherits uc00UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnMemberBodyPrint = New RiverControl.RiverButtonTop()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnMemberBodyRemove = New RiverControl.RiverButtonTop()
        Me.btnMemberBodyModify = New RiverControl.RiverButtonTop()
        Me.btnMemberBodyAdd = New RiverControl.RiverButtonTop()
        Me.btnMemberBodySms = New RiverControl.RiverButtonTop()
        Me.btnMemberBodyRefresh = New RiverControl.RiverButtonTop()
        Me.btnMemberBodyExcel = New RiverControl.RiverButtonTop()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnMemberInfoPopup = New RiverControl.RiverButtonTop()
        Me.btnMemberInfoPopupMonthly = New RiverControl.RiverButtonTop()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.RiverPanel4 = New RiverControl.RiverPanel()
        Me.lvBody = New RiverControl.RiverLsitView()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader63 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader52 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader41 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader42 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader43 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader44 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader45 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader46 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader47 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader48 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader49 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader50 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader51 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader64 = New System.Windows.Forms.ColumnHeader()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnSearchKeyword3 = New RiverControl.RiverButton()
        Me.txtSearchKeyword3 = New RiverControl.RiverTextBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.btnPrint3 = New RiverControl.RiverButtonTop()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnBodyRemove = New RiverControl.RiverButtonTop()
        Me.btnBodyModify = New RiverControl.RiverButtonTop()
        Me.btnBodyAdd = New RiverControl.RiverButtonTop()
        Me.btnBodySms = New RiverControl.RiverButtonTop()
        Me.btnBodyRefresh = New RiverControl.RiverButtonTop()
        Me.btnBodyExcel = New RiverControl.RiverButtonTop()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.BackgroundWorker1 = New ComponentModel.BackgroundWorker()
        Me.RiverPanel1 = New RiverControl.RiverPanel()
        Me.lvMemberBody = New RiverControl.RiverLsitView()
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader53 = New System.Windows.Forms.ColumnHeader()
        Me.chWeight = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader55 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader56 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader57 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader58 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader59 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader60 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader61 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader62 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader65 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader66 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader67 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader68 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader69 = New System.Windows.Forms.ColumnHeader()
        Me.lvMember = New RiverControl.RiverLsitView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader()
        Me.btnSearchKeyword = New RiverControl.RiverButton()
        Me.txtSearchKeyword = New RiverControl.RiverTextBox()
        Me.chartBody = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.cboMemberStatus3 = New RiverControl.RiverCombo()
        Me.cboMemberGroup2 = New RiverControl.RiverCombo()
        Me.cboMemberStatus = New RiverControl.RiverCombo()
        Me.cboMemberGroup = New RiverControl.RiverCombo()
        Me.cboChartType1 = New RiverControl.RiverCombo()
        Me.cboChartType3 = New RiverControl.RiverCombo()
        Me.cboChartType2 = New RiverControl.RiverCombo()
        Me.dtpMemberBodyDate = New RiverControl.rcDateTermSearch()
        Me.dtpBodyDate = New RiverControl.rcDateTermSearch()
        Me.SuspendLayout()
        CType(Me.chartBody, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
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
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.TabPage1.Size = New System.Drawing.Size(1196, 565)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "회원별 측정"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.TabPage1.Controls.Add(Me.RiverPanel1)
        '
        'RiverPanel1
        '
        Me.RiverPanel1.BackColor = System.Drawing.Color.White
        Me.RiverPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel1.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel1.Name = "RiverPanel1"
        Me.RiverPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel1.Size = New System.Drawing.Size(1182, 550)
        Me.RiverPanel1.TabIndex = 0
        Me.RiverPanel1.Controls.Add(Me.Panel3)
        Me.RiverPanel1.Controls.Add(Me.Splitter1)
        Me.RiverPanel1.Controls.Add(Me.Panel5)
        Me.RiverPanel1.Controls.Add(Me.Panel2)
        Me.RiverPanel1.Controls.Add(Me.Panel1)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(1, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1180, 48)
        Me.Panel1.TabIndex = 0
        Me.Panel1.Controls.Add(Me.btnMemberBodyRefresh)
        Me.Panel1.Controls.Add(Me.btnMemberInfoPopup)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btnMemberBodyAdd)
        Me.Panel1.Controls.Add(Me.btnMemberBodyModify)
        Me.Panel1.Controls.Add(Me.btnMemberBodyRemove)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.btnMemberBodySms)
        Me.Panel1.Controls.Add(Me.btnMemberBodyExcel)
        Me.Panel1.Controls.Add(Me.btnMemberBodyPrint)
        '
        'btnMemberBodyRefresh
        '
        Me.btnMemberBodyRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnOrange
        Me.btnMemberBodyRefresh.fnHelpButton = False
        Me.btnMemberBodyRefresh.fnRightPadding = 0
        Me.btnMemberBodyRefresh.fnSoftButton = True
        Me.btnMemberBodyRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnMemberBodyRefresh.Name = "btnMemberBodyRefresh"
        Me.btnMemberBodyRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnMemberBodyRefresh.TabIndex = 0
        Me.btnMemberBodyRefresh.Text = " "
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
        'Label1
        '
        Me.Label1.Image = My.Resources.Resources.menu_div
        Me.Label1.Location = New System.Drawing.Point(144, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(8, 32)
        Me.Label1.TabIndex = 2
        '
        'btnMemberBodyAdd
        '
        Me.btnMemberBodyAdd.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnMemberBodyAdd.fnHelpButton = False
        Me.btnMemberBodyAdd.fnRightPadding = 0
        Me.btnMemberBodyAdd.fnSoftButton = True
        Me.btnMemberBodyAdd.Location = New System.Drawing.Point(160, 8)
        Me.btnMemberBodyAdd.Name = "btnMemberBodyAdd"
        Me.btnMemberBodyAdd.Size = New System.Drawing.Size(72, 32)
        Me.btnMemberBodyAdd.TabIndex = 3
        Me.btnMemberBodyAdd.Text = "측정 등록"
        '
        'btnMemberBodyModify
        '
        Me.btnMemberBodyModify.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnMemberBodyModify.fnHelpButton = False
        Me.btnMemberBodyModify.fnRightPadding = 0
        Me.btnMemberBodyModify.fnSoftButton = True
        Me.btnMemberBodyModify.Location = New System.Drawing.Point(240, 8)
        Me.btnMemberBodyModify.Name = "btnMemberBodyModify"
        Me.btnMemberBodyModify.Size = New System.Drawing.Size(72, 32)
        Me.btnMemberBodyModify.TabIndex = 4
        Me.btnMemberBodyModify.Text = "측정 수정"
        '
        'btnMemberBodyRemove
        '
        Me.btnMemberBodyRemove.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnMemberBodyRemove.fnHelpButton = False
        Me.btnMemberBodyRemove.fnRightPadding = 0
        Me.btnMemberBodyRemove.fnSoftButton = True
        Me.btnMemberBodyRemove.Location = New System.Drawing.Point(320, 8)
        Me.btnMemberBodyRemove.Name = "btnMemberBodyRemove"
        Me.btnMemberBodyRemove.Size = New System.Drawing.Size(72, 32)
        Me.btnMemberBodyRemove.TabIndex = 5
        Me.btnMemberBodyRemove.Text = "측정 삭제"
        '
        'Label2
        '
        Me.Label2.Image = My.Resources.Resources.menu_div
        Me.Label2.Location = New System.Drawing.Point(400, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(8, 32)
        Me.Label2.TabIndex = 6
        '
        'btnMemberBodySms
        '
        Me.btnMemberBodySms.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnMemberBodySms.fnHelpButton = False
        Me.btnMemberBodySms.fnRightPadding = 0
        Me.btnMemberBodySms.fnSoftButton = True
        Me.btnMemberBodySms.Location = New System.Drawing.Point(416, 8)
        Me.btnMemberBodySms.Name = "btnMemberBodySms"
        Me.btnMemberBodySms.Size = New System.Drawing.Size(72, 32)
        Me.btnMemberBodySms.TabIndex = 7
        Me.btnMemberBodySms.Text = "문자 전송"
        '
        'btnMemberBodyExcel
        '
        Me.btnMemberBodyExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnMemberBodyExcel.fnHelpButton = False
        Me.btnMemberBodyExcel.fnRightPadding = 0
        Me.btnMemberBodyExcel.fnSoftButton = True
        Me.btnMemberBodyExcel.Location = New System.Drawing.Point(496, 8)
        Me.btnMemberBodyExcel.Name = "btnMemberBodyExcel"
        Me.btnMemberBodyExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnMemberBodyExcel.TabIndex = 8
        Me.btnMemberBodyExcel.Text = "엑셀"
        '
        'btnMemberBodyPrint
        '
        Me.btnMemberBodyPrint.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnMemberBodyPrint.fnHelpButton = False
        Me.btnMemberBodyPrint.fnRightPadding = 0
        Me.btnMemberBodyPrint.fnSoftButton = True
        Me.btnMemberBodyPrint.Location = New System.Drawing.Point(576, 8)
        Me.btnMemberBodyPrint.Name = "btnMemberBodyPrint"
        Me.btnMemberBodyPrint.Size = New System.Drawing.Size(72, 32)
        Me.btnMemberBodyPrint.TabIndex = 9
        Me.btnMemberBodyPrint.Text = "출력"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(1, 49)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1180, 40)
        Me.Panel2.TabIndex = 1
        Me.Panel2.Controls.Add(Me.cboMemberStatus)
        Me.Panel2.Controls.Add(Me.cboMemberGroup)
        Me.Panel2.Controls.Add(Me.txtSearchKeyword)
        Me.Panel2.Controls.Add(Me.btnSearchKeyword)
        Me.Panel2.Controls.Add(Me.dtpMemberBodyDate)
        '
        'cboMemberStatus
        '
        Me.cboMemberStatus.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberStatus.fnSetDefaultTextColor = True
        Me.cboMemberStatus.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberStatus.ItemHeight = 17
        Me.cboMemberStatus.Location = New System.Drawing.Point(8, 9)
        Me.cboMemberStatus.Name = "cboMemberStatus"
        Me.cboMemberStatus.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberStatus.TabIndex = 0
        '
        'cboMemberGroup
        '
        Me.cboMemberGroup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberGroup.fnSetDefaultTextColor = True
        Me.cboMemberGroup.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberGroup.ItemHeight = 17
        Me.cboMemberGroup.Location = New System.Drawing.Point(144, 9)
        Me.cboMemberGroup.Name = "cboMemberGroup"
        Me.cboMemberGroup.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberGroup.TabIndex = 1
        '
        'txtSearchKeyword
        '
        Me.txtSearchKeyword.BackColor = System.Drawing.Color.White
        Me.txtSearchKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtSearchKeyword.Location = New System.Drawing.Point(280, 9)
        Me.txtSearchKeyword.MaxLength = 40
        Me.txtSearchKeyword.Name = "txtSearchKeyword"
        Me.txtSearchKeyword.Size = New System.Drawing.Size(128, 23)
        Me.txtSearchKeyword.TabIndex = 2
        Me.txtSearchKeyword.TextDefault = "검색어"
        '
        'btnSearchKeyword
        '
        Me.btnSearchKeyword.BackColor = System.Drawing.Color.White
        Me.btnSearchKeyword.ForeColor = System.Drawing.Color.Black
        Me.btnSearchKeyword.Image = My.Resources.Resources.magnifier
        Me.btnSearchKeyword.Location = New System.Drawing.Point(416, 8)
        Me.btnSearchKeyword.Name = "btnSearchKeyword"
        Me.btnSearchKeyword.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Single
        Me.btnSearchKeyword.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSearchKeyword.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSearchKeyword.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSearchKeyword.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSearchKeyword.SetFocusMark = True
        Me.btnSearchKeyword.SetLeftRounding = True
        Me.btnSearchKeyword.SetOnOff = True
        Me.btnSearchKeyword.SetRightRounding = True
        Me.btnSearchKeyword.Size = New System.Drawing.Size(64, 24)
        Me.btnSearchKeyword.TabIndex = 3
        Me.btnSearchKeyword.Text = "찾기"
        Me.btnSearchKeyword.UseVisualStyleBackColor = False
        '
        'dtpMemberBodyDate
        '
        Me.dtpMemberBodyDate.BackColor = System.Drawing.Color.Transparent
        Me.dtpMemberBodyDate.fnSetFastDateView = True
        Me.dtpMemberBodyDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.Terms
        Me.dtpMemberBodyDate.Location = New System.Drawing.Point(496, 8)
        Me.dtpMemberBodyDate.Name = "dtpMemberBodyDate"
        Me.dtpMemberBodyDate.Size = New System.Drawing.Size(304, 25)
        Me.dtpMemberBodyDate.TabIndex = 4
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(1, 89)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(480, 460)
        Me.Panel5.TabIndex = 2
        Me.Panel5.Controls.Add(Me.lvMember)
        '
        'lvMember
        '
        Me.lvMember.AllowColumnReorder = True
        Me.lvMember.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMember.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader24, Me.ColumnHeader7})
        Me.lvMember.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMember.FullRowSelect = True
        Me.lvMember.GridLines = True
        Me.lvMember.HideSelection = False
        Me.lvMember.Location = New System.Drawing.Point(0, 0)
        Me.lvMember.MultiSelect = False
        Me.lvMember.Name = "lvMember"
        Me.lvMember.Size = New System.Drawing.Size(480, 460)
        Me.lvMember.TabIndex = 0
        Me.lvMember.UseCompatibleStateImageBehavior = False
        Me.lvMember.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "번호"
        Me.ColumnHeader1.Width = 50
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "이름"
        Me.ColumnHeader2.Width = 70
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "닉네임"
        Me.ColumnHeader3.Width = 70
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "상태"
        Me.ColumnHeader4.Width = 50
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "그룹"
        Me.ColumnHeader5.Width = 70
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "휴대폰"
        Me.ColumnHeader6.Width = 100
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "측정일"
        Me.ColumnHeader24.Width = 80
        Me.ColumnHeader24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "코치"
        Me.ColumnHeader7.Width = 70
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Splitter1.Location = New System.Drawing.Point(481, 89)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(4, 460)
        Me.Splitter1.TabIndex = 3
        Me.Splitter1.BackColor = System.Drawing.Color.Gainsboro
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(485, 89)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(696, 460)
        Me.Panel3.TabIndex = 4
        Me.Panel3.Controls.Add(Me.chartBody)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.Splitter2)
        Me.Panel3.Controls.Add(Me.lvMemberBody)
        '
        'lvMemberBody
        '
        Me.lvMemberBody.AllowColumnReorder = True
        Me.lvMemberBody.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMemberBody.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader36, Me.ColumnHeader37, Me.ColumnHeader53, Me.chWeight, Me.ColumnHeader55, Me.ColumnHeader56, Me.ColumnHeader57, Me.ColumnHeader58, Me.ColumnHeader59, Me.ColumnHeader60, Me.ColumnHeader61, Me.ColumnHeader62, Me.ColumnHeader65, Me.ColumnHeader66, Me.ColumnHeader67, Me.ColumnHeader68, Me.ColumnHeader69})
        Me.lvMemberBody.Dock = System.Windows.Forms.DockStyle.Top
        Me.lvMemberBody.FullRowSelect = True
        Me.lvMemberBody.GridLines = True
        Me.lvMemberBody.HideSelection = False
        Me.lvMemberBody.Location = New System.Drawing.Point(0, 0)
        Me.lvMemberBody.MultiSelect = False
        Me.lvMemberBody.Name = "lvMemberBody"
        Me.lvMemberBody.Size = New System.Drawing.Size(696, 200)
        Me.lvMemberBody.TabIndex = 0
        Me.lvMemberBody.UseCompatibleStateImageBehavior = False
        Me.lvMemberBody.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "측정일"
        Me.ColumnHeader36.Width = 80
        Me.ColumnHeader36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "코칭"
        Me.ColumnHeader37.Width = 120
        '
        'ColumnHeader53
        '
        Me.ColumnHeader53.Text = "신장"
        Me.ColumnHeader53.Width = 50
        '
        'chWeight
        '
        Me.chWeight.Text = "체중"
        Me.chWeight.Width = 50
        '
        'ColumnHeader55
        '
        Me.ColumnHeader55.Text = "골격근량"
        Me.ColumnHeader55.Width = 60
        '
        'ColumnHeader56
        '
        Me.ColumnHeader56.Text = "체지방량"
        Me.ColumnHeader56.Width = 60
        '
        'ColumnHeader57
        '
        Me.ColumnHeader57.Text = "체수분"
        Me.ColumnHeader57.Width = 50
        '
        'ColumnHeader58
        '
        Me.ColumnHeader58.Text = "제지방량"
        Me.ColumnHeader58.Width = 60
        '
        'ColumnHeader59
        '
        Me.ColumnHeader59.Text = "단백질"
        Me.ColumnHeader59.Width = 50
        '
        'ColumnHeader60
        '
        Me.ColumnHeader60.Text = "무기질"
        Me.ColumnHeader60.Width = 50
        '
        'ColumnHeader61
        '
        Me.ColumnHeader61.Text = "BMI"
        Me.ColumnHeader61.Width = 50
        '
        'ColumnHeader62
        '
        Me.ColumnHeader62.Text = "체지방률"
        Me.ColumnHeader62.Width = 60
        '
        'ColumnHeader65
        '
        Me.ColumnHeader65.Text = "복부지방률"
        Me.ColumnHeader65.Width = 70
        '
        'ColumnHeader66
        '
        Me.ColumnHeader66.Text = "기초대사량"
        Me.ColumnHeader66.Width = 70
        '
        'ColumnHeader67
        '
        Me.ColumnHeader67.Text = "내장지방"
        Me.ColumnHeader67.Width = 60
        '
        'ColumnHeader68
        '
        Me.ColumnHeader68.Text = "신체발달점수"
        Me.ColumnHeader68.Width = 80
        '
        'ColumnHeader69
        '
        Me.ColumnHeader69.Text = "코치"
        Me.ColumnHeader69.Width = 70
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(0, 200)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(696, 4)
        Me.Splitter2.TabIndex = 1
        Me.Splitter2.BackColor = System.Drawing.Color.Gainsboro
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 204)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(696, 40)
        Me.Panel4.TabIndex = 2
        Me.Panel4.Controls.Add(Me.cboChartType1)
        Me.Panel4.Controls.Add(Me.cboChartType2)
        Me.Panel4.Controls.Add(Me.cboChartType3)
        '
        'cboChartType1
        '
        Me.cboChartType1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboChartType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboChartType1.fnSetDefaultTextColor = True
        Me.cboChartType1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboChartType1.ItemHeight = 17
        Me.cboChartType1.Location = New System.Drawing.Point(8, 9)
        Me.cboChartType1.Name = "cboChartType1"
        Me.cboChartType1.Size = New System.Drawing.Size(128, 23)
        Me.cboChartType1.TabIndex = 0
        '
        'cboChartType2
        '
        Me.cboChartType2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboChartType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboChartType2.fnSetDefaultTextColor = True
        Me.cboChartType2.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboChartType2.ItemHeight = 17
        Me.cboChartType2.Location = New System.Drawing.Point(144, 9)
        Me.cboChartType2.Name = "cboChartType2"
        Me.cboChartType2.Size = New System.Drawing.Size(128, 23)
        Me.cboChartType2.TabIndex = 1
        '
        'cboChartType3
        '
        Me.cboChartType3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboChartType3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboChartType3.fnSetDefaultTextColor = True
        Me.cboChartType3.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboChartType3.ItemHeight = 17
        Me.cboChartType3.Location = New System.Drawing.Point(280, 9)
        Me.cboChartType3.Name = "cboChartType3"
        Me.cboChartType3.Size = New System.Drawing.Size(128, 23)
        Me.cboChartType3.TabIndex = 2
        '
        'chartBody
        '
        Dim chartBodyArea As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim chartBodyLegend As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim chartBodySeries1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim chartBodySeries2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim chartBodySeries3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        chartBodyArea.Name = "ChartArea1"
        Me.chartBody.ChartAreas.Add(chartBodyArea)
        Me.chartBody.Dock = System.Windows.Forms.DockStyle.Fill
        chartBodyLegend.Name = "Legend1"
        Me.chartBody.Legends.Add(chartBodyLegend)
        Me.chartBody.Location = New System.Drawing.Point(0, 244)
        Me.chartBody.Name = "chartBody"
        chartBodySeries1.ChartArea = "ChartArea1"
        chartBodySeries1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        chartBodySeries1.Legend = "Legend1"
        chartBodySeries1.Name = "Series1"
        Me.chartBody.Series.Add(chartBodySeries1)
        chartBodySeries2.ChartArea = "ChartArea1"
        chartBodySeries2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        chartBodySeries2.Legend = "Legend1"
        chartBodySeries2.Name = "Series2"
        Me.chartBody.Series.Add(chartBodySeries2)
        chartBodySeries3.ChartArea = "ChartArea1"
        chartBodySeries3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        chartBodySeries3.Legend = "Legend1"
        chartBodySeries3.Name = "Series3"
        Me.chartBody.Series.Add(chartBodySeries3)
        Me.chartBody.Size = New System.Drawing.Size(696, 216)
        Me.chartBody.TabIndex = 3
        Me.chartBody.Text = "차트"
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(4, 34)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.TabPage4.Size = New System.Drawing.Size(1196, 565)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "측정 현황"
        Me.TabPage4.UseVisualStyleBackColor = True
        Me.TabPage4.Controls.Add(Me.RiverPanel4)
        '
        'RiverPanel4
        '
        Me.RiverPanel4.BackColor = System.Drawing.Color.White
        Me.RiverPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel4.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel4.Name = "RiverPanel4"
        Me.RiverPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel4.Size = New System.Drawing.Size(1182, 550)
        Me.RiverPanel4.TabIndex = 0
        Me.RiverPanel4.Controls.Add(Me.lvBody)
        Me.RiverPanel4.Controls.Add(Me.Panel6)
        Me.RiverPanel4.Controls.Add(Me.Panel7)
        '
        'lvBody
        '
        Me.lvBody.AllowColumnReorder = True
        Me.lvBody.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvBody.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader63, Me.ColumnHeader52, Me.ColumnHeader32, Me.ColumnHeader39, Me.ColumnHeader40, Me.ColumnHeader41, Me.ColumnHeader42, Me.ColumnHeader43, Me.ColumnHeader44, Me.ColumnHeader45, Me.ColumnHeader46, Me.ColumnHeader47, Me.ColumnHeader48, Me.ColumnHeader49, Me.ColumnHeader50, Me.ColumnHeader51, Me.ColumnHeader64})
        Me.lvBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvBody.FullRowSelect = True
        Me.lvBody.GridLines = True
        Me.lvBody.HideSelection = False
        Me.lvBody.Location = New System.Drawing.Point(1, 89)
        Me.lvBody.MultiSelect = False
        Me.lvBody.Name = "lvBody"
        Me.lvBody.Size = New System.Drawing.Size(1180, 460)
        Me.lvBody.TabIndex = 2
        Me.lvBody.UseCompatibleStateImageBehavior = False
        Me.lvBody.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "번호"
        Me.ColumnHeader8.Width = 50
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "이름"
        Me.ColumnHeader27.Width = 70
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "닉네임"
        Me.ColumnHeader28.Width = 70
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "성별"
        Me.ColumnHeader29.Width = 40
        Me.ColumnHeader29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "휴대폰"
        Me.ColumnHeader30.Width = 100
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "측정일"
        Me.ColumnHeader31.Width = 80
        Me.ColumnHeader31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader63
        '
        Me.ColumnHeader63.Text = "코칭"
        Me.ColumnHeader63.Width = 120
        '
        'ColumnHeader52
        '
        Me.ColumnHeader52.Text = "메모"
        Me.ColumnHeader52.Width = 120
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "신장"
        Me.ColumnHeader32.Width = 50
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Text = "체중"
        Me.ColumnHeader39.Width = 50
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = "골격근량"
        Me.ColumnHeader40.Width = 60
        '
        'ColumnHeader41
        '
        Me.ColumnHeader41.Text = "체지방량"
        Me.ColumnHeader41.Width = 60
        '
        'ColumnHeader42
        '
        Me.ColumnHeader42.Text = "체수분"
        Me.ColumnHeader42.Width = 50
        '
        'ColumnHeader43
        '
        Me.ColumnHeader43.Text = "제지방량"
        Me.ColumnHeader43.Width = 60
        '
        'ColumnHeader44
        '
        Me.ColumnHeader44.Text = "단백질"
        Me.ColumnHeader44.Width = 50
        '
        'ColumnHeader45
        '
        Me.ColumnHeader45.Text = "무기질"
        Me.ColumnHeader45.Width = 50
        '
        'ColumnHeader46
        '
        Me.ColumnHeader46.Text = "BMI"
        Me.ColumnHeader46.Width = 50
        '
        'ColumnHeader47
        '
        Me.ColumnHeader47.Text = "체지방률"
        Me.ColumnHeader47.Width = 60
        '
        'ColumnHeader48
        '
        Me.ColumnHeader48.Text = "복부지방률"
        Me.ColumnHeader48.Width = 70
        '
        'ColumnHeader49
        '
        Me.ColumnHeader49.Text = "기초대사량"
        Me.ColumnHeader49.Width = 70
        '
        'ColumnHeader50
        '
        Me.ColumnHeader50.Text = "내장지방"
        Me.ColumnHeader50.Width = 60
        '
        'ColumnHeader51
        '
        Me.ColumnHeader51.Text = "신체발달점수"
        Me.ColumnHeader51.Width = 80
        '
        'ColumnHeader64
        '
        Me.ColumnHeader64.Text = "코치"
        Me.ColumnHeader64.Width = 70
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(1, 49)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1180, 40)
        Me.Panel6.TabIndex = 1
        Me.Panel6.Controls.Add(Me.dtpBodyDate)
        Me.Panel6.Controls.Add(Me.cboMemberStatus3)
        Me.Panel6.Controls.Add(Me.cboMemberGroup2)
        Me.Panel6.Controls.Add(Me.txtSearchKeyword3)
        Me.Panel6.Controls.Add(Me.btnSearchKeyword3)
        '
        'dtpBodyDate
        '
        Me.dtpBodyDate.BackColor = System.Drawing.Color.Transparent
        Me.dtpBodyDate.fnSetFastDateView = True
        Me.dtpBodyDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.Terms
        Me.dtpBodyDate.Location = New System.Drawing.Point(8, 8)
        Me.dtpBodyDate.Name = "dtpBodyDate"
        Me.dtpBodyDate.Size = New System.Drawing.Size(304, 25)
        Me.dtpBodyDate.TabIndex = 0
        '
        'cboMemberStatus3
        '
        Me.cboMemberStatus3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberStatus3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberStatus3.fnSetDefaultTextColor = True
        Me.cboMemberStatus3.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberStatus3.ItemHeight = 17
        Me.cboMemberStatus3.Location = New System.Drawing.Point(320, 9)
        Me.cboMemberStatus3.Name = "cboMemberStatus3"
        Me.cboMemberStatus3.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberStatus3.TabIndex = 1
        '
        'cboMemberGroup2
        '
        Me.cboMemberGroup2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberGroup2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberGroup2.fnSetDefaultTextColor = True
        Me.cboMemberGroup2.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberGroup2.ItemHeight = 17
        Me.cboMemberGroup2.Location = New System.Drawing.Point(456, 9)
        Me.cboMemberGroup2.Name = "cboMemberGroup2"
        Me.cboMemberGroup2.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberGroup2.TabIndex = 2
        '
        'txtSearchKeyword3
        '
        Me.txtSearchKeyword3.BackColor = System.Drawing.Color.White
        Me.txtSearchKeyword3.ForeColor = System.Drawing.Color.Black
        Me.txtSearchKeyword3.Location = New System.Drawing.Point(592, 9)
        Me.txtSearchKeyword3.MaxLength = 40
        Me.txtSearchKeyword3.Name = "txtSearchKeyword3"
        Me.txtSearchKeyword3.Size = New System.Drawing.Size(128, 23)
        Me.txtSearchKeyword3.TabIndex = 3
        Me.txtSearchKeyword3.TextDefault = "검색어"
        '
        'btnSearchKeyword3
        '
        Me.btnSearchKeyword3.BackColor = System.Drawing.Color.White
        Me.btnSearchKeyword3.ForeColor = System.Drawing.Color.Black
        Me.btnSearchKeyword3.Image = My.Resources.Resources.magnifier
        Me.btnSearchKeyword3.Location = New System.Drawing.Point(728, 8)
        Me.btnSearchKeyword3.Name = "btnSearchKeyword3"
        Me.btnSearchKeyword3.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Single
        Me.btnSearchKeyword3.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSearchKeyword3.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSearchKeyword3.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSearchKeyword3.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSearchKeyword3.SetFocusMark = True
        Me.btnSearchKeyword3.SetLeftRounding = True
        Me.btnSearchKeyword3.SetOnOff = True
        Me.btnSearchKeyword3.SetRightRounding = True
        Me.btnSearchKeyword3.Size = New System.Drawing.Size(64, 24)
        Me.btnSearchKeyword3.TabIndex = 4
        Me.btnSearchKeyword3.Text = "찾기"
        Me.btnSearchKeyword3.UseVisualStyleBackColor = False
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel7.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(1, 1)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1180, 48)
        Me.Panel7.TabIndex = 0
        Me.Panel7.Controls.Add(Me.btnBodyRefresh)
        Me.Panel7.Controls.Add(Me.btnMemberInfoPopupMonthly)
        Me.Panel7.Controls.Add(Me.Label3)
        Me.Panel7.Controls.Add(Me.btnBodyAdd)
        Me.Panel7.Controls.Add(Me.btnBodyModify)
        Me.Panel7.Controls.Add(Me.btnBodyRemove)
        Me.Panel7.Controls.Add(Me.Label4)
        Me.Panel7.Controls.Add(Me.btnBodySms)
        Me.Panel7.Controls.Add(Me.btnBodyExcel)
        Me.Panel7.Controls.Add(Me.btnPrint3)
        '
        'btnBodyRefresh
        '
        Me.btnBodyRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnOrange
        Me.btnBodyRefresh.fnHelpButton = False
        Me.btnBodyRefresh.fnRightPadding = 0
        Me.btnBodyRefresh.fnSoftButton = True
        Me.btnBodyRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnBodyRefresh.Name = "btnBodyRefresh"
        Me.btnBodyRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnBodyRefresh.TabIndex = 0
        Me.btnBodyRefresh.Text = " "
        '
        'btnMemberInfoPopupMonthly
        '
        Me.btnMemberInfoPopupMonthly.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnMemberInfoPopupMonthly.fnHelpButton = False
        Me.btnMemberInfoPopupMonthly.fnRightPadding = 0
        Me.btnMemberInfoPopupMonthly.fnSoftButton = True
        Me.btnMemberInfoPopupMonthly.Location = New System.Drawing.Point(48, 8)
        Me.btnMemberInfoPopupMonthly.Name = "btnMemberInfoPopupMonthly"
        Me.btnMemberInfoPopupMonthly.Size = New System.Drawing.Size(88, 32)
        Me.btnMemberInfoPopupMonthly.TabIndex = 1
        Me.btnMemberInfoPopupMonthly.Text = "회원정보"
        Me.btnMemberInfoPopupMonthly.Image = My.Resources.Resources.application_double
        '
        'Label3
        '
        Me.Label3.Image = My.Resources.Resources.menu_div
        Me.Label3.Location = New System.Drawing.Point(144, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(8, 32)
        Me.Label3.TabIndex = 2
        '
        'btnBodyAdd
        '
        Me.btnBodyAdd.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnBodyAdd.fnHelpButton = False
        Me.btnBodyAdd.fnRightPadding = 0
        Me.btnBodyAdd.fnSoftButton = True
        Me.btnBodyAdd.Location = New System.Drawing.Point(160, 8)
        Me.btnBodyAdd.Name = "btnBodyAdd"
        Me.btnBodyAdd.Size = New System.Drawing.Size(72, 32)
        Me.btnBodyAdd.TabIndex = 3
        Me.btnBodyAdd.Text = "측정 등록"
        '
        'btnBodyModify
        '
        Me.btnBodyModify.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnBodyModify.fnHelpButton = False
        Me.btnBodyModify.fnRightPadding = 0
        Me.btnBodyModify.fnSoftButton = True
        Me.btnBodyModify.Location = New System.Drawing.Point(240, 8)
        Me.btnBodyModify.Name = "btnBodyModify"
        Me.btnBodyModify.Size = New System.Drawing.Size(72, 32)
        Me.btnBodyModify.TabIndex = 4
        Me.btnBodyModify.Text = "측정 수정"
        '
        'btnBodyRemove
        '
        Me.btnBodyRemove.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnBodyRemove.fnHelpButton = False
        Me.btnBodyRemove.fnRightPadding = 0
        Me.btnBodyRemove.fnSoftButton = True
        Me.btnBodyRemove.Location = New System.Drawing.Point(320, 8)
        Me.btnBodyRemove.Name = "btnBodyRemove"
        Me.btnBodyRemove.Size = New System.Drawing.Size(72, 32)
        Me.btnBodyRemove.TabIndex = 5
        Me.btnBodyRemove.Text = "측정 삭제"
        '
        'Label4
        '
        Me.Label4.Image = My.Resources.Resources.menu_div
        Me.Label4.Location = New System.Drawing.Point(400, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(8, 32)
        Me.Label4.TabIndex = 6
        '
        'btnBodySms
        '
        Me.btnBodySms.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnBodySms.fnHelpButton = False
        Me.btnBodySms.fnRightPadding = 0
        Me.btnBodySms.fnSoftButton = True
        Me.btnBodySms.Location = New System.Drawing.Point(416, 8)
        Me.btnBodySms.Name = "btnBodySms"
        Me.btnBodySms.Size = New System.Drawing.Size(72, 32)
        Me.btnBodySms.TabIndex = 7
        Me.btnBodySms.Text = "문자 전송"
        '
        'btnBodyExcel
        '
        Me.btnBodyExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnBodyExcel.fnHelpButton = False
        Me.btnBodyExcel.fnRightPadding = 0
        Me.btnBodyExcel.fnSoftButton = True
        Me.btnBodyExcel.Location = New System.Drawing.Point(496, 8)
        Me.btnBodyExcel.Name = "btnBodyExcel"
        Me.btnBodyExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnBodyExcel.TabIndex = 8
        Me.btnBodyExcel.Text = "엑셀"
        '
        'btnPrint3
        '
        Me.btnPrint3.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnPrint3.fnHelpButton = False
        Me.btnPrint3.fnRightPadding = 0
        Me.btnPrint3.fnSoftButton = True
        Me.btnPrint3.Location = New System.Drawing.Point(576, 8)
        Me.btnPrint3.Name = "btnPrint3"
        Me.btnPrint3.Size = New System.Drawing.Size(72, 32)
        Me.btnPrint3.TabIndex = 9
        Me.btnPrint3.Text = "출력"
        '
        'ucBodyList
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Name = "ucBodyList"
        Me.Size = New System.Drawing.Size(1202, 601)
        CType(Me.chartBody, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents TabControl1 As Windows.Forms.TabControl
    Friend WithEvents TabPage4 As Windows.Forms.TabPage
    Friend WithEvents RiverPanel4 As RiverControl.RiverPanel
    Friend WithEvents lvBody As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader8 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader27 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader28 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader29 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader30 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader31 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader63 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader52 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader32 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader39 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader40 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader41 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader42 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader43 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader44 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader45 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader46 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader47 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader48 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader49 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader50 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader51 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader64 As Windows.Forms.ColumnHeader
    Public WithEvents Panel6 As Windows.Forms.Panel
    Friend WithEvents btnSearchKeyword3 As RiverControl.RiverButton
    Friend WithEvents txtSearchKeyword3 As RiverControl.RiverTextBox
    Public WithEvents Panel7 As Windows.Forms.Panel
    Public WithEvents btnPrint3 As RiverControl.RiverButtonTop
    Public WithEvents Label4 As Windows.Forms.Label
    Public WithEvents btnBodyRemove As RiverControl.RiverButtonTop
    Public WithEvents btnBodyModify As RiverControl.RiverButtonTop
    Public WithEvents btnBodyAdd As RiverControl.RiverButtonTop
    Public WithEvents btnBodySms As RiverControl.RiverButtonTop
    Public WithEvents btnBodyRefresh As RiverControl.RiverButtonTop
    Public WithEvents btnBodyExcel As RiverControl.RiverButtonTop
    Friend WithEvents TabPage1 As Windows.Forms.TabPage
    Friend WithEvents BackgroundWorker1 As ComponentModel.BackgroundWorker
    Friend WithEvents RiverPanel1 As RiverControl.RiverPanel
    Friend WithEvents lvMemberBody As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader36 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader37 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader53 As Windows.Forms.ColumnHeader
    Friend WithEvents chWeight As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader55 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader56 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader57 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader58 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader59 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader60 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader61 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader62 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader65 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader66 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader67 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader68 As Windows.Forms.ColumnHeader
End Class
