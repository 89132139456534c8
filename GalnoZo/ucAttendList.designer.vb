Partial Class ucAttendList
    Inherits GalnoZo.uc00UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lvAttendDay = New RiverControl.RiverLsitView()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cboMemberGroupDay = New RiverControl.RiverCombo()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnAttendDayExcel = New RiverControl.RiverButtonTop()
        Me.btnAttendDayRefresh = New RiverControl.RiverButtonTop()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.cboMemberStatus = New RiverControl.RiverCombo()
        Me.cboMemberStatusDay = New RiverControl.RiverCombo()
        Me.cboMemberStatusBoard = New RiverControl.RiverCombo()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.btnAttendModify = New RiverControl.RiverButtonTop()
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader()
        Me.btnAttendListPrint = New RiverControl.RiverButtonTop()
        Me.btnAttendDayPrint = New RiverControl.RiverButtonTop()
        Me.btnAttendBoardPrint = New RiverControl.RiverButtonTop()
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.RiverPanel5 = New RiverControl.RiverPanel()
        Me.lvAttendCoupon = New RiverControl.RiverLsitView()
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.btnCouponSearch = New RiverControl.RiverButton()
        Me.txtCouponSearch = New RiverControl.RiverTextBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.btnCouponSms = New RiverControl.RiverButtonTop()
        Me.btnCouponExcel = New RiverControl.RiverButtonTop()
        Me.btnCouponRefresh = New RiverControl.RiverButtonTop()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnMemberInfoPopupTime = New RiverControl.RiverButtonTop()
        Me.btnMemberInfoPopupDay = New RiverControl.RiverButtonTop()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnMemberInfoPopupBoard = New RiverControl.RiverButtonTop()
        Me.btnMemberInfoPopupCoupon = New RiverControl.RiverButtonTop()
        Me.btnAttendDaySms = New RiverControl.RiverButtonTop()
        Me.btnSelectReverse = New RiverControl.RiverButtonTop()
        Me.btnDeSelectAll = New RiverControl.RiverButtonTop()
        Me.btnSelectAll = New RiverControl.RiverButtonTop()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnAttendCheck = New RiverControl.RiverButtonTop()
        Me.btnAttendListSms = New RiverControl.RiverButtonTop()
        Me.btnAttendBoardSms = New RiverControl.RiverButtonTop()
        Me.btnCouponPrint = New RiverControl.RiverButtonTop()
        Me.btnAttendDayCall = New RiverControl.RiverButtonTop()
        Me.btnAttendListCall = New RiverControl.RiverButtonTop()
        Me.btnAttendBoardCall = New RiverControl.RiverButtonTop()
        Me.btnCouponCall = New RiverControl.RiverButtonTop()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabAttendList = New System.Windows.Forms.TabPage()
        Me.RiverPanel1 = New RiverControl.RiverPanel()
        Me.lvAttendList = New RiverControl.RiverLsitView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnAttendRemove = New RiverControl.RiverButtonTop()
        Me.btnAttendListExcel = New RiverControl.RiverButtonTop()
        Me.btnAttendListRefresh = New RiverControl.RiverButtonTop()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tabAttendBoard = New System.Windows.Forms.TabPage()
        Me.RiverPanel3 = New RiverControl.RiverPanel()
        Me.lvAttendBoard = New RiverControl.RiverLsitView()
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader()
        Me.ch1 = New System.Windows.Forms.ColumnHeader()
        Me.ch2 = New System.Windows.Forms.ColumnHeader()
        Me.ch3 = New System.Windows.Forms.ColumnHeader()
        Me.ch4 = New System.Windows.Forms.ColumnHeader()
        Me.ch5 = New System.Windows.Forms.ColumnHeader()
        Me.ch6 = New System.Windows.Forms.ColumnHeader()
        Me.ch7 = New System.Windows.Forms.ColumnHeader()
        Me.ch8 = New System.Windows.Forms.ColumnHeader()
        Me.ch9 = New System.Windows.Forms.ColumnHeader()
        Me.ch10 = New System.Windows.Forms.ColumnHeader()
        Me.ch11 = New System.Windows.Forms.ColumnHeader()
        Me.ch12 = New System.Windows.Forms.ColumnHeader()
        Me.ch13 = New System.Windows.Forms.ColumnHeader()
        Me.ch14 = New System.Windows.Forms.ColumnHeader()
        Me.ch15 = New System.Windows.Forms.ColumnHeader()
        Me.ch16 = New System.Windows.Forms.ColumnHeader()
        Me.ch17 = New System.Windows.Forms.ColumnHeader()
        Me.ch18 = New System.Windows.Forms.ColumnHeader()
        Me.ch19 = New System.Windows.Forms.ColumnHeader()
        Me.ch20 = New System.Windows.Forms.ColumnHeader()
        Me.ch21 = New System.Windows.Forms.ColumnHeader()
        Me.ch22 = New System.Windows.Forms.ColumnHeader()
        Me.ch23 = New System.Windows.Forms.ColumnHeader()
        Me.ch24 = New System.Windows.Forms.ColumnHeader()
        Me.ch25 = New System.Windows.Forms.ColumnHeader()
        Me.ch26 = New System.Windows.Forms.ColumnHeader()
        Me.ch27 = New System.Windows.Forms.ColumnHeader()
        Me.ch28 = New System.Windows.Forms.ColumnHeader()
        Me.ch29 = New System.Windows.Forms.ColumnHeader()
        Me.ch30 = New System.Windows.Forms.ColumnHeader()
        Me.ch31 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader56 = New System.Windows.Forms.ColumnHeader()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnMemberAttendAdd = New RiverControl.RiverButtonTop()
        Me.btnAttendBoardExcel = New RiverControl.RiverButtonTop()
        Me.btnAttendRefresh = New RiverControl.RiverButtonTop()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboMemberGroup = New RiverControl.RiverCombo()
        Me.cboMemberGroupBoard = New RiverControl.RiverCombo()
        Me.tabDailyAttend = New System.Windows.Forms.TabPage()
        Me.RiverPanel2 = New RiverControl.RiverPanel()
        Me.dtpAttendDateDay = New RiverControl.rcDateTermSearch()
        Me.chkAttendViewTF = New RiverControl.rcCheckBox()
        Me.btnMemberSearchDay = New RiverControl.RiverButton()
        Me.txtMemberSearchDay = New RiverControl.RiverTextBox()
        Me.cboUserNameDay = New RiverControl.RiverCombo()
        Me.btnMemberSearch = New RiverControl.RiverButton()
        Me.txtMemberSearch = New RiverControl.RiverTextBox()
        Me.cboUserName = New RiverControl.RiverCombo()
        Me.dtpAttendDate1 = New RiverControl.rcDateTermSearch()
        Me.btnMemberSearchBoard = New RiverControl.RiverButton()
        Me.txtMemberSearchBoard = New RiverControl.RiverTextBox()
        Me.cboUserNameBoard = New RiverControl.RiverCombo()
        Me.dtpAttendDateBoard = New RiverControl.rcDateTermSearch()
        Me.dtpCouponDate = New RiverControl.rcDateTermSearch()
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader38 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader()
        Me.stAttendList = New RiverControl.rcStatusLabel()
        Me.stAttendDay = New RiverControl.rcStatusLabel()
        Me.stAttendBoard = New RiverControl.rcStatusLabel()
        Me.stCoupon = New RiverControl.rcStatusLabel()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tabAttendList)
        Me.TabControl1.Controls.Add(Me.tabDailyAttend)
        Me.TabControl1.Controls.Add(Me.tabAttendBoard)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.TabControl1.Location = New System.Drawing.Point(-1, -1)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(12, 8)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1204, 603)
        Me.TabControl1.TabIndex = 0
        '
        'tabAttendList
        '
        Me.tabAttendList.Location = New System.Drawing.Point(4, 34)
        Me.tabAttendList.Margin = New System.Windows.Forms.Padding(0)
        Me.tabAttendList.Name = "tabAttendList"
        Me.tabAttendList.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabAttendList.Size = New System.Drawing.Size(1196, 565)
        Me.tabAttendList.TabIndex = 0
        Me.tabAttendList.Text = "출석 내역"
        Me.tabAttendList.UseVisualStyleBackColor = True
        Me.tabAttendList.Controls.Add(Me.RiverPanel1)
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
        Me.RiverPanel1.Controls.Add(Me.lvAttendList)
        Me.RiverPanel1.Controls.Add(Me.stAttendList)
        Me.RiverPanel1.Controls.Add(Me.Panel1)
        Me.RiverPanel1.Controls.Add(Me.Panel2)
        '
        'lvAttendList
        '
        Me.lvAttendList.AllowColumnReorder = True
        Me.lvAttendList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvAttendList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader35, Me.ColumnHeader36})
        Me.lvAttendList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvAttendList.FullRowSelect = True
        Me.lvAttendList.GridLines = True
        Me.lvAttendList.HideSelection = False
        Me.lvAttendList.Location = New System.Drawing.Point(1, 89)
        Me.lvAttendList.MultiSelect = False
        Me.lvAttendList.Name = "lvAttendList"
        Me.lvAttendList.Size = New System.Drawing.Size(1180, 436)
        Me.lvAttendList.TabIndex = 3
        Me.lvAttendList.UseCompatibleStateImageBehavior = False
        Me.lvAttendList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "번호"
        Me.ColumnHeader1.Width = 60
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
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "그룹"
        Me.ColumnHeader5.Width = 80
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "휴대폰"
        Me.ColumnHeader6.Width = 110
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "시간"
        Me.ColumnHeader16.Width = 60
        Me.ColumnHeader16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "구분"
        Me.ColumnHeader17.Width = 60
        Me.ColumnHeader17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "등록일"
        Me.ColumnHeader18.Width = 90
        Me.ColumnHeader18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "만기일"
        Me.ColumnHeader19.Width = 90
        Me.ColumnHeader19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "체온"
        Me.ColumnHeader20.Width = 60
        Me.ColumnHeader20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "문진"
        Me.ColumnHeader21.Width = 50
        Me.ColumnHeader21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "문항1"
        Me.ColumnHeader25.Width = 50
        Me.ColumnHeader25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "문항2"
        Me.ColumnHeader26.Width = 50
        Me.ColumnHeader26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "문항3"
        Me.ColumnHeader35.Width = 50
        Me.ColumnHeader35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "결과"
        Me.ColumnHeader36.Width = 150
        '
        'stAttendList
        '
        Me.stAttendList.BackColor = System.Drawing.Color.WhiteSmoke
        Me.stAttendList.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.stAttendList.Location = New System.Drawing.Point(1, 525)
        Me.stAttendList.Name = "stAttendList"
        Me.stAttendList.Size = New System.Drawing.Size(1180, 24)
        Me.stAttendList.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(1, 49)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1180, 40)
        Me.Panel1.TabIndex = 1
        Me.Panel1.Controls.Add(Me.dtpAttendDate1)
        Me.Panel1.Controls.Add(Me.cboMemberStatus)
        Me.Panel1.Controls.Add(Me.cboMemberGroup)
        Me.Panel1.Controls.Add(Me.cboUserName)
        Me.Panel1.Controls.Add(Me.txtMemberSearch)
        Me.Panel1.Controls.Add(Me.btnMemberSearch)
        '
        'dtpAttendDate1
        '
        Me.dtpAttendDate1.BackColor = System.Drawing.Color.Transparent
        Me.dtpAttendDate1.fnSetFastDateView = True
        Me.dtpAttendDate1.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.Day
        Me.dtpAttendDate1.Location = New System.Drawing.Point(8, 8)
        Me.dtpAttendDate1.Name = "dtpAttendDate1"
        Me.dtpAttendDate1.Size = New System.Drawing.Size(304, 25)
        Me.dtpAttendDate1.TabIndex = 0
        '
        'cboMemberStatus
        '
        Me.cboMemberStatus.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberStatus.fnSetDefaultTextColor = True
        Me.cboMemberStatus.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberStatus.ItemHeight = 17
        Me.cboMemberStatus.Location = New System.Drawing.Point(320, 9)
        Me.cboMemberStatus.Name = "cboMemberStatus"
        Me.cboMemberStatus.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberStatus.TabIndex = 1
        '
        'cboMemberGroup
        '
        Me.cboMemberGroup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberGroup.fnSetDefaultTextColor = True
        Me.cboMemberGroup.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberGroup.ItemHeight = 17
        Me.cboMemberGroup.Location = New System.Drawing.Point(456, 9)
        Me.cboMemberGroup.Name = "cboMemberGroup"
        Me.cboMemberGroup.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberGroup.TabIndex = 2
        '
        'cboUserName
        '
        Me.cboUserName.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboUserName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUserName.fnSetDefaultTextColor = True
        Me.cboUserName.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboUserName.ItemHeight = 17
        Me.cboUserName.Location = New System.Drawing.Point(592, 9)
        Me.cboUserName.Name = "cboUserName"
        Me.cboUserName.Size = New System.Drawing.Size(128, 23)
        Me.cboUserName.TabIndex = 3
        '
        'txtMemberSearch
        '
        Me.txtMemberSearch.BackColor = System.Drawing.Color.White
        Me.txtMemberSearch.ForeColor = System.Drawing.Color.Black
        Me.txtMemberSearch.Location = New System.Drawing.Point(728, 9)
        Me.txtMemberSearch.MaxLength = 40
        Me.txtMemberSearch.Name = "txtMemberSearch"
        Me.txtMemberSearch.Size = New System.Drawing.Size(128, 23)
        Me.txtMemberSearch.TabIndex = 4
        Me.txtMemberSearch.TextDefault = "검색어"
        '
        'btnMemberSearch
        '
        Me.btnMemberSearch.BackColor = System.Drawing.Color.White
        Me.btnMemberSearch.ForeColor = System.Drawing.Color.Black
        Me.btnMemberSearch.Image = My.Resources.Resources.magnifier
        Me.btnMemberSearch.Location = New System.Drawing.Point(864, 8)
        Me.btnMemberSearch.Name = "btnMemberSearch"
        Me.btnMemberSearch.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Single
        Me.btnMemberSearch.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberSearch.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberSearch.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberSearch.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberSearch.SetFocusMark = True
        Me.btnMemberSearch.SetLeftRounding = True
        Me.btnMemberSearch.SetOnOff = True
        Me.btnMemberSearch.SetRightRounding = True
        Me.btnMemberSearch.Size = New System.Drawing.Size(64, 24)
        Me.btnMemberSearch.TabIndex = 5
        Me.btnMemberSearch.Text = "찾기"
        Me.btnMemberSearch.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(1, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1180, 48)
        Me.Panel2.TabIndex = 0
        Me.Panel2.Controls.Add(Me.btnAttendListRefresh)
        Me.Panel2.Controls.Add(Me.btnMemberInfoPopupTime)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.btnAttendModify)
        Me.Panel2.Controls.Add(Me.btnAttendRemove)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.btnAttendListSms)
        Me.Panel2.Controls.Add(Me.btnAttendListCall)
        Me.Panel2.Controls.Add(Me.btnAttendListExcel)
        Me.Panel2.Controls.Add(Me.btnAttendListPrint)
        '
        'btnAttendListRefresh
        '
        Me.btnAttendListRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnOrange
        Me.btnAttendListRefresh.fnHelpButton = False
        Me.btnAttendListRefresh.fnRightPadding = 0
        Me.btnAttendListRefresh.fnSoftButton = True
        Me.btnAttendListRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnAttendListRefresh.Name = "btnAttendListRefresh"
        Me.btnAttendListRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnAttendListRefresh.TabIndex = 0
        Me.btnAttendListRefresh.Text = " "
        '
        'btnMemberInfoPopupTime
        '
        Me.btnMemberInfoPopupTime.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnMemberInfoPopupTime.fnHelpButton = False
        Me.btnMemberInfoPopupTime.fnRightPadding = 0
        Me.btnMemberInfoPopupTime.fnSoftButton = True
        Me.btnMemberInfoPopupTime.Location = New System.Drawing.Point(48, 8)
        Me.btnMemberInfoPopupTime.Name = "btnMemberInfoPopupTime"
        Me.btnMemberInfoPopupTime.Size = New System.Drawing.Size(88, 32)
        Me.btnMemberInfoPopupTime.TabIndex = 1
        Me.btnMemberInfoPopupTime.Text = "회원정보"
        Me.btnMemberInfoPopupTime.Image = My.Resources.Resources.application_double
        '
        'Label1
        '
        Me.Label1.Image = My.Resources.Resources.menu_div
        Me.Label1.Location = New System.Drawing.Point(144, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(8, 32)
        Me.Label1.TabIndex = 2
        '
        'btnAttendModify
        '
        Me.btnAttendModify.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnAttendModify.fnHelpButton = False
        Me.btnAttendModify.fnRightPadding = 0
        Me.btnAttendModify.fnSoftButton = True
        Me.btnAttendModify.Location = New System.Drawing.Point(160, 8)
        Me.btnAttendModify.Name = "btnAttendModify"
        Me.btnAttendModify.Size = New System.Drawing.Size(72, 32)
        Me.btnAttendModify.TabIndex = 3
        Me.btnAttendModify.Text = "출석 수정"
        '
        'btnAttendRemove
        '
        Me.btnAttendRemove.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnAttendRemove.fnHelpButton = False
        Me.btnAttendRemove.fnRightPadding = 0
        Me.btnAttendRemove.fnSoftButton = True
        Me.btnAttendRemove.Location = New System.Drawing.Point(240, 8)
        Me.btnAttendRemove.Name = "btnAttendRemove"
        Me.btnAttendRemove.Size = New System.Drawing.Size(72, 32)
        Me.btnAttendRemove.TabIndex = 4
        Me.btnAttendRemove.Text = "출석 삭제"
        '
        'Label9
        '
        Me.Label9.Image = My.Resources.Resources.menu_div
        Me.Label9.Location = New System.Drawing.Point(320, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(8, 32)
        Me.Label9.TabIndex = 5
        '
        'btnAttendListSms
        '
        Me.btnAttendListSms.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnAttendListSms.fnHelpButton = False
        Me.btnAttendListSms.fnRightPadding = 0
        Me.btnAttendListSms.fnSoftButton = True
        Me.btnAttendListSms.Location = New System.Drawing.Point(336, 8)
        Me.btnAttendListSms.Name = "btnAttendListSms"
        Me.btnAttendListSms.Size = New System.Drawing.Size(72, 32)
        Me.btnAttendListSms.TabIndex = 6
        Me.btnAttendListSms.Text = "문자 전송"
        '
        'btnAttendListCall
        '
        Me.btnAttendListCall.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnAttendListCall.fnHelpButton = False
        Me.btnAttendListCall.fnRightPadding = 0
        Me.btnAttendListCall.fnSoftButton = True
        Me.btnAttendListCall.Location = New System.Drawing.Point(416, 8)
        Me.btnAttendListCall.Name = "btnAttendListCall"
        Me.btnAttendListCall.Size = New System.Drawing.Size(72, 32)
        Me.btnAttendListCall.TabIndex = 7
        Me.btnAttendListCall.Text = "전화 걸기"
        '
        'btnAttendListExcel
        '
        Me.btnAttendListExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnAttendListExcel.fnHelpButton = False
        Me.btnAttendListExcel.fnRightPadding = 0
        Me.btnAttendListExcel.fnSoftButton = True
        Me.btnAttendListExcel.Location = New System.Drawing.Point(496, 8)
        Me.btnAttendListExcel.Name = "btnAttendListExcel"
        Me.btnAttendListExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnAttendListExcel.TabIndex = 8
        Me.btnAttendListExcel.Text = "엑셀"
        '
        'btnAttendListPrint
        '
        Me.btnAttendListPrint.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnAttendListPrint.fnHelpButton = False
        Me.btnAttendListPrint.fnRightPadding = 0
        Me.btnAttendListPrint.fnSoftButton = True
        Me.btnAttendListPrint.Location = New System.Drawing.Point(576, 8)
        Me.btnAttendListPrint.Name = "btnAttendListPrint"
        Me.btnAttendListPrint.Size = New System.Drawing.Size(72, 32)
        Me.btnAttendListPrint.TabIndex = 9
        Me.btnAttendListPrint.Text = "출력"
        '
        'tabDailyAttend
        '
        Me.tabDailyAttend.Location = New System.Drawing.Point(4, 34)
        Me.tabDailyAttend.Margin = New System.Windows.Forms.Padding(0)
        Me.tabDailyAttend.Name = "tabDailyAttend"
        Me.tabDailyAttend.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabDailyAttend.Size = New System.Drawing.Size(1196, 565)
        Me.tabDailyAttend.TabIndex = 1
        Me.tabDailyAttend.Text = "일별 출석"
        Me.tabDailyAttend.UseVisualStyleBackColor = True
        Me.tabDailyAttend.Controls.Add(Me.RiverPanel2)
        '
        'RiverPanel2
        '
        Me.RiverPanel2.BackColor = System.Drawing.Color.White
        Me.RiverPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel2.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel2.Name = "RiverPanel2"
        Me.RiverPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel2.Size = New System.Drawing.Size(1182, 550)
        Me.RiverPanel2.TabIndex = 0
        Me.RiverPanel2.Controls.Add(Me.lvAttendDay)
        Me.RiverPanel2.Controls.Add(Me.stAttendDay)
        Me.RiverPanel2.Controls.Add(Me.Panel3)
        Me.RiverPanel2.Controls.Add(Me.Panel4)
        '
        'lvAttendDay
        '
        Me.lvAttendDay.AllowColumnReorder = True
        Me.lvAttendDay.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvAttendDay.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader7, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15})
        Me.lvAttendDay.CheckBoxes = True
        Me.lvAttendDay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvAttendDay.FullRowSelect = True
        Me.lvAttendDay.GridLines = True
        Me.lvAttendDay.HideSelection = False
        Me.lvAttendDay.Location = New System.Drawing.Point(1, 89)
        Me.lvAttendDay.MultiSelect = True
        Me.lvAttendDay.Name = "lvAttendDay"
        Me.lvAttendDay.Size = New System.Drawing.Size(1180, 436)
        Me.lvAttendDay.TabIndex = 3
        Me.lvAttendDay.UseCompatibleStateImageBehavior = False
        Me.lvAttendDay.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "번호"
        Me.ColumnHeader4.Width = 60
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "이름"
        Me.ColumnHeader8.Width = 80
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "닉네임"
        Me.ColumnHeader9.Width = 80
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "그룹"
        Me.ColumnHeader10.Width = 80
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "휴대폰"
        Me.ColumnHeader11.Width = 110
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "입장"
        Me.ColumnHeader12.Width = 60
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "퇴장"
        Me.ColumnHeader7.Width = 60
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "운동시간"
        Me.ColumnHeader13.Width = 70
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "등록일"
        Me.ColumnHeader14.Width = 90
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "만기일"
        Me.ColumnHeader15.Width = 90
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'stAttendDay
        '
        Me.stAttendDay.BackColor = System.Drawing.Color.WhiteSmoke
        Me.stAttendDay.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.stAttendDay.Location = New System.Drawing.Point(1, 525)
        Me.stAttendDay.Name = "stAttendDay"
        Me.stAttendDay.Size = New System.Drawing.Size(1180, 24)
        Me.stAttendDay.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(1, 49)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1180, 40)
        Me.Panel3.TabIndex = 1
        Me.Panel3.Controls.Add(Me.dtpAttendDateDay)
        Me.Panel3.Controls.Add(Me.cboMemberStatusDay)
        Me.Panel3.Controls.Add(Me.cboMemberGroupDay)
        Me.Panel3.Controls.Add(Me.cboUserNameDay)
        Me.Panel3.Controls.Add(Me.chkAttendViewTF)
        Me.Panel3.Controls.Add(Me.txtMemberSearchDay)
        Me.Panel3.Controls.Add(Me.btnMemberSearchDay)
        '
        'dtpAttendDateDay
        '
        Me.dtpAttendDateDay.BackColor = System.Drawing.Color.Transparent
        Me.dtpAttendDateDay.fnSetFastDateView = True
        Me.dtpAttendDateDay.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.Day
        Me.dtpAttendDateDay.Location = New System.Drawing.Point(8, 8)
        Me.dtpAttendDateDay.Name = "dtpAttendDateDay"
        Me.dtpAttendDateDay.Size = New System.Drawing.Size(304, 25)
        Me.dtpAttendDateDay.TabIndex = 0
        '
        'cboMemberStatusDay
        '
        Me.cboMemberStatusDay.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberStatusDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberStatusDay.fnSetDefaultTextColor = True
        Me.cboMemberStatusDay.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberStatusDay.ItemHeight = 17
        Me.cboMemberStatusDay.Location = New System.Drawing.Point(320, 9)
        Me.cboMemberStatusDay.Name = "cboMemberStatusDay"
        Me.cboMemberStatusDay.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberStatusDay.TabIndex = 1
        '
        'cboMemberGroupDay
        '
        Me.cboMemberGroupDay.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberGroupDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberGroupDay.fnSetDefaultTextColor = True
        Me.cboMemberGroupDay.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberGroupDay.ItemHeight = 17
        Me.cboMemberGroupDay.Location = New System.Drawing.Point(456, 9)
        Me.cboMemberGroupDay.Name = "cboMemberGroupDay"
        Me.cboMemberGroupDay.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberGroupDay.TabIndex = 2
        '
        'cboUserNameDay
        '
        Me.cboUserNameDay.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboUserNameDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUserNameDay.fnSetDefaultTextColor = True
        Me.cboUserNameDay.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboUserNameDay.ItemHeight = 17
        Me.cboUserNameDay.Location = New System.Drawing.Point(592, 9)
        Me.cboUserNameDay.Name = "cboUserNameDay"
        Me.cboUserNameDay.Size = New System.Drawing.Size(128, 23)
        Me.cboUserNameDay.TabIndex = 3
        '
        'chkAttendViewTF
        '
        Me.chkAttendViewTF.BackColor = System.Drawing.Color.Transparent
        Me.chkAttendViewTF.Checked = False
        Me.chkAttendViewTF.EventEnabled = True
        Me.chkAttendViewTF.Location = New System.Drawing.Point(728, 8)
        Me.chkAttendViewTF.Name = "chkAttendViewTF"
        Me.chkAttendViewTF.Size = New System.Drawing.Size(104, 24)
        Me.chkAttendViewTF.TabIndex = 4
        Me.chkAttendViewTF.fnGetText = "출석자만"
        '
        'txtMemberSearchDay
        '
        Me.txtMemberSearchDay.BackColor = System.Drawing.Color.White
        Me.txtMemberSearchDay.ForeColor = System.Drawing.Color.Black
        Me.txtMemberSearchDay.Location = New System.Drawing.Point(840, 9)
        Me.txtMemberSearchDay.MaxLength = 40
        Me.txtMemberSearchDay.Name = "txtMemberSearchDay"
        Me.txtMemberSearchDay.Size = New System.Drawing.Size(128, 23)
        Me.txtMemberSearchDay.TabIndex = 5
        Me.txtMemberSearchDay.TextDefault = "검색어"
        '
        'btnMemberSearchDay
        '
        Me.btnMemberSearchDay.BackColor = System.Drawing.Color.White
        Me.btnMemberSearchDay.ForeColor = System.Drawing.Color.Black
        Me.btnMemberSearchDay.Image = My.Resources.Resources.magnifier
        Me.btnMemberSearchDay.Location = New System.Drawing.Point(976, 8)
        Me.btnMemberSearchDay.Name = "btnMemberSearchDay"
        Me.btnMemberSearchDay.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Single
        Me.btnMemberSearchDay.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberSearchDay.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberSearchDay.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberSearchDay.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberSearchDay.SetFocusMark = True
        Me.btnMemberSearchDay.SetLeftRounding = True
        Me.btnMemberSearchDay.SetOnOff = True
        Me.btnMemberSearchDay.SetRightRounding = True
        Me.btnMemberSearchDay.Size = New System.Drawing.Size(64, 24)
        Me.btnMemberSearchDay.TabIndex = 6
        Me.btnMemberSearchDay.Text = "찾기"
        Me.btnMemberSearchDay.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(1, 1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1180, 48)
        Me.Panel4.TabIndex = 0
        Me.Panel4.Controls.Add(Me.btnAttendDayRefresh)
        Me.Panel4.Controls.Add(Me.btnMemberInfoPopupDay)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.btnSelectAll)
        Me.Panel4.Controls.Add(Me.btnDeSelectAll)
        Me.Panel4.Controls.Add(Me.btnSelectReverse)
        Me.Panel4.Controls.Add(Me.btnAttendCheck)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.btnAttendDaySms)
        Me.Panel4.Controls.Add(Me.btnAttendDayCall)
        Me.Panel4.Controls.Add(Me.btnAttendDayExcel)
        Me.Panel4.Controls.Add(Me.btnAttendDayPrint)
        '
        'btnAttendDayRefresh
        '
        Me.btnAttendDayRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnOrange
        Me.btnAttendDayRefresh.fnHelpButton = False
        Me.btnAttendDayRefresh.fnRightPadding = 0
        Me.btnAttendDayRefresh.fnSoftButton = True
        Me.btnAttendDayRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnAttendDayRefresh.Name = "btnAttendDayRefresh"
        Me.btnAttendDayRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnAttendDayRefresh.TabIndex = 0
        Me.btnAttendDayRefresh.Text = " "
        '
        'btnMemberInfoPopupDay
        '
        Me.btnMemberInfoPopupDay.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnMemberInfoPopupDay.fnHelpButton = False
        Me.btnMemberInfoPopupDay.fnRightPadding = 0
        Me.btnMemberInfoPopupDay.fnSoftButton = True
        Me.btnMemberInfoPopupDay.Location = New System.Drawing.Point(48, 8)
        Me.btnMemberInfoPopupDay.Name = "btnMemberInfoPopupDay"
        Me.btnMemberInfoPopupDay.Size = New System.Drawing.Size(88, 32)
        Me.btnMemberInfoPopupDay.TabIndex = 1
        Me.btnMemberInfoPopupDay.Text = "회원정보"
        Me.btnMemberInfoPopupDay.Image = My.Resources.Resources.application_double
        '
        'Label2
        '
        Me.Label2.Image = My.Resources.Resources.menu_div
        Me.Label2.Location = New System.Drawing.Point(144, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(8, 32)
        Me.Label2.TabIndex = 2
        '
        'btnSelectAll
        '
        Me.btnSelectAll.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnSelectAll.fnHelpButton = False
        Me.btnSelectAll.fnRightPadding = 0
        Me.btnSelectAll.fnSoftButton = True
        Me.btnSelectAll.Location = New System.Drawing.Point(160, 8)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(72, 32)
        Me.btnSelectAll.TabIndex = 3
        Me.btnSelectAll.Text = "전체 선택"
        '
        'btnDeSelectAll
        '
        Me.btnDeSelectAll.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnDeSelectAll.fnHelpButton = False
        Me.btnDeSelectAll.fnRightPadding = 0
        Me.btnDeSelectAll.fnSoftButton = True
        Me.btnDeSelectAll.Location = New System.Drawing.Point(240, 8)
        Me.btnDeSelectAll.Name = "btnDeSelectAll"
        Me.btnDeSelectAll.Size = New System.Drawing.Size(72, 32)
        Me.btnDeSelectAll.TabIndex = 4
        Me.btnDeSelectAll.Text = "선택 해제"
        '
        'btnSelectReverse
        '
        Me.btnSelectReverse.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnSelectReverse.fnHelpButton = False
        Me.btnSelectReverse.fnRightPadding = 0
        Me.btnSelectReverse.fnSoftButton = True
        Me.btnSelectReverse.Location = New System.Drawing.Point(320, 8)
        Me.btnSelectReverse.Name = "btnSelectReverse"
        Me.btnSelectReverse.Size = New System.Drawing.Size(72, 32)
        Me.btnSelectReverse.TabIndex = 5
        Me.btnSelectReverse.Text = "선택 반전"
        '
        'btnAttendCheck
        '
        Me.btnAttendCheck.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnAttendCheck.fnHelpButton = False
        Me.btnAttendCheck.fnRightPadding = 0
        Me.btnAttendCheck.fnSoftButton = True
        Me.btnAttendCheck.Location = New System.Drawing.Point(400, 8)
        Me.btnAttendCheck.Name = "btnAttendCheck"
        Me.btnAttendCheck.Size = New System.Drawing.Size(72, 32)
        Me.btnAttendCheck.TabIndex = 6
        Me.btnAttendCheck.Text = "출석 체크"
        '
        'Label12
        '
        Me.Label12.Image = My.Resources.Resources.menu_div
        Me.Label12.Location = New System.Drawing.Point(480, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(8, 32)
        Me.Label12.TabIndex = 7
        '
        'btnAttendDaySms
        '
        Me.btnAttendDaySms.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnAttendDaySms.fnHelpButton = False
        Me.btnAttendDaySms.fnRightPadding = 0
        Me.btnAttendDaySms.fnSoftButton = True
        Me.btnAttendDaySms.Location = New System.Drawing.Point(496, 8)
        Me.btnAttendDaySms.Name = "btnAttendDaySms"
        Me.btnAttendDaySms.Size = New System.Drawing.Size(72, 32)
        Me.btnAttendDaySms.TabIndex = 8
        Me.btnAttendDaySms.Text = "문자 전송"
        '
        'btnAttendDayCall
        '
        Me.btnAttendDayCall.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnAttendDayCall.fnHelpButton = False
        Me.btnAttendDayCall.fnRightPadding = 0
        Me.btnAttendDayCall.fnSoftButton = True
        Me.btnAttendDayCall.Location = New System.Drawing.Point(576, 8)
        Me.btnAttendDayCall.Name = "btnAttendDayCall"
        Me.btnAttendDayCall.Size = New System.Drawing.Size(72, 32)
        Me.btnAttendDayCall.TabIndex = 9
        Me.btnAttendDayCall.Text = "전화 걸기"
        '
        'btnAttendDayExcel
        '
        Me.btnAttendDayExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnAttendDayExcel.fnHelpButton = False
        Me.btnAttendDayExcel.fnRightPadding = 0
        Me.btnAttendDayExcel.fnSoftButton = True
        Me.btnAttendDayExcel.Location = New System.Drawing.Point(656, 8)
        Me.btnAttendDayExcel.Name = "btnAttendDayExcel"
        Me.btnAttendDayExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnAttendDayExcel.TabIndex = 10
        Me.btnAttendDayExcel.Text = "엑셀"
        '
        'btnAttendDayPrint
        '
        Me.btnAttendDayPrint.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnAttendDayPrint.fnHelpButton = False
        Me.btnAttendDayPrint.fnRightPadding = 0
        Me.btnAttendDayPrint.fnSoftButton = True
        Me.btnAttendDayPrint.Location = New System.Drawing.Point(736, 8)
        Me.btnAttendDayPrint.Name = "btnAttendDayPrint"
        Me.btnAttendDayPrint.Size = New System.Drawing.Size(72, 32)
        Me.btnAttendDayPrint.TabIndex = 11
        Me.btnAttendDayPrint.Text = "출력"
        '
        'tabAttendBoard
        '
        Me.tabAttendBoard.Location = New System.Drawing.Point(4, 34)
        Me.tabAttendBoard.Margin = New System.Windows.Forms.Padding(0)
        Me.tabAttendBoard.Name = "tabAttendBoard"
        Me.tabAttendBoard.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabAttendBoard.Size = New System.Drawing.Size(1196, 565)
        Me.tabAttendBoard.TabIndex = 2
        Me.tabAttendBoard.Text = "출석부"
        Me.tabAttendBoard.UseVisualStyleBackColor = True
        Me.tabAttendBoard.Controls.Add(Me.RiverPanel3)
        '
        'RiverPanel3
        '
        Me.RiverPanel3.BackColor = System.Drawing.Color.White
        Me.RiverPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel3.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel3.Name = "RiverPanel3"
        Me.RiverPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel3.Size = New System.Drawing.Size(1182, 550)
        Me.RiverPanel3.TabIndex = 0
        Me.RiverPanel3.Controls.Add(Me.lvAttendBoard)
        Me.RiverPanel3.Controls.Add(Me.stAttendBoard)
        Me.RiverPanel3.Controls.Add(Me.Panel5)
        Me.RiverPanel3.Controls.Add(Me.Panel6)
        '
        'lvAttendBoard
        '
        Me.lvAttendBoard.AllowColumnReorder = True
        Me.lvAttendBoard.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvAttendBoard.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader37, Me.ColumnHeader38, Me.ch1, Me.ch2, Me.ch3, Me.ch4, Me.ch5, Me.ch6, Me.ch7, Me.ch8, Me.ch9, Me.ch10, Me.ch11, Me.ch12, Me.ch13, Me.ch14, Me.ch15, Me.ch16, Me.ch17, Me.ch18, Me.ch19, Me.ch20, Me.ch21, Me.ch22, Me.ch23, Me.ch24, Me.ch25, Me.ch26, Me.ch27, Me.ch28, Me.ch29, Me.ch30, Me.ch31, Me.ColumnHeader56, Me.ColumnHeader39, Me.ColumnHeader40})
        Me.lvAttendBoard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvAttendBoard.FullRowSelect = True
        Me.lvAttendBoard.GridLines = True
        Me.lvAttendBoard.HideSelection = False
        Me.lvAttendBoard.Location = New System.Drawing.Point(1, 89)
        Me.lvAttendBoard.MultiSelect = False
        Me.lvAttendBoard.Name = "lvAttendBoard"
        Me.lvAttendBoard.Size = New System.Drawing.Size(1180, 436)
        Me.lvAttendBoard.TabIndex = 3
        Me.lvAttendBoard.UseCompatibleStateImageBehavior = False
        Me.lvAttendBoard.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "번호"
        Me.ColumnHeader22.Width = 60
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "이름"
        Me.ColumnHeader23.Width = 80
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "닉네임"
        Me.ColumnHeader24.Width = 80
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "그룹"
        Me.ColumnHeader37.Width = 80
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "휴대폰"
        Me.ColumnHeader38.Width = 110
        '
        'ch1
        '
        Me.ch1.Text = "1"
        Me.ch1.Width = 27
        Me.ch1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch2
        '
        Me.ch2.Text = "2"
        Me.ch2.Width = 27
        Me.ch2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch3
        '
        Me.ch3.Text = "3"
        Me.ch3.Width = 27
        Me.ch3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch4
        '
        Me.ch4.Text = "4"
        Me.ch4.Width = 27
        Me.ch4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch5
        '
        Me.ch5.Text = "5"
        Me.ch5.Width = 27
        Me.ch5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch6
        '
        Me.ch6.Text = "6"
        Me.ch6.Width = 27
        Me.ch6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch7
        '
        Me.ch7.Text = "7"
        Me.ch7.Width = 27
        Me.ch7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch8
        '
        Me.ch8.Text = "8"
        Me.ch8.Width = 27
        Me.ch8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch9
        '
        Me.ch9.Text = "9"
        Me.ch9.Width = 27
        Me.ch9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch10
        '
        Me.ch10.Text = "10"
        Me.ch10.Width = 27
        Me.ch10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch11
        '
        Me.ch11.Text = "11"
        Me.ch11.Width = 27
        Me.ch11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch12
        '
        Me.ch12.Text = "12"
        Me.ch12.Width = 27
        Me.ch12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch13
        '
        Me.ch13.Text = "13"
        Me.ch13.Width = 27
        Me.ch13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch14
        '
        Me.ch14.Text = "14"
        Me.ch14.Width = 27
        Me.ch14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch15
        '
        Me.ch15.Text = "15"
        Me.ch15.Width = 27
        Me.ch15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch16
        '
        Me.ch16.Text = "16"
        Me.ch16.Width = 27
        Me.ch16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch17
        '
        Me.ch17.Text = "17"
        Me.ch17.Width = 27
        Me.ch17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch18
        '
        Me.ch18.Text = "18"
        Me.ch18.Width = 27
        Me.ch18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch19
        '
        Me.ch19.Text = "19"
        Me.ch19.Width = 27
        Me.ch19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch20
        '
        Me.ch20.Text = "20"
        Me.ch20.Width = 27
        Me.ch20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch21
        '
        Me.ch21.Text = "21"
        Me.ch21.Width = 27
        Me.ch21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch22
        '
        Me.ch22.Text = "22"
        Me.ch22.Width = 27
        Me.ch22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch23
        '
        Me.ch23.Text = "23"
        Me.ch23.Width = 27
        Me.ch23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch24
        '
        Me.ch24.Text = "24"
        Me.ch24.Width = 27
        Me.ch24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch25
        '
        Me.ch25.Text = "25"
        Me.ch25.Width = 27
        Me.ch25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch26
        '
        Me.ch26.Text = "26"
        Me.ch26.Width = 27
        Me.ch26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch27
        '
        Me.ch27.Text = "27"
        Me.ch27.Width = 27
        Me.ch27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch28
        '
        Me.ch28.Text = "28"
        Me.ch28.Width = 27
        Me.ch28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch29
        '
        Me.ch29.Text = "29"
        Me.ch29.Width = 27
        Me.ch29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch30
        '
        Me.ch30.Text = "30"
        Me.ch30.Width = 27
        Me.ch30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ch31
        '
        Me.ch31.Text = "31"
        Me.ch31.Width = 27
        Me.ch31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader56
        '
        Me.ColumnHeader56.Text = "출석"
        Me.ColumnHeader56.Width = 50
        Me.ColumnHeader56.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Text = "등록일"
        Me.ColumnHeader39.Width = 90
        Me.ColumnHeader39.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = "만기일"
        Me.ColumnHeader40.Width = 90
        Me.ColumnHeader40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'stAttendBoard
        '
        Me.stAttendBoard.BackColor = System.Drawing.Color.WhiteSmoke
        Me.stAttendBoard.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.stAttendBoard.Location = New System.Drawing.Point(1, 525)
        Me.stAttendBoard.Name = "stAttendBoard"
        Me.stAttendBoard.Size = New System.Drawing.Size(1180, 24)
        Me.stAttendBoard.TabIndex = 2
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(1, 49)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1180, 40)
        Me.Panel5.TabIndex = 1
        Me.Panel5.Controls.Add(Me.dtpAttendDateBoard)
        Me.Panel5.Controls.Add(Me.cboMemberStatusBoard)
        Me.Panel5.Controls.Add(Me.cboMemberGroupBoard)
        Me.Panel5.Controls.Add(Me.cboUserNameBoard)
        Me.Panel5.Controls.Add(Me.txtMemberSearchBoard)
        Me.Panel5.Controls.Add(Me.btnMemberSearchBoard)
        '
        'dtpAttendDateBoard
        '
        Me.dtpAttendDateBoard.BackColor = System.Drawing.Color.Transparent
        Me.dtpAttendDateBoard.fnSetFastDateView = True
        Me.dtpAttendDateBoard.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.Month
        Me.dtpAttendDateBoard.Location = New System.Drawing.Point(8, 8)
        Me.dtpAttendDateBoard.Name = "dtpAttendDateBoard"
        Me.dtpAttendDateBoard.Size = New System.Drawing.Size(304, 25)
        Me.dtpAttendDateBoard.TabIndex = 0
        '
        'cboMemberStatusBoard
        '
        Me.cboMemberStatusBoard.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberStatusBoard.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberStatusBoard.fnSetDefaultTextColor = True
        Me.cboMemberStatusBoard.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberStatusBoard.ItemHeight = 17
        Me.cboMemberStatusBoard.Location = New System.Drawing.Point(320, 9)
        Me.cboMemberStatusBoard.Name = "cboMemberStatusBoard"
        Me.cboMemberStatusBoard.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberStatusBoard.TabIndex = 1
        '
        'cboMemberGroupBoard
        '
        Me.cboMemberGroupBoard.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberGroupBoard.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberGroupBoard.fnSetDefaultTextColor = True
        Me.cboMemberGroupBoard.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberGroupBoard.ItemHeight = 17
        Me.cboMemberGroupBoard.Location = New System.Drawing.Point(456, 9)
        Me.cboMemberGroupBoard.Name = "cboMemberGroupBoard"
        Me.cboMemberGroupBoard.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberGroupBoard.TabIndex = 2
        '
        'cboUserNameBoard
        '
        Me.cboUserNameBoard.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboUserNameBoard.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUserNameBoard.fnSetDefaultTextColor = True
        Me.cboUserNameBoard.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboUserNameBoard.ItemHeight = 17
        Me.cboUserNameBoard.Location = New System.Drawing.Point(592, 9)
        Me.cboUserNameBoard.Name = "cboUserNameBoard"
        Me.cboUserNameBoard.Size = New System.Drawing.Size(128, 23)
        Me.cboUserNameBoard.TabIndex = 3
        '
        'txtMemberSearchBoard
        '
        Me.txtMemberSearchBoard.BackColor = System.Drawing.Color.White
        Me.txtMemberSearchBoard.ForeColor = System.Drawing.Color.Black
        Me.txtMemberSearchBoard.Location = New System.Drawing.Point(728, 9)
        Me.txtMemberSearchBoard.MaxLength = 40
        Me.txtMemberSearchBoard.Name = "txtMemberSearchBoard"
        Me.txtMemberSearchBoard.Size = New System.Drawing.Size(128, 23)
        Me.txtMemberSearchBoard.TabIndex = 4
        Me.txtMemberSearchBoard.TextDefault = "검색어"
        '
        'btnMemberSearchBoard
        '
        Me.btnMemberSearchBoard.BackColor = System.Drawing.Color.White
        Me.btnMemberSearchBoard.ForeColor = System.Drawing.Color.Black
        Me.btnMemberSearchBoard.Image = My.Resources.Resources.magnifier
        Me.btnMemberSearchBoard.Location = New System.Drawing.Point(864, 8)
        Me.btnMemberSearchBoard.Name = "btnMemberSearchBoard"
        Me.btnMemberSearchBoard.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Single
        Me.btnMemberSearchBoard.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberSearchBoard.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberSearchBoard.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberSearchBoard.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberSearchBoard.SetFocusMark = True
        Me.btnMemberSearchBoard.SetLeftRounding = True
        Me.btnMemberSearchBoard.SetOnOff = True
        Me.btnMemberSearchBoard.SetRightRounding = True
        Me.btnMemberSearchBoard.Size = New System.Drawing.Size(64, 24)
        Me.btnMemberSearchBoard.TabIndex = 5
        Me.btnMemberSearchBoard.Text = "찾기"
        Me.btnMemberSearchBoard.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(1, 1)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1180, 48)
        Me.Panel6.TabIndex = 0
        Me.Panel6.Controls.Add(Me.btnAttendRefresh)
        Me.Panel6.Controls.Add(Me.btnMemberInfoPopupBoard)
        Me.Panel6.Controls.Add(Me.Label3)
        Me.Panel6.Controls.Add(Me.btnMemberAttendAdd)
        Me.Panel6.Controls.Add(Me.Label8)
        Me.Panel6.Controls.Add(Me.btnAttendBoardSms)
        Me.Panel6.Controls.Add(Me.btnAttendBoardCall)
        Me.Panel6.Controls.Add(Me.btnAttendBoardExcel)
        Me.Panel6.Controls.Add(Me.btnAttendBoardPrint)
        '
        'btnAttendRefresh
        '
        Me.btnAttendRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnOrange
        Me.btnAttendRefresh.fnHelpButton = False
        Me.btnAttendRefresh.fnRightPadding = 0
        Me.btnAttendRefresh.fnSoftButton = True
        Me.btnAttendRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnAttendRefresh.Name = "btnAttendRefresh"
        Me.btnAttendRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnAttendRefresh.TabIndex = 0
        Me.btnAttendRefresh.Text = " "
        '
        'btnMemberInfoPopupBoard
        '
        Me.btnMemberInfoPopupBoard.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnMemberInfoPopupBoard.fnHelpButton = False
        Me.btnMemberInfoPopupBoard.fnRightPadding = 0
        Me.btnMemberInfoPopupBoard.fnSoftButton = True
        Me.btnMemberInfoPopupBoard.Location = New System.Drawing.Point(48, 8)
        Me.btnMemberInfoPopupBoard.Name = "btnMemberInfoPopupBoard"
        Me.btnMemberInfoPopupBoard.Size = New System.Drawing.Size(88, 32)
        Me.btnMemberInfoPopupBoard.TabIndex = 1
        Me.btnMemberInfoPopupBoard.Text = "회원정보"
        Me.btnMemberInfoPopupBoard.Image = My.Resources.Resources.application_double
        '
        'Label3
        '
        Me.Label3.Image = My.Resources.Resources.menu_div
        Me.Label3.Location = New System.Drawing.Point(144, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(8, 32)
        Me.Label3.TabIndex = 2
        '
        'btnMemberAttendAdd
        '
        Me.btnMemberAttendAdd.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnMemberAttendAdd.fnHelpButton = False
        Me.btnMemberAttendAdd.fnRightPadding = 0
        Me.btnMemberAttendAdd.fnSoftButton = True
        Me.btnMemberAttendAdd.Location = New System.Drawing.Point(160, 8)
        Me.btnMemberAttendAdd.Name = "btnMemberAttendAdd"
        Me.btnMemberAttendAdd.Size = New System.Drawing.Size(72, 32)
        Me.btnMemberAttendAdd.TabIndex = 3
        Me.btnMemberAttendAdd.Text = "출석 등록"
        '
        'Label8
        '
        Me.Label8.Image = My.Resources.Resources.menu_div
        Me.Label8.Location = New System.Drawing.Point(240, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(8, 32)
        Me.Label8.TabIndex = 4
        '
        'btnAttendBoardSms
        '
        Me.btnAttendBoardSms.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnAttendBoardSms.fnHelpButton = False
        Me.btnAttendBoardSms.fnRightPadding = 0
        Me.btnAttendBoardSms.fnSoftButton = True
        Me.btnAttendBoardSms.Location = New System.Drawing.Point(256, 8)
        Me.btnAttendBoardSms.Name = "btnAttendBoardSms"
        Me.btnAttendBoardSms.Size = New System.Drawing.Size(72, 32)
        Me.btnAttendBoardSms.TabIndex = 5
        Me.btnAttendBoardSms.Text = "문자 전송"
        '
        'btnAttendBoardCall
        '
        Me.btnAttendBoardCall.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnAttendBoardCall.fnHelpButton = False
        Me.btnAttendBoardCall.fnRightPadding = 0
        Me.btnAttendBoardCall.fnSoftButton = True
        Me.btnAttendBoardCall.Location = New System.Drawing.Point(336, 8)
        Me.btnAttendBoardCall.Name = "btnAttendBoardCall"
        Me.btnAttendBoardCall.Size = New System.Drawing.Size(72, 32)
        Me.btnAttendBoardCall.TabIndex = 6
        Me.btnAttendBoardCall.Text = "전화 걸기"
        '
        'btnAttendBoardExcel
        '
        Me.btnAttendBoardExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnAttendBoardExcel.fnHelpButton = False
        Me.btnAttendBoardExcel.fnRightPadding = 0
        Me.btnAttendBoardExcel.fnSoftButton = True
        Me.btnAttendBoardExcel.Location = New System.Drawing.Point(416, 8)
        Me.btnAttendBoardExcel.Name = "btnAttendBoardExcel"
        Me.btnAttendBoardExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnAttendBoardExcel.TabIndex = 7
        Me.btnAttendBoardExcel.Text = "엑셀"
        '
        'btnAttendBoardPrint
        '
        Me.btnAttendBoardPrint.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnAttendBoardPrint.fnHelpButton = False
        Me.btnAttendBoardPrint.fnRightPadding = 0
        Me.btnAttendBoardPrint.fnSoftButton = True
        Me.btnAttendBoardPrint.Location = New System.Drawing.Point(496, 8)
        Me.btnAttendBoardPrint.Name = "btnAttendBoardPrint"
        Me.btnAttendBoardPrint.Size = New System.Drawing.Size(72, 32)
        Me.btnAttendBoardPrint.TabIndex = 8
        Me.btnAttendBoardPrint.Text = "출력"
        '
        'TabPage1
        '
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.TabPage1.Size = New System.Drawing.Size(1196, 565)
        Me.TabPage1.TabIndex = 3
        Me.TabPage1.Text = "쿠폰 차감"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.TabPage1.Controls.Add(Me.RiverPanel5)
        '
        'RiverPanel5
        '
        Me.RiverPanel5.BackColor = System.Drawing.Color.White
        Me.RiverPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel5.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel5.Name = "RiverPanel5"
        Me.RiverPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel5.Size = New System.Drawing.Size(1182, 550)
        Me.RiverPanel5.TabIndex = 0
        Me.RiverPanel5.Controls.Add(Me.lvAttendCoupon)
        Me.RiverPanel5.Controls.Add(Me.stCoupon)
        Me.RiverPanel5.Controls.Add(Me.Panel9)
        Me.RiverPanel5.Controls.Add(Me.Panel10)
        '
        'lvAttendCoupon
        '
        Me.lvAttendCoupon.AllowColumnReorder = True
        Me.lvAttendCoupon.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvAttendCoupon.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader32, Me.ColumnHeader33, Me.ColumnHeader34, Me.ColumnHeader27})
        Me.lvAttendCoupon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvAttendCoupon.FullRowSelect = True
        Me.lvAttendCoupon.GridLines = True
        Me.lvAttendCoupon.HideSelection = False
        Me.lvAttendCoupon.Location = New System.Drawing.Point(1, 89)
        Me.lvAttendCoupon.MultiSelect = False
        Me.lvAttendCoupon.Name = "lvAttendCoupon"
        Me.lvAttendCoupon.Size = New System.Drawing.Size(1180, 436)
        Me.lvAttendCoupon.TabIndex = 3
        Me.lvAttendCoupon.UseCompatibleStateImageBehavior = False
        Me.lvAttendCoupon.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "번호"
        Me.ColumnHeader28.Width = 60
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "이름"
        Me.ColumnHeader29.Width = 80
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "닉네임"
        Me.ColumnHeader30.Width = 80
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "그룹"
        Me.ColumnHeader31.Width = 80
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "휴대폰"
        Me.ColumnHeader32.Width = 110
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "상품"
        Me.ColumnHeader33.Width = 200
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "차감"
        Me.ColumnHeader34.Width = 60
        Me.ColumnHeader34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "일시"
        Me.ColumnHeader27.Width = 130
        Me.ColumnHeader27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'stCoupon
        '
        Me.stCoupon.BackColor = System.Drawing.Color.WhiteSmoke
        Me.stCoupon.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.stCoupon.Location = New System.Drawing.Point(1, 525)
        Me.stCoupon.Name = "stCoupon"
        Me.stCoupon.Size = New System.Drawing.Size(1180, 24)
        Me.stCoupon.TabIndex = 2
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.White
        Me.Panel9.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(1, 49)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1180, 40)
        Me.Panel9.TabIndex = 1
        Me.Panel9.Controls.Add(Me.dtpCouponDate)
        Me.Panel9.Controls.Add(Me.txtCouponSearch)
        Me.Panel9.Controls.Add(Me.btnCouponSearch)
        '
        'dtpCouponDate
        '
        Me.dtpCouponDate.BackColor = System.Drawing.Color.Transparent
        Me.dtpCouponDate.fnSetFastDateView = True
        Me.dtpCouponDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.Terms
        Me.dtpCouponDate.Location = New System.Drawing.Point(8, 8)
        Me.dtpCouponDate.Name = "dtpCouponDate"
        Me.dtpCouponDate.Size = New System.Drawing.Size(304, 25)
        Me.dtpCouponDate.TabIndex = 0
        '
        'txtCouponSearch
        '
        Me.txtCouponSearch.BackColor = System.Drawing.Color.White
        Me.txtCouponSearch.ForeColor = System.Drawing.Color.Black
        Me.txtCouponSearch.Location = New System.Drawing.Point(320, 9)
        Me.txtCouponSearch.MaxLength = 40
        Me.txtCouponSearch.Name = "txtCouponSearch"
        Me.txtCouponSearch.Size = New System.Drawing.Size(128, 23)
        Me.txtCouponSearch.TabIndex = 1
        Me.txtCouponSearch.TextDefault = "검색어"
        '
        'btnCouponSearch
        '
        Me.btnCouponSearch.BackColor = System.Drawing.Color.White
        Me.btnCouponSearch.ForeColor = System.Drawing.Color.Black
        Me.btnCouponSearch.Image = My.Resources.Resources.magnifier
        Me.btnCouponSearch.Location = New System.Drawing.Point(456, 8)
        Me.btnCouponSearch.Name = "btnCouponSearch"
        Me.btnCouponSearch.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Single
        Me.btnCouponSearch.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCouponSearch.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCouponSearch.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCouponSearch.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCouponSearch.SetFocusMark = True
        Me.btnCouponSearch.SetLeftRounding = True
        Me.btnCouponSearch.SetOnOff = True
        Me.btnCouponSearch.SetRightRounding = True
        Me.btnCouponSearch.Size = New System.Drawing.Size(64, 24)
        Me.btnCouponSearch.TabIndex = 2
        Me.btnCouponSearch.Text = "찾기"
        Me.btnCouponSearch.UseVisualStyleBackColor = False
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel10.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(1, 1)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(1180, 48)
        Me.Panel10.TabIndex = 0
        Me.Panel10.Controls.Add(Me.btnCouponRefresh)
        Me.Panel10.Controls.Add(Me.btnMemberInfoPopupCoupon)
        Me.Panel10.Controls.Add(Me.Label6)
        Me.Panel10.Controls.Add(Me.btnCouponSms)
        Me.Panel10.Controls.Add(Me.btnCouponCall)
        Me.Panel10.Controls.Add(Me.Label17)
        Me.Panel10.Controls.Add(Me.btnCouponExcel)
        Me.Panel10.Controls.Add(Me.btnCouponPrint)
        '
        'btnCouponRefresh
        '
        Me.btnCouponRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnOrange
        Me.btnCouponRefresh.fnHelpButton = False
        Me.btnCouponRefresh.fnRightPadding = 0
        Me.btnCouponRefresh.fnSoftButton = True
        Me.btnCouponRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnCouponRefresh.Name = "btnCouponRefresh"
        Me.btnCouponRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnCouponRefresh.TabIndex = 0
        Me.btnCouponRefresh.Text = " "
        '
        'btnMemberInfoPopupCoupon
        '
        Me.btnMemberInfoPopupCoupon.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnMemberInfoPopupCoupon.fnHelpButton = False
        Me.btnMemberInfoPopupCoupon.fnRightPadding = 0
        Me.btnMemberInfoPopupCoupon.fnSoftButton = True
        Me.btnMemberInfoPopupCoupon.Location = New System.Drawing.Point(48, 8)
        Me.btnMemberInfoPopupCoupon.Name = "btnMemberInfoPopupCoupon"
        Me.btnMemberInfoPopupCoupon.Size = New System.Drawing.Size(88, 32)
        Me.btnMemberInfoPopupCoupon.TabIndex = 1
        Me.btnMemberInfoPopupCoupon.Text = "회원정보"
        Me.btnMemberInfoPopupCoupon.Image = My.Resources.Resources.application_double
        '
        'Label6
        '
        Me.Label6.Image = My.Resources.Resources.menu_div
        Me.Label6.Location = New System.Drawing.Point(144, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(8, 32)
        Me.Label6.TabIndex = 2
        '
        'btnCouponSms
        '
        Me.btnCouponSms.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnCouponSms.fnHelpButton = False
        Me.btnCouponSms.fnRightPadding = 0
        Me.btnCouponSms.fnSoftButton = True
        Me.btnCouponSms.Location = New System.Drawing.Point(160, 8)
        Me.btnCouponSms.Name = "btnCouponSms"
        Me.btnCouponSms.Size = New System.Drawing.Size(72, 32)
        Me.btnCouponSms.TabIndex = 3
        Me.btnCouponSms.Text = "문자 전송"
        '
        'btnCouponCall
        '
        Me.btnCouponCall.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnCouponCall.fnHelpButton = False
        Me.btnCouponCall.fnRightPadding = 0
        Me.btnCouponCall.fnSoftButton = True
        Me.btnCouponCall.Location = New System.Drawing.Point(240, 8)
        Me.btnCouponCall.Name = "btnCouponCall"
        Me.btnCouponCall.Size = New System.Drawing.Size(72, 32)
        Me.btnCouponCall.TabIndex = 4
        Me.btnCouponCall.Text = "전화 걸기"
        '
        'Label17
        '
        Me.Label17.Image = My.Resources.Resources.menu_div
        Me.Label17.Location = New System.Drawing.Point(320, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(8, 32)
        Me.Label17.TabIndex = 5
        '
        'btnCouponExcel
        '
        Me.btnCouponExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnCouponExcel.fnHelpButton = False
        Me.btnCouponExcel.fnRightPadding = 0
        Me.btnCouponExcel.fnSoftButton = True
        Me.btnCouponExcel.Location = New System.Drawing.Point(336, 8)
        Me.btnCouponExcel.Name = "btnCouponExcel"
        Me.btnCouponExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnCouponExcel.TabIndex = 6
        Me.btnCouponExcel.Text = "엑셀"
        '
        'btnCouponPrint
        '
        Me.btnCouponPrint.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnCouponPrint.fnHelpButton = False
        Me.btnCouponPrint.fnRightPadding = 0
        Me.btnCouponPrint.fnSoftButton = True
        Me.btnCouponPrint.Location = New System.Drawing.Point(416, 8)
        Me.btnCouponPrint.Name = "btnCouponPrint"
        Me.btnCouponPrint.Size = New System.Drawing.Size(72, 32)
        Me.btnCouponPrint.TabIndex = 7
        Me.btnCouponPrint.Text = "출력"
        '
        'ucAttendList
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Name = "ucAttendList"
        Me.Size = New System.Drawing.Size(1202, 601)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabAttendList As System.Windows.Forms.TabPage
    Friend WithEvents RiverPanel1 As RiverControl.RiverPanel
    Friend WithEvents lvAttendList As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Public WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents btnAttendRemove As RiverControl.RiverButtonTop
    Public WithEvents btnAttendListExcel As RiverControl.RiverButtonTop
    Public WithEvents btnAttendListRefresh As RiverControl.RiverButtonTop
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tabAttendBoard As System.Windows.Forms.TabPage
    Friend WithEvents RiverPanel3 As RiverControl.RiverPanel
    Friend WithEvents lvAttendBoard As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch25 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch26 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch27 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch28 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch29 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch30 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch31 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader56 As System.Windows.Forms.ColumnHeader
    Public WithEvents Panel5 As System.Windows.Forms.Panel
    Public WithEvents Panel6 As System.Windows.Forms.Panel
    Public WithEvents btnMemberAttendAdd As RiverControl.RiverButtonTop
    Public WithEvents btnAttendBoardExcel As RiverControl.RiverButtonTop
    Public WithEvents btnAttendRefresh As RiverControl.RiverButtonTop
    Public WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboMemberGroup As RiverControl.RiverCombo
    Friend WithEvents cboMemberGroupBoard As RiverControl.RiverCombo
    Friend WithEvents tabDailyAttend As System.Windows.Forms.TabPage
    Friend WithEvents RiverPanel2 As RiverControl.RiverPanel
End Class
