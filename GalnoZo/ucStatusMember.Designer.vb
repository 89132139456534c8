Partial Class ucStatusMember
    Inherits GalnoZo.uc00UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.btnSecedeRefresh = New RiverControl.RiverButtonTop()
        Me.RiverPanel8 = New RiverControl.RiverPanel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnMonthlyExcel = New RiverControl.RiverButtonTop()
        Me.btnMonthlyRefresh = New RiverControl.RiverButtonTop()
        Me.RiverPanel10 = New RiverControl.RiverPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnRegReasonExcel = New RiverControl.RiverButtonTop()
        Me.btnRegReasonRefresh = New RiverControl.RiverButtonTop()
        Me.RiverPanel9 = New RiverControl.RiverPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnAdverChannelExcel = New RiverControl.RiverButtonTop()
        Me.btnAdverChannelRefresh = New RiverControl.RiverButtonTop()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnMemberInfoPopupSecede = New RiverControl.RiverButtonTop()
        Me.btnMemberInfoPopup = New RiverControl.RiverButtonTop()
        Me.tabReReg = New System.Windows.Forms.TabPage()
        Me.RiverPanel1 = New RiverControl.RiverPanel()
        Me.lvStatusMemberReReg = New RiverControl.RiverLsitView()
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.btnMemberInfoPopupReReg = New RiverControl.RiverButtonTop()
        Me.btnSmsReReg = New RiverControl.RiverButtonTop()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnExcelReReg = New RiverControl.RiverButtonTop()
        Me.btnRefreshReReg = New RiverControl.RiverButtonTop()
        Me.ColumnHeader41 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader38 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader43 = New System.Windows.Forms.ColumnHeader()
        Me.tabReProgram = New System.Windows.Forms.TabPage()
        Me.RiverPanel2 = New RiverControl.RiverPanel()
        Me.lvStatusMemberReProgram = New RiverControl.RiverLsitView()
        Me.ColumnHeader44 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader47 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader48 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader50 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader51 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader52 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader53 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader54 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader55 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader56 = New System.Windows.Forms.ColumnHeader()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.btnMemberInfoPopupReProgram = New RiverControl.RiverButtonTop()
        Me.btnSmsReProgram = New RiverControl.RiverButtonTop()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnExcelReProgram = New RiverControl.RiverButtonTop()
        Me.btnRefreshReProgram = New RiverControl.RiverButtonTop()
        Me.btnSecedePrint = New RiverControl.RiverButtonTop()
        Me.btnMemberPrint = New RiverControl.RiverButtonTop()
        Me.btnPrintReProgram = New RiverControl.RiverButtonTop()
        Me.btnPrintReReg = New RiverControl.RiverButtonTop()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.lvStatusMemberSecede = New RiverControl.RiverLsitView()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader()
        Me.lvStatusMemberNew = New RiverControl.RiverLsitView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.RiverPanel4 = New RiverControl.RiverPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Chart2 = New DataVisualization.Charting.Chart()
        Me.Chart1 = New DataVisualization.Charting.Chart()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.lvMemberMonthly = New RiverControl.RiverLsitView()
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader42 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader45 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader46 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader49 = New System.Windows.Forms.ColumnHeader()
        Me.Chart3 = New DataVisualization.Charting.Chart()
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.lvRegReason = New RiverControl.RiverLsitView()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.lvAdverChannel = New RiverControl.RiverLsitView()
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader()
        Me.chartRegReason = New DataVisualization.Charting.Chart()
        Me.chartAdverChannel = New DataVisualization.Charting.Chart()
        Me.RiverPanel5 = New RiverControl.RiverPanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnMemberSms = New RiverControl.RiverButtonTop()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnMemberExcel = New RiverControl.RiverButtonTop()
        Me.btnMemberRefresh = New RiverControl.RiverButtonTop()
        Me.RiverPanel7 = New RiverControl.RiverPanel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.btnSecedeSms = New RiverControl.RiverButtonTop()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnSecedeExcel = New RiverControl.RiverButtonTop()
        Me.ColumnHeader57 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader58 = New System.Windows.Forms.ColumnHeader()
        Me.dtpMemberDate = New RiverControl.rcDateTermSearch()
        Me.dtpSecedeDate = New RiverControl.rcDateTermSearch()
        Me.dtpMemberReProgram = New RiverControl.rcDateTermSearch()
        Me.dtpMemberReReg = New RiverControl.rcDateTermSearch()
        Me.dtpRegReason = New RiverControl.rcDateTermSearch()
        Me.dtpAdverChannel = New RiverControl.rcDateTermSearch()
        Me.dtpMonthlyDate = New RiverControl.rcDateTermSearch()
        Me.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chartRegReason, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chartAdverChannel, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.tabReReg)
        Me.TabControl1.Controls.Add(Me.tabReProgram)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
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
        Me.TabPage1.Text = "신규 회원"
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
        Me.RiverPanel5.Controls.Add(Me.lvStatusMemberNew)
        Me.RiverPanel5.Controls.Add(Me.Panel4)
        Me.RiverPanel5.Controls.Add(Me.Panel5)
        '
        'lvStatusMemberNew
        '
        Me.lvStatusMemberNew.AllowColumnReorder = True
        Me.lvStatusMemberNew.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvStatusMemberNew.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader22, Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader5, Me.ColumnHeader12, Me.ColumnHeader30})
        Me.lvStatusMemberNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvStatusMemberNew.FullRowSelect = True
        Me.lvStatusMemberNew.GridLines = True
        Me.lvStatusMemberNew.HideSelection = False
        Me.lvStatusMemberNew.Location = New System.Drawing.Point(1, 89)
        Me.lvStatusMemberNew.MultiSelect = False
        Me.lvStatusMemberNew.Name = "lvStatusMemberNew"
        Me.lvStatusMemberNew.Size = New System.Drawing.Size(1180, 460)
        Me.lvStatusMemberNew.TabIndex = 2
        Me.lvStatusMemberNew.UseCompatibleStateImageBehavior = False
        Me.lvStatusMemberNew.View = System.Windows.Forms.View.Details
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
        Me.ColumnHeader4.Text = "그룹"
        Me.ColumnHeader4.Width = 70
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "성별"
        Me.ColumnHeader22.Width = 40
        Me.ColumnHeader22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "휴대폰"
        Me.ColumnHeader26.Width = 100
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "생년월일"
        Me.ColumnHeader27.Width = 80
        Me.ColumnHeader27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "신규사유"
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "유입경로"
        Me.ColumnHeader12.Width = 100
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "등록일"
        Me.ColumnHeader30.Width = 80
        Me.ColumnHeader30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(1, 49)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1180, 40)
        Me.Panel4.TabIndex = 1
        Me.Panel4.Controls.Add(Me.dtpMemberDate)
        '
        'dtpMemberDate
        '
        Me.dtpMemberDate.BackColor = System.Drawing.Color.Transparent
        Me.dtpMemberDate.fnSetFastDateView = True
        Me.dtpMemberDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.Terms
        Me.dtpMemberDate.Location = New System.Drawing.Point(8, 8)
        Me.dtpMemberDate.Name = "dtpMemberDate"
        Me.dtpMemberDate.Size = New System.Drawing.Size(304, 25)
        Me.dtpMemberDate.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(1, 1)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1180, 48)
        Me.Panel5.TabIndex = 0
        Me.Panel5.Controls.Add(Me.btnMemberRefresh)
        Me.Panel5.Controls.Add(Me.btnMemberInfoPopup)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.btnMemberSms)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.btnMemberExcel)
        Me.Panel5.Controls.Add(Me.btnMemberPrint)
        '
        'btnMemberRefresh
        '
        Me.btnMemberRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnOrange
        Me.btnMemberRefresh.fnHelpButton = False
        Me.btnMemberRefresh.fnRightPadding = 0
        Me.btnMemberRefresh.fnSoftButton = True
        Me.btnMemberRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnMemberRefresh.Name = "btnMemberRefresh"
        Me.btnMemberRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnMemberRefresh.TabIndex = 0
        Me.btnMemberRefresh.Text = " "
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
        'btnMemberSms
        '
        Me.btnMemberSms.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnMemberSms.fnHelpButton = False
        Me.btnMemberSms.fnRightPadding = 0
        Me.btnMemberSms.fnSoftButton = True
        Me.btnMemberSms.Location = New System.Drawing.Point(160, 8)
        Me.btnMemberSms.Name = "btnMemberSms"
        Me.btnMemberSms.Size = New System.Drawing.Size(72, 32)
        Me.btnMemberSms.TabIndex = 3
        Me.btnMemberSms.Text = "문자 전송"
        '
        'Label8
        '
        Me.Label8.Image = My.Resources.Resources.menu_div
        Me.Label8.Location = New System.Drawing.Point(240, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(8, 32)
        Me.Label8.TabIndex = 4
        '
        'btnMemberExcel
        '
        Me.btnMemberExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnMemberExcel.fnHelpButton = False
        Me.btnMemberExcel.fnRightPadding = 0
        Me.btnMemberExcel.fnSoftButton = True
        Me.btnMemberExcel.Location = New System.Drawing.Point(256, 8)
        Me.btnMemberExcel.Name = "btnMemberExcel"
        Me.btnMemberExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnMemberExcel.TabIndex = 5
        Me.btnMemberExcel.Text = "엑셀"
        '
        'btnMemberPrint
        '
        Me.btnMemberPrint.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnMemberPrint.fnHelpButton = False
        Me.btnMemberPrint.fnRightPadding = 0
        Me.btnMemberPrint.fnSoftButton = True
        Me.btnMemberPrint.Location = New System.Drawing.Point(336, 8)
        Me.btnMemberPrint.Name = "btnMemberPrint"
        Me.btnMemberPrint.Size = New System.Drawing.Size(72, 32)
        Me.btnMemberPrint.TabIndex = 6
        Me.btnMemberPrint.Text = "출력"
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.TabPage2.Size = New System.Drawing.Size(1196, 565)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "탈퇴 회원"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.TabPage2.Controls.Add(Me.RiverPanel7)
        '
        'RiverPanel7
        '
        Me.RiverPanel7.BackColor = System.Drawing.Color.White
        Me.RiverPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel7.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel7.Name = "RiverPanel7"
        Me.RiverPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel7.Size = New System.Drawing.Size(1182, 550)
        Me.RiverPanel7.TabIndex = 0
        Me.RiverPanel7.Controls.Add(Me.lvStatusMemberSecede)
        Me.RiverPanel7.Controls.Add(Me.Panel6)
        Me.RiverPanel7.Controls.Add(Me.Panel7)
        '
        'lvStatusMemberSecede
        '
        Me.lvStatusMemberSecede.AllowColumnReorder = True
        Me.lvStatusMemberSecede.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvStatusMemberSecede.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader6})
        Me.lvStatusMemberSecede.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvStatusMemberSecede.FullRowSelect = True
        Me.lvStatusMemberSecede.GridLines = True
        Me.lvStatusMemberSecede.HideSelection = False
        Me.lvStatusMemberSecede.Location = New System.Drawing.Point(1, 89)
        Me.lvStatusMemberSecede.MultiSelect = False
        Me.lvStatusMemberSecede.Name = "lvStatusMemberSecede"
        Me.lvStatusMemberSecede.Size = New System.Drawing.Size(1180, 460)
        Me.lvStatusMemberSecede.TabIndex = 2
        Me.lvStatusMemberSecede.UseCompatibleStateImageBehavior = False
        Me.lvStatusMemberSecede.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "번호"
        Me.ColumnHeader8.Width = 50
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "이름"
        Me.ColumnHeader9.Width = 70
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "닉네임"
        Me.ColumnHeader10.Width = 70
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "성별"
        Me.ColumnHeader11.Width = 40
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "휴대폰"
        Me.ColumnHeader13.Width = 100
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "전화"
        Me.ColumnHeader14.Width = 100
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "팩스"
        Me.ColumnHeader15.Width = 100
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "생년월일"
        Me.ColumnHeader16.Width = 80
        Me.ColumnHeader16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "기타1"
        Me.ColumnHeader17.Width = 80
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "기타2"
        Me.ColumnHeader18.Width = 80
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "포인트"
        Me.ColumnHeader19.Width = 60
        Me.ColumnHeader19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "만기일"
        Me.ColumnHeader6.Width = 80
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.Panel6.Controls.Add(Me.dtpSecedeDate)
        '
        'dtpSecedeDate
        '
        Me.dtpSecedeDate.BackColor = System.Drawing.Color.Transparent
        Me.dtpSecedeDate.fnSetFastDateView = True
        Me.dtpSecedeDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.Terms
        Me.dtpSecedeDate.Location = New System.Drawing.Point(8, 8)
        Me.dtpSecedeDate.Name = "dtpSecedeDate"
        Me.dtpSecedeDate.Size = New System.Drawing.Size(304, 25)
        Me.dtpSecedeDate.TabIndex = 0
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
        Me.Panel7.Controls.Add(Me.btnSecedeRefresh)
        Me.Panel7.Controls.Add(Me.btnMemberInfoPopupSecede)
        Me.Panel7.Controls.Add(Me.Label3)
        Me.Panel7.Controls.Add(Me.btnSecedeSms)
        Me.Panel7.Controls.Add(Me.Label9)
        Me.Panel7.Controls.Add(Me.btnSecedeExcel)
        Me.Panel7.Controls.Add(Me.btnSecedePrint)
        '
        'btnSecedeRefresh
        '
        Me.btnSecedeRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnOrange
        Me.btnSecedeRefresh.fnHelpButton = False
        Me.btnSecedeRefresh.fnRightPadding = 0
        Me.btnSecedeRefresh.fnSoftButton = True
        Me.btnSecedeRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnSecedeRefresh.Name = "btnSecedeRefresh"
        Me.btnSecedeRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnSecedeRefresh.TabIndex = 0
        Me.btnSecedeRefresh.Text = " "
        '
        'btnMemberInfoPopupSecede
        '
        Me.btnMemberInfoPopupSecede.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnMemberInfoPopupSecede.fnHelpButton = False
        Me.btnMemberInfoPopupSecede.fnRightPadding = 0
        Me.btnMemberInfoPopupSecede.fnSoftButton = True
        Me.btnMemberInfoPopupSecede.Location = New System.Drawing.Point(48, 8)
        Me.btnMemberInfoPopupSecede.Name = "btnMemberInfoPopupSecede"
        Me.btnMemberInfoPopupSecede.Size = New System.Drawing.Size(88, 32)
        Me.btnMemberInfoPopupSecede.TabIndex = 1
        Me.btnMemberInfoPopupSecede.Text = "회원정보"
        Me.btnMemberInfoPopupSecede.Image = My.Resources.Resources.application_double
        '
        'Label3
        '
        Me.Label3.Image = My.Resources.Resources.menu_div
        Me.Label3.Location = New System.Drawing.Point(144, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(8, 32)
        Me.Label3.TabIndex = 2
        '
        'btnSecedeSms
        '
        Me.btnSecedeSms.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnSecedeSms.fnHelpButton = False
        Me.btnSecedeSms.fnRightPadding = 0
        Me.btnSecedeSms.fnSoftButton = True
        Me.btnSecedeSms.Location = New System.Drawing.Point(160, 8)
        Me.btnSecedeSms.Name = "btnSecedeSms"
        Me.btnSecedeSms.Size = New System.Drawing.Size(72, 32)
        Me.btnSecedeSms.TabIndex = 3
        Me.btnSecedeSms.Text = "문자 전송"
        '
        'Label9
        '
        Me.Label9.Image = My.Resources.Resources.menu_div
        Me.Label9.Location = New System.Drawing.Point(240, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(8, 32)
        Me.Label9.TabIndex = 4
        '
        'btnSecedeExcel
        '
        Me.btnSecedeExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnSecedeExcel.fnHelpButton = False
        Me.btnSecedeExcel.fnRightPadding = 0
        Me.btnSecedeExcel.fnSoftButton = True
        Me.btnSecedeExcel.Location = New System.Drawing.Point(256, 8)
        Me.btnSecedeExcel.Name = "btnSecedeExcel"
        Me.btnSecedeExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnSecedeExcel.TabIndex = 5
        Me.btnSecedeExcel.Text = "엑셀"
        '
        'btnSecedePrint
        '
        Me.btnSecedePrint.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnSecedePrint.fnHelpButton = False
        Me.btnSecedePrint.fnRightPadding = 0
        Me.btnSecedePrint.fnSoftButton = True
        Me.btnSecedePrint.Location = New System.Drawing.Point(336, 8)
        Me.btnSecedePrint.Name = "btnSecedePrint"
        Me.btnSecedePrint.Size = New System.Drawing.Size(72, 32)
        Me.btnSecedePrint.TabIndex = 6
        Me.btnSecedePrint.Text = "출력"
        '
        'tabReReg
        '
        Me.tabReReg.Location = New System.Drawing.Point(4, 34)
        Me.tabReReg.Margin = New System.Windows.Forms.Padding(0)
        Me.tabReReg.Name = "tabReReg"
        Me.tabReReg.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabReReg.Size = New System.Drawing.Size(1196, 565)
        Me.tabReReg.TabIndex = 2
        Me.tabReReg.Text = "재등록 회원"
        Me.tabReReg.UseVisualStyleBackColor = True
        Me.tabReReg.Controls.Add(Me.RiverPanel1)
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
        Me.RiverPanel1.Controls.Add(Me.lvStatusMemberReReg)
        Me.RiverPanel1.Controls.Add(Me.Panel13)
        Me.RiverPanel1.Controls.Add(Me.Panel14)
        '
        'lvStatusMemberReReg
        '
        Me.lvStatusMemberReReg.AllowColumnReorder = True
        Me.lvStatusMemberReReg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvStatusMemberReReg.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader24, Me.ColumnHeader25, Me.ColumnHeader31, Me.ColumnHeader32, Me.ColumnHeader33, Me.ColumnHeader34, Me.ColumnHeader35, Me.ColumnHeader39, Me.ColumnHeader41, Me.ColumnHeader36, Me.ColumnHeader38, Me.ColumnHeader43})
        Me.lvStatusMemberReReg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvStatusMemberReReg.FullRowSelect = True
        Me.lvStatusMemberReReg.GridLines = True
        Me.lvStatusMemberReReg.HideSelection = False
        Me.lvStatusMemberReReg.Location = New System.Drawing.Point(1, 89)
        Me.lvStatusMemberReReg.MultiSelect = False
        Me.lvStatusMemberReReg.Name = "lvStatusMemberReReg"
        Me.lvStatusMemberReReg.Size = New System.Drawing.Size(1180, 460)
        Me.lvStatusMemberReReg.TabIndex = 2
        Me.lvStatusMemberReReg.UseCompatibleStateImageBehavior = False
        Me.lvStatusMemberReReg.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "번호"
        Me.ColumnHeader24.Width = 50
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "이름"
        Me.ColumnHeader25.Width = 70
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "닉네임"
        Me.ColumnHeader31.Width = 70
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "그룹"
        Me.ColumnHeader32.Width = 70
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "성별"
        Me.ColumnHeader33.Width = 40
        Me.ColumnHeader33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "휴대폰"
        Me.ColumnHeader34.Width = 100
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "생년월일"
        Me.ColumnHeader35.Width = 80
        Me.ColumnHeader35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Text = "납부일"
        Me.ColumnHeader39.Width = 80
        Me.ColumnHeader39.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader41
        '
        Me.ColumnHeader41.Text = "상품"
        Me.ColumnHeader41.Width = 160
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "시작일"
        Me.ColumnHeader36.Width = 80
        Me.ColumnHeader36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "종료일"
        Me.ColumnHeader38.Width = 80
        Me.ColumnHeader38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader43
        '
        Me.ColumnHeader43.Text = "잔여횟수"
        Me.ColumnHeader43.Width = 60
        Me.ColumnHeader43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.White
        Me.Panel13.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(1, 49)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(1180, 40)
        Me.Panel13.TabIndex = 1
        Me.Panel13.Controls.Add(Me.dtpMemberReReg)
        '
        'dtpMemberReReg
        '
        Me.dtpMemberReReg.BackColor = System.Drawing.Color.Transparent
        Me.dtpMemberReReg.fnSetFastDateView = True
        Me.dtpMemberReReg.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.Terms
        Me.dtpMemberReReg.Location = New System.Drawing.Point(8, 8)
        Me.dtpMemberReReg.Name = "dtpMemberReReg"
        Me.dtpMemberReReg.Size = New System.Drawing.Size(304, 25)
        Me.dtpMemberReReg.TabIndex = 0
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel14.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(1, 1)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(1180, 48)
        Me.Panel14.TabIndex = 0
        Me.Panel14.Controls.Add(Me.btnRefreshReReg)
        Me.Panel14.Controls.Add(Me.btnMemberInfoPopupReReg)
        Me.Panel14.Controls.Add(Me.Label11)
        Me.Panel14.Controls.Add(Me.btnSmsReReg)
        Me.Panel14.Controls.Add(Me.Label10)
        Me.Panel14.Controls.Add(Me.btnExcelReReg)
        Me.Panel14.Controls.Add(Me.btnPrintReReg)
        '
        'btnRefreshReReg
        '
        Me.btnRefreshReReg.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnOrange
        Me.btnRefreshReReg.fnHelpButton = False
        Me.btnRefreshReReg.fnRightPadding = 0
        Me.btnRefreshReReg.fnSoftButton = True
        Me.btnRefreshReReg.Location = New System.Drawing.Point(8, 8)
        Me.btnRefreshReReg.Name = "btnRefreshReReg"
        Me.btnRefreshReReg.Size = New System.Drawing.Size(32, 32)
        Me.btnRefreshReReg.TabIndex = 0
        Me.btnRefreshReReg.Text = " "
        '
        'btnMemberInfoPopupReReg
        '
        Me.btnMemberInfoPopupReReg.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnMemberInfoPopupReReg.fnHelpButton = False
        Me.btnMemberInfoPopupReReg.fnRightPadding = 0
        Me.btnMemberInfoPopupReReg.fnSoftButton = True
        Me.btnMemberInfoPopupReReg.Location = New System.Drawing.Point(48, 8)
        Me.btnMemberInfoPopupReReg.Name = "btnMemberInfoPopupReReg"
        Me.btnMemberInfoPopupReReg.Size = New System.Drawing.Size(88, 32)
        Me.btnMemberInfoPopupReReg.TabIndex = 1
        Me.btnMemberInfoPopupReReg.Text = "회원정보"
        Me.btnMemberInfoPopupReReg.Image = My.Resources.Resources.application_double
        '
        'Label11
        '
        Me.Label11.Image = My.Resources.Resources.menu_div
        Me.Label11.Location = New System.Drawing.Point(144, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(8, 32)
        Me.Label11.TabIndex = 2
        '
        'btnSmsReReg
        '
        Me.btnSmsReReg.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnSmsReReg.fnHelpButton = False
        Me.btnSmsReReg.fnRightPadding = 0
        Me.btnSmsReReg.fnSoftButton = True
        Me.btnSmsReReg.Location = New System.Drawing.Point(160, 8)
        Me.btnSmsReReg.Name = "btnSmsReReg"
        Me.btnSmsReReg.Size = New System.Drawing.Size(72, 32)
        Me.btnSmsReReg.TabIndex = 3
        Me.btnSmsReReg.Text = "문자 전송"
        '
        'Label10
        '
        Me.Label10.Image = My.Resources.Resources.menu_div
        Me.Label10.Location = New System.Drawing.Point(240, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(8, 32)
        Me.Label10.TabIndex = 4
        '
        'btnExcelReReg
        '
        Me.btnExcelReReg.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnExcelReReg.fnHelpButton = False
        Me.btnExcelReReg.fnRightPadding = 0
        Me.btnExcelReReg.fnSoftButton = True
        Me.btnExcelReReg.Location = New System.Drawing.Point(256, 8)
        Me.btnExcelReReg.Name = "btnExcelReReg"
        Me.btnExcelReReg.Size = New System.Drawing.Size(72, 32)
        Me.btnExcelReReg.TabIndex = 5
        Me.btnExcelReReg.Text = "엑셀"
        '
        'btnPrintReReg
        '
        Me.btnPrintReReg.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnPrintReReg.fnHelpButton = False
        Me.btnPrintReReg.fnRightPadding = 0
        Me.btnPrintReReg.fnSoftButton = True
        Me.btnPrintReReg.Location = New System.Drawing.Point(336, 8)
        Me.btnPrintReReg.Name = "btnPrintReReg"
        Me.btnPrintReReg.Size = New System.Drawing.Size(72, 32)
        Me.btnPrintReReg.TabIndex = 6
        Me.btnPrintReReg.Text = "출력"
        '
        'tabReProgram
        '
        Me.tabReProgram.Location = New System.Drawing.Point(4, 34)
        Me.tabReProgram.Margin = New System.Windows.Forms.Padding(0)
        Me.tabReProgram.Name = "tabReProgram"
        Me.tabReProgram.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabReProgram.Size = New System.Drawing.Size(1196, 565)
        Me.tabReProgram.TabIndex = 3
        Me.tabReProgram.Text = "프로그램 재등록"
        Me.tabReProgram.UseVisualStyleBackColor = True
        Me.tabReProgram.Controls.Add(Me.RiverPanel2)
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
        Me.RiverPanel2.Controls.Add(Me.lvStatusMemberReProgram)
        Me.RiverPanel2.Controls.Add(Me.Panel15)
        Me.RiverPanel2.Controls.Add(Me.Panel16)
        '
        'lvStatusMemberReProgram
        '
        Me.lvStatusMemberReProgram.AllowColumnReorder = True
        Me.lvStatusMemberReProgram.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvStatusMemberReProgram.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader44, Me.ColumnHeader47, Me.ColumnHeader48, Me.ColumnHeader50, Me.ColumnHeader51, Me.ColumnHeader52, Me.ColumnHeader53, Me.ColumnHeader54, Me.ColumnHeader55, Me.ColumnHeader56, Me.ColumnHeader57, Me.ColumnHeader58})
        Me.lvStatusMemberReProgram.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvStatusMemberReProgram.FullRowSelect = True
        Me.lvStatusMemberReProgram.GridLines = True
        Me.lvStatusMemberReProgram.HideSelection = False
        Me.lvStatusMemberReProgram.Location = New System.Drawing.Point(1, 89)
        Me.lvStatusMemberReProgram.MultiSelect = False
        Me.lvStatusMemberReProgram.Name = "lvStatusMemberReProgram"
        Me.lvStatusMemberReProgram.Size = New System.Drawing.Size(1180, 460)
        Me.lvStatusMemberReProgram.TabIndex = 2
        Me.lvStatusMemberReProgram.UseCompatibleStateImageBehavior = False
        Me.lvStatusMemberReProgram.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader44
        '
        Me.ColumnHeader44.Text = "번호"
        Me.ColumnHeader44.Width = 50
        '
        'ColumnHeader47
        '
        Me.ColumnHeader47.Text = "이름"
        Me.ColumnHeader47.Width = 70
        '
        'ColumnHeader48
        '
        Me.ColumnHeader48.Text = "닉네임"
        Me.ColumnHeader48.Width = 70
        '
        'ColumnHeader50
        '
        Me.ColumnHeader50.Text = "그룹"
        Me.ColumnHeader50.Width = 70
        '
        'ColumnHeader51
        '
        Me.ColumnHeader51.Text = "성별"
        Me.ColumnHeader51.Width = 40
        Me.ColumnHeader51.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader52
        '
        Me.ColumnHeader52.Text = "휴대폰"
        Me.ColumnHeader52.Width = 100
        '
        'ColumnHeader53
        '
        Me.ColumnHeader53.Text = "생년월일"
        Me.ColumnHeader53.Width = 80
        Me.ColumnHeader53.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader54
        '
        Me.ColumnHeader54.Text = "등록일"
        Me.ColumnHeader54.Width = 80
        Me.ColumnHeader54.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader55
        '
        Me.ColumnHeader55.Text = "상품"
        Me.ColumnHeader55.Width = 160
        '
        'ColumnHeader56
        '
        Me.ColumnHeader56.Text = "시작일"
        Me.ColumnHeader56.Width = 80
        Me.ColumnHeader56.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader57
        '
        Me.ColumnHeader57.Text = "종료일"
        Me.ColumnHeader57.Width = 80
        Me.ColumnHeader57.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader58
        '
        Me.ColumnHeader58.Text = "잔여횟수"
        Me.ColumnHeader58.Width = 60
        Me.ColumnHeader58.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.White
        Me.Panel15.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(1, 49)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(1180, 40)
        Me.Panel15.TabIndex = 1
        Me.Panel15.Controls.Add(Me.dtpMemberReProgram)
        '
        'dtpMemberReProgram
        '
        Me.dtpMemberReProgram.BackColor = System.Drawing.Color.Transparent
        Me.dtpMemberReProgram.fnSetFastDateView = True
        Me.dtpMemberReProgram.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.Terms
        Me.dtpMemberReProgram.Location = New System.Drawing.Point(8, 8)
        Me.dtpMemberReProgram.Name = "dtpMemberReProgram"
        Me.dtpMemberReProgram.Size = New System.Drawing.Size(304, 25)
        Me.dtpMemberReProgram.TabIndex = 0
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel16.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel16.Location = New System.Drawing.Point(1, 1)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(1180, 48)
        Me.Panel16.TabIndex = 0
        Me.Panel16.Controls.Add(Me.btnRefreshReProgram)
        Me.Panel16.Controls.Add(Me.btnMemberInfoPopupReProgram)
        Me.Panel16.Controls.Add(Me.Label12)
        Me.Panel16.Controls.Add(Me.btnSmsReProgram)
        Me.Panel16.Controls.Add(Me.btnExcelReProgram)
        Me.Panel16.Controls.Add(Me.btnPrintReProgram)
        '
        'btnRefreshReProgram
        '
        Me.btnRefreshReProgram.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnOrange
        Me.btnRefreshReProgram.fnHelpButton = False
        Me.btnRefreshReProgram.fnRightPadding = 0
        Me.btnRefreshReProgram.fnSoftButton = True
        Me.btnRefreshReProgram.Location = New System.Drawing.Point(8, 8)
        Me.btnRefreshReProgram.Name = "btnRefreshReProgram"
        Me.btnRefreshReProgram.Size = New System.Drawing.Size(32, 32)
        Me.btnRefreshReProgram.TabIndex = 0
        Me.btnRefreshReProgram.Text = " "
        '
        'btnMemberInfoPopupReProgram
        '
        Me.btnMemberInfoPopupReProgram.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnMemberInfoPopupReProgram.fnHelpButton = False
        Me.btnMemberInfoPopupReProgram.fnRightPadding = 0
        Me.btnMemberInfoPopupReProgram.fnSoftButton = True
        Me.btnMemberInfoPopupReProgram.Location = New System.Drawing.Point(48, 8)
        Me.btnMemberInfoPopupReProgram.Name = "btnMemberInfoPopupReProgram"
        Me.btnMemberInfoPopupReProgram.Size = New System.Drawing.Size(88, 32)
        Me.btnMemberInfoPopupReProgram.TabIndex = 1
        Me.btnMemberInfoPopupReProgram.Text = "회원정보"
        Me.btnMemberInfoPopupReProgram.Image = My.Resources.Resources.application_double
        '
        'Label12
        '
        Me.Label12.Image = My.Resources.Resources.menu_div
        Me.Label12.Location = New System.Drawing.Point(144, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(8, 32)
        Me.Label12.TabIndex = 2
        '
        'btnSmsReProgram
        '
        Me.btnSmsReProgram.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnSmsReProgram.fnHelpButton = False
        Me.btnSmsReProgram.fnRightPadding = 0
        Me.btnSmsReProgram.fnSoftButton = True
        Me.btnSmsReProgram.Location = New System.Drawing.Point(160, 8)
        Me.btnSmsReProgram.Name = "btnSmsReProgram"
        Me.btnSmsReProgram.Size = New System.Drawing.Size(72, 32)
        Me.btnSmsReProgram.TabIndex = 3
        Me.btnSmsReProgram.Text = "문자 전송"
        '
        'btnExcelReProgram
        '
        Me.btnExcelReProgram.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnExcelReProgram.fnHelpButton = False
        Me.btnExcelReProgram.fnRightPadding = 0
        Me.btnExcelReProgram.fnSoftButton = True
        Me.btnExcelReProgram.Location = New System.Drawing.Point(240, 8)
        Me.btnExcelReProgram.Name = "btnExcelReProgram"
        Me.btnExcelReProgram.Size = New System.Drawing.Size(72, 32)
        Me.btnExcelReProgram.TabIndex = 4
        Me.btnExcelReProgram.Text = "엑셀"
        '
        'btnPrintReProgram
        '
        Me.btnPrintReProgram.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnPrintReProgram.fnHelpButton = False
        Me.btnPrintReProgram.fnRightPadding = 0
        Me.btnPrintReProgram.fnSoftButton = True
        Me.btnPrintReProgram.Location = New System.Drawing.Point(320, 8)
        Me.btnPrintReProgram.Name = "btnPrintReProgram"
        Me.btnPrintReProgram.Size = New System.Drawing.Size(72, 32)
        Me.btnPrintReProgram.TabIndex = 5
        Me.btnPrintReProgram.Text = "출력"
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(4, 34)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.TabPage3.Size = New System.Drawing.Size(1196, 565)
        Me.TabPage3.TabIndex = 4
        Me.TabPage3.Text = "성별/연령"
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.TabPage3.Controls.Add(Me.RiverPanel4)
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
        Me.RiverPanel4.Controls.Add(Me.TableLayoutPanel1)
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Chart1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Chart2, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(1, 1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1180, 548)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Chart1
        '
        Dim Chart1Area As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Chart1Legend As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Chart1Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Chart1Area.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(Chart1Area)
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Chart1Legend.Name = "Legend1"
        Me.Chart1.Legends.Add(Chart1Legend)
        Me.Chart1.Location = New System.Drawing.Point(3, 3)
        Me.Chart1.Name = "Chart1"
        Chart1Series1.ChartArea = "ChartArea1"
        Chart1Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Chart1Series1.Legend = "Legend1"
        Chart1Series1.LegendText = "성별"
        Chart1Series1.Name = "Series1"
        Me.Chart1.Series.Add(Chart1Series1)
        Me.Chart1.Size = New System.Drawing.Size(584, 542)
        Me.Chart1.TabIndex = 0
        Me.Chart1.Text = "차트"
        '
        'Chart2
        '
        Dim Chart2Area As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Chart2Legend As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Chart2Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Chart2Area.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(Chart2Area)
        Me.Chart2.Dock = System.Windows.Forms.DockStyle.Fill
        Chart2Legend.Name = "Legend1"
        Me.Chart2.Legends.Add(Chart2Legend)
        Me.Chart2.Location = New System.Drawing.Point(593, 3)
        Me.Chart2.Name = "Chart2"
        Chart2Series1.ChartArea = "ChartArea1"
        Chart2Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Chart2Series1.Legend = "Legend1"
        Chart2Series1.LegendText = "연령대"
        Chart2Series1.Name = "Series1"
        Me.Chart2.Series.Add(Chart2Series1)
        Me.Chart2.Size = New System.Drawing.Size(584, 542)
        Me.Chart2.TabIndex = 1
        Me.Chart2.Text = "차트"
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(4, 34)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.TabPage4.Size = New System.Drawing.Size(1196, 565)
        Me.TabPage4.TabIndex = 5
        Me.TabPage4.Text = "월별 현황"
        Me.TabPage4.UseVisualStyleBackColor = True
        Me.TabPage4.Controls.Add(Me.RiverPanel8)
        '
        'RiverPanel8
        '
        Me.RiverPanel8.BackColor = System.Drawing.Color.White
        Me.RiverPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel8.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel8.Name = "RiverPanel8"
        Me.RiverPanel8.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel8.Size = New System.Drawing.Size(1182, 550)
        Me.RiverPanel8.TabIndex = 0
        Me.RiverPanel8.Controls.Add(Me.Chart3)
        Me.RiverPanel8.Controls.Add(Me.lvMemberMonthly)
        Me.RiverPanel8.Controls.Add(Me.Panel8)
        Me.RiverPanel8.Controls.Add(Me.Panel11)
        '
        'Chart3
        '
        Dim Chart3Area As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Chart3Legend As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Chart3Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Chart3Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Chart3Area.Name = "ChartArea1"
        Me.Chart3.ChartAreas.Add(Chart3Area)
        Me.Chart3.Dock = System.Windows.Forms.DockStyle.Fill
        Chart3Legend.Name = "Legend1"
        Me.Chart3.Legends.Add(Chart3Legend)
        Me.Chart3.Location = New System.Drawing.Point(401, 89)
        Me.Chart3.Name = "Chart3"
        Chart3Series1.ChartArea = "ChartArea1"
        Chart3Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Column
        Chart3Series1.Legend = "Legend1"
        Chart3Series1.LegendText = "전체 회원"
        Chart3Series1.Name = "Series1"
        Me.Chart3.Series.Add(Chart3Series1)
        Chart3Series2.ChartArea = "ChartArea1"
        Chart3Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Chart3Series2.Legend = "Legend1"
        Chart3Series2.LegendText = "신규 회원"
        Chart3Series2.Name = "Series2"
        Me.Chart3.Series.Add(Chart3Series2)
        Me.Chart3.Size = New System.Drawing.Size(780, 460)
        Me.Chart3.TabIndex = 3
        Me.Chart3.Text = "차트"
        '
        'lvMemberMonthly
        '
        Me.lvMemberMonthly.AllowColumnReorder = True
        Me.lvMemberMonthly.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMemberMonthly.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader37, Me.ColumnHeader40, Me.ColumnHeader42, Me.ColumnHeader45, Me.ColumnHeader46, Me.ColumnHeader49})
        Me.lvMemberMonthly.Dock = System.Windows.Forms.DockStyle.Left
        Me.lvMemberMonthly.FullRowSelect = True
        Me.lvMemberMonthly.GridLines = True
        Me.lvMemberMonthly.HideSelection = False
        Me.lvMemberMonthly.Location = New System.Drawing.Point(1, 89)
        Me.lvMemberMonthly.MultiSelect = False
        Me.lvMemberMonthly.Name = "lvMemberMonthly"
        Me.lvMemberMonthly.Size = New System.Drawing.Size(400, 460)
        Me.lvMemberMonthly.TabIndex = 2
        Me.lvMemberMonthly.UseCompatibleStateImageBehavior = False
        Me.lvMemberMonthly.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "월"
        Me.ColumnHeader37.Width = 50
        Me.ColumnHeader37.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = "전체"
        Me.ColumnHeader40.Width = 60
        Me.ColumnHeader40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader42
        '
        Me.ColumnHeader42.Text = "증감"
        Me.ColumnHeader42.Width = 60
        Me.ColumnHeader42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader45
        '
        Me.ColumnHeader45.Text = "신규"
        Me.ColumnHeader45.Width = 60
        Me.ColumnHeader45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader46
        '
        Me.ColumnHeader46.Text = "증감"
        Me.ColumnHeader46.Width = 60
        Me.ColumnHeader46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader49
        '
        Me.ColumnHeader49.Text = "기준일"
        Me.ColumnHeader49.Width = 80
        Me.ColumnHeader49.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(1, 49)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1180, 40)
        Me.Panel8.TabIndex = 1
        Me.Panel8.Controls.Add(Me.dtpMonthlyDate)
        '
        'dtpMonthlyDate
        '
        Me.dtpMonthlyDate.BackColor = System.Drawing.Color.Transparent
        Me.dtpMonthlyDate.fnSetFastDateView = True
        Me.dtpMonthlyDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.Year
        Me.dtpMonthlyDate.Location = New System.Drawing.Point(8, 8)
        Me.dtpMonthlyDate.Name = "dtpMonthlyDate"
        Me.dtpMonthlyDate.Size = New System.Drawing.Size(304, 25)
        Me.dtpMonthlyDate.TabIndex = 0
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel11.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(1, 1)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(1180, 48)
        Me.Panel11.TabIndex = 0
        Me.Panel11.Controls.Add(Me.btnMonthlyRefresh)
        Me.Panel11.Controls.Add(Me.Label4)
        Me.Panel11.Controls.Add(Me.btnMonthlyExcel)
        '
        'btnMonthlyRefresh
        '
        Me.btnMonthlyRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnOrange
        Me.btnMonthlyRefresh.fnHelpButton = False
        Me.btnMonthlyRefresh.fnRightPadding = 0
        Me.btnMonthlyRefresh.fnSoftButton = True
        Me.btnMonthlyRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnMonthlyRefresh.Name = "btnMonthlyRefresh"
        Me.btnMonthlyRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnMonthlyRefresh.TabIndex = 0
        Me.btnMonthlyRefresh.Text = " "
        '
        'Label4
        '
        Me.Label4.Image = My.Resources.Resources.menu_div
        Me.Label4.Location = New System.Drawing.Point(48, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(8, 32)
        Me.Label4.TabIndex = 1
        '
        'btnMonthlyExcel
        '
        Me.btnMonthlyExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnMonthlyExcel.fnHelpButton = False
        Me.btnMonthlyExcel.fnRightPadding = 0
        Me.btnMonthlyExcel.fnSoftButton = True
        Me.btnMonthlyExcel.Location = New System.Drawing.Point(64, 8)
        Me.btnMonthlyExcel.Name = "btnMonthlyExcel"
        Me.btnMonthlyExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnMonthlyExcel.TabIndex = 2
        Me.btnMonthlyExcel.Text = "엑셀"
        '
        'TabPage6
        '
        Me.TabPage6.Location = New System.Drawing.Point(4, 34)
        Me.TabPage6.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.TabPage6.Size = New System.Drawing.Size(1196, 565)
        Me.TabPage6.TabIndex = 6
        Me.TabPage6.Text = "신규 사유"
        Me.TabPage6.UseVisualStyleBackColor = True
        Me.TabPage6.Controls.Add(Me.RiverPanel10)
        '
        'RiverPanel10
        '
        Me.RiverPanel10.BackColor = System.Drawing.Color.White
        Me.RiverPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel10.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel10.Name = "RiverPanel10"
        Me.RiverPanel10.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel10.Size = New System.Drawing.Size(1182, 550)
        Me.RiverPanel10.TabIndex = 0
        Me.RiverPanel10.Controls.Add(Me.chartRegReason)
        Me.RiverPanel10.Controls.Add(Me.lvRegReason)
        Me.RiverPanel10.Controls.Add(Me.Panel3)
        Me.RiverPanel10.Controls.Add(Me.Panel12)
        '
        'chartRegReason
        '
        Dim chartRegReasonArea As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim chartRegReasonLegend As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim chartRegReasonSeries1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        chartRegReasonArea.Name = "ChartArea1"
        Me.chartRegReason.ChartAreas.Add(chartRegReasonArea)
        Me.chartRegReason.Dock = System.Windows.Forms.DockStyle.Fill
        chartRegReasonLegend.Name = "Legend1"
        Me.chartRegReason.Legends.Add(chartRegReasonLegend)
        Me.chartRegReason.Location = New System.Drawing.Point(241, 89)
        Me.chartRegReason.Name = "chartRegReason"
        chartRegReasonSeries1.ChartArea = "ChartArea1"
        chartRegReasonSeries1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Column
        chartRegReasonSeries1.Legend = "Legend1"
        chartRegReasonSeries1.Name = "Series1"
        Me.chartRegReason.Series.Add(chartRegReasonSeries1)
        Me.chartRegReason.Size = New System.Drawing.Size(940, 460)
        Me.chartRegReason.TabIndex = 3
        Me.chartRegReason.Text = "차트"
        '
        'lvRegReason
        '
        Me.lvRegReason.AllowColumnReorder = True
        Me.lvRegReason.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvRegReason.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7})
        Me.lvRegReason.Dock = System.Windows.Forms.DockStyle.Left
        Me.lvRegReason.FullRowSelect = True
        Me.lvRegReason.GridLines = True
        Me.lvRegReason.HideSelection = False
        Me.lvRegReason.Location = New System.Drawing.Point(1, 89)
        Me.lvRegReason.MultiSelect = False
        Me.lvRegReason.Name = "lvRegReason"
        Me.lvRegReason.Size = New System.Drawing.Size(240, 460)
        Me.lvRegReason.TabIndex = 2
        Me.lvRegReason.UseCompatibleStateImageBehavior = False
        Me.lvRegReason.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "신규 사유"
        Me.ColumnHeader7.Width = 200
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
        Me.Panel3.Controls.Add(Me.dtpRegReason)
        '
        'dtpRegReason
        '
        Me.dtpRegReason.BackColor = System.Drawing.Color.Transparent
        Me.dtpRegReason.fnSetFastDateView = True
        Me.dtpRegReason.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.Year
        Me.dtpRegReason.Location = New System.Drawing.Point(8, 8)
        Me.dtpRegReason.Name = "dtpRegReason"
        Me.dtpRegReason.Size = New System.Drawing.Size(304, 25)
        Me.dtpRegReason.TabIndex = 0
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel12.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(1, 1)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(1180, 48)
        Me.Panel12.TabIndex = 0
        Me.Panel12.Controls.Add(Me.btnRegReasonRefresh)
        Me.Panel12.Controls.Add(Me.Label5)
        Me.Panel12.Controls.Add(Me.btnRegReasonExcel)
        '
        'btnRegReasonRefresh
        '
        Me.btnRegReasonRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnOrange
        Me.btnRegReasonRefresh.fnHelpButton = False
        Me.btnRegReasonRefresh.fnRightPadding = 0
        Me.btnRegReasonRefresh.fnSoftButton = True
        Me.btnRegReasonRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnRegReasonRefresh.Name = "btnRegReasonRefresh"
        Me.btnRegReasonRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnRegReasonRefresh.TabIndex = 0
        Me.btnRegReasonRefresh.Text = " "
        '
        'Label5
        '
        Me.Label5.Image = My.Resources.Resources.menu_div
        Me.Label5.Location = New System.Drawing.Point(48, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(8, 32)
        Me.Label5.TabIndex = 1
        '
        'btnRegReasonExcel
        '
        Me.btnRegReasonExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnRegReasonExcel.fnHelpButton = False
        Me.btnRegReasonExcel.fnRightPadding = 0
        Me.btnRegReasonExcel.fnSoftButton = True
        Me.btnRegReasonExcel.Location = New System.Drawing.Point(64, 8)
        Me.btnRegReasonExcel.Name = "btnRegReasonExcel"
        Me.btnRegReasonExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnRegReasonExcel.TabIndex = 2
        Me.btnRegReasonExcel.Text = "엑셀"
        '
        'TabPage7
        '
        Me.TabPage7.Location = New System.Drawing.Point(4, 34)
        Me.TabPage7.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.TabPage7.Size = New System.Drawing.Size(1196, 565)
        Me.TabPage7.TabIndex = 7
        Me.TabPage7.Text = "유입 경로"
        Me.TabPage7.UseVisualStyleBackColor = True
        Me.TabPage7.Controls.Add(Me.RiverPanel9)
        '
        'RiverPanel9
        '
        Me.RiverPanel9.BackColor = System.Drawing.Color.White
        Me.RiverPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel9.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel9.Name = "RiverPanel9"
        Me.RiverPanel9.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel9.Size = New System.Drawing.Size(1182, 550)
        Me.RiverPanel9.TabIndex = 0
        Me.RiverPanel9.Controls.Add(Me.chartAdverChannel)
        Me.RiverPanel9.Controls.Add(Me.lvAdverChannel)
        Me.RiverPanel9.Controls.Add(Me.Panel1)
        Me.RiverPanel9.Controls.Add(Me.Panel2)
        '
        'chartAdverChannel
        '
        Dim chartAdverChannelArea As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim chartAdverChannelLegend As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim chartAdverChannelSeries1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        chartAdverChannelArea.Name = "ChartArea1"
        Me.chartAdverChannel.ChartAreas.Add(chartAdverChannelArea)
        Me.chartAdverChannel.Dock = System.Windows.Forms.DockStyle.Fill
        chartAdverChannelLegend.Name = "Legend1"
        Me.chartAdverChannel.Legends.Add(chartAdverChannelLegend)
        Me.chartAdverChannel.Location = New System.Drawing.Point(241, 89)
        Me.chartAdverChannel.Name = "chartAdverChannel"
        chartAdverChannelSeries1.ChartArea = "ChartArea1"
        chartAdverChannelSeries1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Column
        chartAdverChannelSeries1.Legend = "Legend1"
        chartAdverChannelSeries1.Name = "Series1"
        Me.chartAdverChannel.Series.Add(chartAdverChannelSeries1)
        Me.chartAdverChannel.Size = New System.Drawing.Size(940, 460)
        Me.chartAdverChannel.TabIndex = 3
        Me.chartAdverChannel.Text = "차트"
        '
        'lvAdverChannel
        '
        Me.lvAdverChannel.AllowColumnReorder = True
        Me.lvAdverChannel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvAdverChannel.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader23})
        Me.lvAdverChannel.Dock = System.Windows.Forms.DockStyle.Left
        Me.lvAdverChannel.FullRowSelect = True
        Me.lvAdverChannel.GridLines = True
        Me.lvAdverChannel.HideSelection = False
        Me.lvAdverChannel.Location = New System.Drawing.Point(1, 89)
        Me.lvAdverChannel.MultiSelect = False
        Me.lvAdverChannel.Name = "lvAdverChannel"
        Me.lvAdverChannel.Size = New System.Drawing.Size(240, 460)
        Me.lvAdverChannel.TabIndex = 2
        Me.lvAdverChannel.UseCompatibleStateImageBehavior = False
        Me.lvAdverChannel.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "유입 경로"
        Me.ColumnHeader23.Width = 200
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
        Me.Panel1.Controls.Add(Me.dtpAdverChannel)
        '
        'dtpAdverChannel
        '
        Me.dtpAdverChannel.BackColor = System.Drawing.Color.Transparent
        Me.dtpAdverChannel.fnSetFastDateView = True
        Me.dtpAdverChannel.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.Year
        Me.dtpAdverChannel.Location = New System.Drawing.Point(8, 8)
        Me.dtpAdverChannel.Name = "dtpAdverChannel"
        Me.dtpAdverChannel.Size = New System.Drawing.Size(304, 25)
        Me.dtpAdverChannel.TabIndex = 0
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
        Me.Panel2.Controls.Add(Me.btnAdverChannelRefresh)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.btnAdverChannelExcel)
        '
        'btnAdverChannelRefresh
        '
        Me.btnAdverChannelRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnOrange
        Me.btnAdverChannelRefresh.fnHelpButton = False
        Me.btnAdverChannelRefresh.fnRightPadding = 0
        Me.btnAdverChannelRefresh.fnSoftButton = True
        Me.btnAdverChannelRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnAdverChannelRefresh.Name = "btnAdverChannelRefresh"
        Me.btnAdverChannelRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnAdverChannelRefresh.TabIndex = 0
        Me.btnAdverChannelRefresh.Text = " "
        '
        'Label1
        '
        Me.Label1.Image = My.Resources.Resources.menu_div
        Me.Label1.Location = New System.Drawing.Point(48, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(8, 32)
        Me.Label1.TabIndex = 1
        '
        'btnAdverChannelExcel
        '
        Me.btnAdverChannelExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnAdverChannelExcel.fnHelpButton = False
        Me.btnAdverChannelExcel.fnRightPadding = 0
        Me.btnAdverChannelExcel.fnSoftButton = True
        Me.btnAdverChannelExcel.Location = New System.Drawing.Point(64, 8)
        Me.btnAdverChannelExcel.Name = "btnAdverChannelExcel"
        Me.btnAdverChannelExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnAdverChannelExcel.TabIndex = 2
        Me.btnAdverChannelExcel.Text = "엑셀"
        '
        'ucStatusMember
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Name = "ucStatusMember"
        Me.Size = New System.Drawing.Size(1202, 601)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chartRegReason, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chartAdverChannel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents lvStatusMemberSecede As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader8 As ColumnHeader
    Friend WithEvents ColumnHeader9 As ColumnHeader
    Friend WithEvents ColumnHeader10 As ColumnHeader
    Friend WithEvents ColumnHeader11 As ColumnHeader
    Friend WithEvents ColumnHeader13 As ColumnHeader
    Friend WithEvents ColumnHeader14 As ColumnHeader
    Friend WithEvents ColumnHeader15 As ColumnHeader
    Friend WithEvents ColumnHeader16 As ColumnHeader
    Friend WithEvents ColumnHeader17 As ColumnHeader
    Friend WithEvents ColumnHeader18 As ColumnHeader
    Friend WithEvents ColumnHeader19 As ColumnHeader
    Friend WithEvents lvStatusMemberNew As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents ColumnHeader22 As ColumnHeader
    Friend WithEvents ColumnHeader26 As ColumnHeader
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents RiverPanel4 As RiverControl.RiverPanel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Chart2 As DataVisualization.Charting.Chart
    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents lvMemberMonthly As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader37 As ColumnHeader
    Friend WithEvents ColumnHeader40 As ColumnHeader
    Friend WithEvents ColumnHeader42 As ColumnHeader
    Friend WithEvents ColumnHeader45 As ColumnHeader
    Friend WithEvents ColumnHeader46 As ColumnHeader
    Friend WithEvents ColumnHeader49 As ColumnHeader
    Friend WithEvents Chart3 As DataVisualization.Charting.Chart
    Friend WithEvents ColumnHeader27 As ColumnHeader
    Friend WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents ColumnHeader12 As ColumnHeader
    Friend WithEvents ColumnHeader30 As ColumnHeader
    Friend WithEvents ColumnHeader6 As ColumnHeader
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents lvRegReason As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader7 As ColumnHeader
    Friend WithEvents lvAdverChannel As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader23 As ColumnHeader
    Friend WithEvents chartRegReason As DataVisualization.Charting.Chart
    Friend WithEvents chartAdverChannel As DataVisualization.Charting.Chart
    Friend WithEvents RiverPanel5 As RiverControl.RiverPanel
    Public WithEvents Panel4 As Panel
    Public WithEvents Panel5 As Panel
    Public WithEvents btnMemberSms As RiverControl.RiverButtonTop
    Public WithEvents Label2 As Label
    Public WithEvents btnMemberExcel As RiverControl.RiverButtonTop
    Public WithEvents btnMemberRefresh As RiverControl.RiverButtonTop
    Friend WithEvents RiverPanel7 As RiverControl.RiverPanel
    Public WithEvents Panel6 As Panel
    Public WithEvents Panel7 As Panel
    Public WithEvents btnSecedeSms As RiverControl.RiverButtonTop
    Public WithEvents Label3 As Label
    Public WithEvents btnSecedeExcel As RiverControl.RiverButtonTop
End Class
