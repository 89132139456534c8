Partial Class ucCommunityList
    Inherits GalnoZo.uc00UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucCommunityList))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.RiverPanel2 = New RiverControl.RiverPanel()
        Me.UcCalendar1 = New GalnoZo.ucCalendar()
        Me.lvPlan = New RiverControl.RiverLsitView()
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.RiverPanel4 = New RiverControl.RiverPanel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.txtNoticeTitle = New System.Windows.Forms.Label()
        Me.txtNoticeText = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chkCompleteTF = New RiverControl.rcCheckBox()
        Me.rsPlanViewDiv = New RiverControl.rcSwitch()
        Me.chkShareTF = New RiverControl.rcCheckBox()
        Me.btnPlanSearch = New RiverControl.RiverButton()
        Me.txtPlanKeyword = New RiverControl.RiverTextBox()
        Me.dtpPlanDate = New RiverControl.rcDateTermSearch()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnPlanPrint = New RiverControl.RiverButtonTop()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnPlanExcel = New RiverControl.RiverButtonTop()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnNoticeModify = New RiverControl.RiverButtonTop()
        Me.btnPlanRefresh = New RiverControl.RiverButtonTop()
        Me.btnPlanRemove = New RiverControl.RiverButtonTop()
        Me.btnPlanModify = New RiverControl.RiverButtonTop()
        Me.btnPlanAdd = New RiverControl.RiverButtonTop()
        Me.tabBizLog = New System.Windows.Forms.TabPage()
        Me.RiverPanel1 = New RiverControl.RiverPanel()
        Me.lvBizLog = New RiverControl.RiverLsitView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pnlSearchOption = New System.Windows.Forms.Panel()
        Me.btnBizLogSearch = New RiverControl.RiverButton()
        Me.txtBizLogKeyword = New RiverControl.RiverTextBox()
        Me.cboUserName = New RiverControl.RiverCombo()
        Me.dtpBizLogDate = New RiverControl.rcDateTermSearch()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnBizLogConfirm = New RiverControl.RiverButtonTop()
        Me.btnBizLogRefresh = New RiverControl.RiverButtonTop()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnBizLogRemove = New RiverControl.RiverButtonTop()
        Me.btnBizLogModify = New RiverControl.RiverButtonTop()
        Me.btnBizLogAdd = New RiverControl.RiverButtonTop()
        Me.btnBizLogExcel = New RiverControl.RiverButtonTop()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.RiverPanel3 = New RiverControl.RiverPanel()
        Me.lvMemo = New RiverControl.RiverLsitView()
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.txtMemoContents = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cboMemoGroup = New RiverControl.RiverCombo()
        Me.btnMemoSearch = New RiverControl.RiverButton()
        Me.txtMemoKeyword = New RiverControl.RiverTextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnMemoGroup = New RiverControl.RiverButtonTop()
        Me.btnMemoRefresh = New RiverControl.RiverButtonTop()
        Me.btnMemoRemove = New RiverControl.RiverButtonTop()
        Me.btnMemoModify = New RiverControl.RiverButtonTop()
        Me.btnMemoAdd = New RiverControl.RiverButtonTop()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnMemoExcel = New RiverControl.RiverButtonTop()
        Me.imgNew = New System.Windows.Forms.ImageList(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.RiverPanel2.SuspendLayout()
        Me.RiverPanel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.tabBizLog.SuspendLayout()
        Me.RiverPanel1.SuspendLayout()
        Me.pnlSearchOption.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.RiverPanel3.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.tabBizLog)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.ImageList = Me.imgNew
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
        Me.TabPage1.Controls.Add(Me.RiverPanel2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.TabPage1.Size = New System.Drawing.Size(1196, 565)
        Me.TabPage1.TabIndex = 5
        Me.TabPage1.Text = "회사일정"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'RiverPanel2
        '
        Me.RiverPanel2.Controls.Add(Me.lvPlan)
        Me.RiverPanel2.Controls.Add(Me.UcCalendar1)
        Me.RiverPanel2.Controls.Add(Me.Label6)
        Me.RiverPanel2.Controls.Add(Me.RiverPanel4)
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
        Me.RiverPanel2.TabIndex = 2
        '
        'UcCalendar1
        '
        Me.UcCalendar1.BackColor = System.Drawing.Color.White
        Me.UcCalendar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcCalendar1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.UcCalendar1.Location = New System.Drawing.Point(1, 89)
        Me.UcCalendar1.Name = "UcCalendar1"
        Me.UcCalendar1.Size = New System.Drawing.Size(867, 460)
        Me.UcCalendar1.TabIndex = 37
        '
        'lvPlan
        '
        Me.lvPlan.AllowColumnReorder = True
        Me.lvPlan.AutoNoResult = False
        Me.lvPlan.AutoSort = True
        Me.lvPlan.AutoSortEndUpdate = True
        Me.lvPlan.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvPlan.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader18, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader19, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12})
        Me.lvPlan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvPlan.fnSetColumnSizeSaveTF = True
        Me.lvPlan.fnSetCopyTF = True
        Me.lvPlan.fnSetDelTF = True
        Me.lvPlan.fnUseFilterTF = False
        Me.lvPlan.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lvPlan.FullRowSelect = True
        Me.lvPlan.GridLines = True
        Me.lvPlan.HideSelection = False
        Me.lvPlan.Location = New System.Drawing.Point(1, 89)
        Me.lvPlan.MultiSelect = False
        Me.lvPlan.Name = "lvPlan"
        Me.lvPlan.Size = New System.Drawing.Size(867, 460)
        Me.lvPlan.TabIndex = 36
        Me.lvPlan.UseCompatibleStateImageBehavior = False
        Me.lvPlan.View = System.Windows.Forms.View.Details
        Me.lvPlan.Visible = False
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "일정"
        Me.ColumnHeader18.Width = 100
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "제목"
        Me.ColumnHeader19.Width = 240
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "메모"
        Me.ColumnHeader9.Width = 200
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "중요"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "완료"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "작성자"
        Me.ColumnHeader12.Width = 100
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Gainsboro
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label6.Location = New System.Drawing.Point(868, 89)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(1, 460)
        Me.Label6.TabIndex = 35
        '
        'RiverPanel4
        '
        Me.RiverPanel4.Controls.Add(Me.Panel6)
        Me.RiverPanel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.RiverPanel4.fnSetDiameter = 0
        Me.RiverPanel4.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel4.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel4.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel4.Location = New System.Drawing.Point(869, 89)
        Me.RiverPanel4.Name = "RiverPanel4"
        Me.RiverPanel4.Size = New System.Drawing.Size(312, 460)
        Me.RiverPanel4.TabIndex = 33
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.Info
        Me.Panel6.Controls.Add(Me.txtNoticeTitle)
        Me.Panel6.Controls.Add(Me.txtNoticeText)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(312, 460)
        Me.Panel6.TabIndex = 0
        '
        'txtNoticeTitle
        '
        Me.txtNoticeTitle.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtNoticeTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtNoticeTitle.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtNoticeTitle.Location = New System.Drawing.Point(0, 0)
        Me.txtNoticeTitle.Name = "txtNoticeTitle"
        Me.txtNoticeTitle.Size = New System.Drawing.Size(312, 32)
        Me.txtNoticeTitle.TabIndex = 1
        Me.txtNoticeTitle.Text = " 공지사항"
        Me.txtNoticeTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNoticeText
        '
        Me.txtNoticeText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNoticeText.Font = New System.Drawing.Font("맑은 고딕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtNoticeText.Location = New System.Drawing.Point(8, 40)
        Me.txtNoticeText.Name = "txtNoticeText"
        Me.txtNoticeText.Size = New System.Drawing.Size(298, 414)
        Me.txtNoticeText.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel2.Controls.Add(Me.chkCompleteTF)
        Me.Panel2.Controls.Add(Me.rsPlanViewDiv)
        Me.Panel2.Controls.Add(Me.chkShareTF)
        Me.Panel2.Controls.Add(Me.btnPlanSearch)
        Me.Panel2.Controls.Add(Me.txtPlanKeyword)
        Me.Panel2.Controls.Add(Me.dtpPlanDate)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(1, 49)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1180, 40)
        Me.Panel2.TabIndex = 1
        '
        'chkCompleteTF
        '
        Me.chkCompleteTF.BackColor = System.Drawing.Color.Transparent
        Me.chkCompleteTF.Checked = False
        Me.chkCompleteTF.EventEnabled = True
        Me.chkCompleteTF.fnGetText = "완료 일정 표시"
        Me.chkCompleteTF.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkCompleteTF.Location = New System.Drawing.Point(776, 8)
        Me.chkCompleteTF.Name = "chkCompleteTF"
        Me.chkCompleteTF.Size = New System.Drawing.Size(128, 24)
        Me.chkCompleteTF.TabIndex = 44
        '
        'rsPlanViewDiv
        '
        Me.rsPlanViewDiv.BackColor = System.Drawing.Color.Transparent
        Me.rsPlanViewDiv.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.rsPlanViewDiv.Checked = True
        Me.rsPlanViewDiv.fn3rdStatus = False
        Me.rsPlanViewDiv.fnChecked = True
        Me.rsPlanViewDiv.fnSelected = CType(0, Short)
        Me.rsPlanViewDiv.fnSet3rdText = "Center"
        Me.rsPlanViewDiv.fnSet3rdValue = "1"
        Me.rsPlanViewDiv.fnSetOffText = "목록보기"
        Me.rsPlanViewDiv.fnSetOffValue = "2"
        Me.rsPlanViewDiv.fnSetOnText = "달력보기"
        Me.rsPlanViewDiv.fnSetOnValue = "0"
        Me.rsPlanViewDiv.Location = New System.Drawing.Point(8, 8)
        Me.rsPlanViewDiv.Name = "rsPlanViewDiv"
        Me.rsPlanViewDiv.Selected = CType(0, Short)
        Me.rsPlanViewDiv.Size = New System.Drawing.Size(128, 24)
        Me.rsPlanViewDiv.TabIndex = 43
        '
        'chkShareTF
        '
        Me.chkShareTF.BackColor = System.Drawing.Color.Transparent
        Me.chkShareTF.Checked = False
        Me.chkShareTF.EventEnabled = True
        Me.chkShareTF.fnGetText = "내 일정만 표시"
        Me.chkShareTF.Location = New System.Drawing.Point(656, 9)
        Me.chkShareTF.Name = "chkShareTF"
        Me.chkShareTF.Size = New System.Drawing.Size(128, 23)
        Me.chkShareTF.TabIndex = 42
        '
        'btnPlanSearch
        '
        Me.btnPlanSearch.BackColor = System.Drawing.Color.White
        Me.btnPlanSearch.ForeColor = System.Drawing.Color.Black
        Me.btnPlanSearch.Image = My.Resources.Resources.magnifier
        Me.btnPlanSearch.Location = New System.Drawing.Point(584, 8)
        Me.btnPlanSearch.Name = "btnPlanSearch"
        Me.btnPlanSearch.SetButtonStyle = CType(6, Short)
        Me.btnPlanSearch.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPlanSearch.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPlanSearch.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPlanSearch.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPlanSearch.SetFocusMark = True
        Me.btnPlanSearch.SetImageXGap = 0
        Me.btnPlanSearch.SetImageYGap = 0
        Me.btnPlanSearch.SetLeftRounding = True
        Me.btnPlanSearch.SetOnOff = True
        Me.btnPlanSearch.SetRightRounding = True
        Me.btnPlanSearch.SetSubTextMode = False
        Me.btnPlanSearch.SetXGap = 0
        Me.btnPlanSearch.SetYGap = 0
        Me.btnPlanSearch.Size = New System.Drawing.Size(64, 24)
        Me.btnPlanSearch.TabIndex = 9
        Me.btnPlanSearch.Text = "찾기"
        Me.btnPlanSearch.UseVisualStyleBackColor = False
        '
        'txtPlanKeyword
        '
        Me.txtPlanKeyword.BackColor = System.Drawing.Color.White
        Me.txtPlanKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtPlanKeyword.Location = New System.Drawing.Point(448, 9)
        Me.txtPlanKeyword.MaxLength = 40
        Me.txtPlanKeyword.Name = "txtPlanKeyword"
        Me.txtPlanKeyword.SetBackColor = System.Drawing.Color.White
        Me.txtPlanKeyword.SetBackColorChange = True
        Me.txtPlanKeyword.SetEnterToTabTF = False
        Me.txtPlanKeyword.SetForeColor = System.Drawing.Color.Black
        Me.txtPlanKeyword.SetInputAutoComma = False
        Me.txtPlanKeyword.SetInputDecimalPoint = False
        Me.txtPlanKeyword.SetInputMinus = False
        Me.txtPlanKeyword.SetInputNumber = False
        Me.txtPlanKeyword.SetInputPlus = False
        Me.txtPlanKeyword.Size = New System.Drawing.Size(128, 23)
        Me.txtPlanKeyword.TabIndex = 8
        Me.txtPlanKeyword.TextDefault = "검색어"
        '
        'dtpPlanDate
        '
        Me.dtpPlanDate.BackColor = System.Drawing.Color.White
        Me.dtpPlanDate.fnSetFastDateView = True
        Me.dtpPlanDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.None
        Me.dtpPlanDate.Location = New System.Drawing.Point(144, 8)
        Me.dtpPlanDate.Name = "dtpPlanDate"
        Me.dtpPlanDate.Size = New System.Drawing.Size(304, 25)
        Me.dtpPlanDate.TabIndex = 45
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.btnPlanPrint)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.btnPlanExcel)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.btnNoticeModify)
        Me.Panel3.Controls.Add(Me.btnPlanRefresh)
        Me.Panel3.Controls.Add(Me.btnPlanRemove)
        Me.Panel3.Controls.Add(Me.btnPlanModify)
        Me.Panel3.Controls.Add(Me.btnPlanAdd)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(1, 1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1180, 48)
        Me.Panel3.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.Image = CType(resources.GetObject("Label5.Image"), System.Drawing.Image)
        Me.Label5.Location = New System.Drawing.Point(48, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(8, 32)
        Me.Label5.TabIndex = 16
        '
        'btnPlanPrint
        '
        Me.btnPlanPrint.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Group
        Me.btnPlanPrint.fnHelpButton = False
        Me.btnPlanPrint.fnRightPadding = 0
        Me.btnPlanPrint.fnSoftButton = True
        Me.btnPlanPrint.Location = New System.Drawing.Point(536, 8)
        Me.btnPlanPrint.Name = "btnPlanPrint"
        Me.btnPlanPrint.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Htm
        Me.btnPlanPrint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPlanPrint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPlanPrint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPlanPrint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPlanPrint.SetFocusMark = True
        Me.btnPlanPrint.SetImageXGap = 0
        Me.btnPlanPrint.SetImageYGap = 0
        Me.btnPlanPrint.SetLeftRounding = True
        Me.btnPlanPrint.SetOnOff = True
        Me.btnPlanPrint.SetRightRounding = True
        Me.btnPlanPrint.SetSubTextMode = False
        Me.btnPlanPrint.SetXGap = 0
        Me.btnPlanPrint.SetYGap = 0
        Me.btnPlanPrint.Size = New System.Drawing.Size(72, 32)
        Me.btnPlanPrint.TabIndex = 15
        Me.btnPlanPrint.Text = "출력"
        '
        'Label12
        '
        Me.Label12.Image = CType(resources.GetObject("Label12.Image"), System.Drawing.Image)
        Me.Label12.Location = New System.Drawing.Point(440, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(8, 32)
        Me.Label12.TabIndex = 13
        '
        'btnPlanExcel
        '
        Me.btnPlanExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Group
        Me.btnPlanExcel.fnHelpButton = False
        Me.btnPlanExcel.fnRightPadding = 0
        Me.btnPlanExcel.fnSoftButton = True
        Me.btnPlanExcel.Location = New System.Drawing.Point(456, 8)
        Me.btnPlanExcel.Name = "btnPlanExcel"
        Me.btnPlanExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Htm
        Me.btnPlanExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPlanExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPlanExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPlanExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPlanExcel.SetFocusMark = True
        Me.btnPlanExcel.SetImageXGap = 0
        Me.btnPlanExcel.SetImageYGap = 0
        Me.btnPlanExcel.SetLeftRounding = True
        Me.btnPlanExcel.SetOnOff = True
        Me.btnPlanExcel.SetRightRounding = True
        Me.btnPlanExcel.SetSubTextMode = False
        Me.btnPlanExcel.SetXGap = 0
        Me.btnPlanExcel.SetYGap = 0
        Me.btnPlanExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnPlanExcel.TabIndex = 14
        Me.btnPlanExcel.Text = "엑셀"
        '
        'Label3
        '
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.Location = New System.Drawing.Point(304, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(8, 32)
        Me.Label3.TabIndex = 11
        '
        'btnNoticeModify
        '
        Me.btnNoticeModify.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Middle
        Me.btnNoticeModify.fnHelpButton = False
        Me.btnNoticeModify.fnRightPadding = 0
        Me.btnNoticeModify.fnSoftButton = True
        Me.btnNoticeModify.Location = New System.Drawing.Point(320, 8)
        Me.btnNoticeModify.Name = "btnNoticeModify"
        Me.btnNoticeModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Htm
        Me.btnNoticeModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnNoticeModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnNoticeModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnNoticeModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnNoticeModify.SetFocusMark = True
        Me.btnNoticeModify.SetImageXGap = 0
        Me.btnNoticeModify.SetImageYGap = 0
        Me.btnNoticeModify.SetLeftRounding = True
        Me.btnNoticeModify.SetOnOff = True
        Me.btnNoticeModify.SetRightRounding = True
        Me.btnNoticeModify.SetSubTextMode = False
        Me.btnNoticeModify.SetXGap = 0
        Me.btnNoticeModify.SetYGap = 0
        Me.btnNoticeModify.Size = New System.Drawing.Size(112, 32)
        Me.btnNoticeModify.TabIndex = 12
        Me.btnNoticeModify.Text = "공지사항 수정"
        '
        'btnPlanRefresh
        '
        Me.btnPlanRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.left
        Me.btnPlanRefresh.fnHelpButton = False
        Me.btnPlanRefresh.fnRightPadding = 0
        Me.btnPlanRefresh.fnSoftButton = True
        Me.btnPlanRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnPlanRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnPlanRefresh.Name = "btnPlanRefresh"
        Me.btnPlanRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Htm
        Me.btnPlanRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPlanRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPlanRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPlanRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPlanRefresh.SetFocusMark = True
        Me.btnPlanRefresh.SetImageXGap = 0
        Me.btnPlanRefresh.SetImageYGap = 0
        Me.btnPlanRefresh.SetLeftRounding = True
        Me.btnPlanRefresh.SetOnOff = True
        Me.btnPlanRefresh.SetRightRounding = True
        Me.btnPlanRefresh.SetSubTextMode = False
        Me.btnPlanRefresh.SetXGap = 0
        Me.btnPlanRefresh.SetYGap = 0
        Me.btnPlanRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnPlanRefresh.TabIndex = 0
        Me.btnPlanRefresh.Text = " "
        '
        'btnPlanRemove
        '
        Me.btnPlanRemove.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Normal
        Me.btnPlanRemove.fnHelpButton = False
        Me.btnPlanRemove.fnRightPadding = 0
        Me.btnPlanRemove.fnSoftButton = True
        Me.btnPlanRemove.Location = New System.Drawing.Point(224, 8)
        Me.btnPlanRemove.Name = "btnPlanRemove"
        Me.btnPlanRemove.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Htm
        Me.btnPlanRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPlanRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPlanRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPlanRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPlanRemove.SetFocusMark = True
        Me.btnPlanRemove.SetImageXGap = 0
        Me.btnPlanRemove.SetImageYGap = 0
        Me.btnPlanRemove.SetLeftRounding = True
        Me.btnPlanRemove.SetOnOff = True
        Me.btnPlanRemove.SetRightRounding = True
        Me.btnPlanRemove.SetSubTextMode = False
        Me.btnPlanRemove.SetXGap = 0
        Me.btnPlanRemove.SetYGap = 0
        Me.btnPlanRemove.Size = New System.Drawing.Size(72, 32)
        Me.btnPlanRemove.TabIndex = 3
        Me.btnPlanRemove.Text = "삭제"
        '
        'btnPlanModify
        '
        Me.btnPlanModify.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Normal
        Me.btnPlanModify.fnHelpButton = False
        Me.btnPlanModify.fnRightPadding = 0
        Me.btnPlanModify.fnSoftButton = True
        Me.btnPlanModify.Location = New System.Drawing.Point(144, 8)
        Me.btnPlanModify.Name = "btnPlanModify"
        Me.btnPlanModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Htm
        Me.btnPlanModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPlanModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPlanModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPlanModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPlanModify.SetFocusMark = True
        Me.btnPlanModify.SetImageXGap = 0
        Me.btnPlanModify.SetImageYGap = 0
        Me.btnPlanModify.SetLeftRounding = True
        Me.btnPlanModify.SetOnOff = True
        Me.btnPlanModify.SetRightRounding = True
        Me.btnPlanModify.SetSubTextMode = False
        Me.btnPlanModify.SetXGap = 0
        Me.btnPlanModify.SetYGap = 0
        Me.btnPlanModify.Size = New System.Drawing.Size(72, 32)
        Me.btnPlanModify.TabIndex = 2
        Me.btnPlanModify.Text = "수정"
        '
        'btnPlanAdd
        '
        Me.btnPlanAdd.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Normal
        Me.btnPlanAdd.fnHelpButton = False
        Me.btnPlanAdd.fnRightPadding = 0
        Me.btnPlanAdd.fnSoftButton = True
        Me.btnPlanAdd.Location = New System.Drawing.Point(64, 8)
        Me.btnPlanAdd.Name = "btnPlanAdd"
        Me.btnPlanAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Htm
        Me.btnPlanAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPlanAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPlanAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPlanAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPlanAdd.SetFocusMark = True
        Me.btnPlanAdd.SetImageXGap = 0
        Me.btnPlanAdd.SetImageYGap = 0
        Me.btnPlanAdd.SetLeftRounding = True
        Me.btnPlanAdd.SetOnOff = True
        Me.btnPlanAdd.SetRightRounding = True
        Me.btnPlanAdd.SetSubTextMode = False
        Me.btnPlanAdd.SetXGap = 0
        Me.btnPlanAdd.SetYGap = 0
        Me.btnPlanAdd.Size = New System.Drawing.Size(72, 32)
        Me.btnPlanAdd.TabIndex = 1
        Me.btnPlanAdd.Text = "새 일정"
        '
        'tabBizLog
        '
        Me.tabBizLog.Controls.Add(Me.RiverPanel1)
        Me.tabBizLog.Location = New System.Drawing.Point(4, 34)
        Me.tabBizLog.Margin = New System.Windows.Forms.Padding(0)
        Me.tabBizLog.Name = "tabBizLog"
        Me.tabBizLog.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabBizLog.Size = New System.Drawing.Size(1196, 565)
        Me.tabBizLog.TabIndex = 0
        Me.tabBizLog.Text = "업무일지"
        Me.tabBizLog.UseVisualStyleBackColor = True
        '
        'RiverPanel1
        '
        Me.RiverPanel1.Controls.Add(Me.lvBizLog)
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
        'lvBizLog
        '
        Me.lvBizLog.AllowColumnReorder = True
        Me.lvBizLog.AutoNoResult = True
        Me.lvBizLog.AutoSort = True
        Me.lvBizLog.AutoSortEndUpdate = True
        Me.lvBizLog.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvBizLog.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        Me.lvBizLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvBizLog.fnSetColumnSizeSaveTF = True
        Me.lvBizLog.fnSetCopyTF = True
        Me.lvBizLog.fnSetDelTF = True
        Me.lvBizLog.fnUseFilterTF = False
        Me.lvBizLog.FullRowSelect = True
        Me.lvBizLog.GridLines = True
        Me.lvBizLog.HideSelection = False
        Me.lvBizLog.Location = New System.Drawing.Point(1, 89)
        Me.lvBizLog.Name = "lvBizLog"
        Me.lvBizLog.Size = New System.Drawing.Size(1180, 460)
        Me.lvBizLog.TabIndex = 2
        Me.lvBizLog.UseCompatibleStateImageBehavior = False
        Me.lvBizLog.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "작성일자"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "작성자"
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "업무내용"
        Me.ColumnHeader3.Width = 300
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "예정사항"
        Me.ColumnHeader4.Width = 300
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "특이사항"
        Me.ColumnHeader5.Width = 200
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "읽음"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 100
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "승인"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 100
        '
        'pnlSearchOption
        '
        Me.pnlSearchOption.BackColor = System.Drawing.Color.White
        Me.pnlSearchOption.BackgroundImage = My.Resources.Resources.tab_search
        Me.pnlSearchOption.Controls.Add(Me.btnBizLogSearch)
        Me.pnlSearchOption.Controls.Add(Me.txtBizLogKeyword)
        Me.pnlSearchOption.Controls.Add(Me.cboUserName)
        Me.pnlSearchOption.Controls.Add(Me.dtpBizLogDate)
        Me.pnlSearchOption.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSearchOption.Location = New System.Drawing.Point(1, 49)
        Me.pnlSearchOption.Name = "pnlSearchOption"
        Me.pnlSearchOption.Size = New System.Drawing.Size(1180, 40)
        Me.pnlSearchOption.TabIndex = 1
        '
        'btnBizLogSearch
        '
        Me.btnBizLogSearch.BackColor = System.Drawing.Color.White
        Me.btnBizLogSearch.ForeColor = System.Drawing.Color.Black
        Me.btnBizLogSearch.Image = My.Resources.Resources.magnifier
        Me.btnBizLogSearch.Location = New System.Drawing.Point(688, 8)
        Me.btnBizLogSearch.Name = "btnBizLogSearch"
        Me.btnBizLogSearch.SetButtonStyle = CType(6, Short)
        Me.btnBizLogSearch.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBizLogSearch.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBizLogSearch.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBizLogSearch.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBizLogSearch.SetFocusMark = True
        Me.btnBizLogSearch.SetImageXGap = 0
        Me.btnBizLogSearch.SetImageYGap = 0
        Me.btnBizLogSearch.SetLeftRounding = True
        Me.btnBizLogSearch.SetOnOff = True
        Me.btnBizLogSearch.SetRightRounding = True
        Me.btnBizLogSearch.SetSubTextMode = False
        Me.btnBizLogSearch.SetXGap = 0
        Me.btnBizLogSearch.SetYGap = 0
        Me.btnBizLogSearch.Size = New System.Drawing.Size(64, 24)
        Me.btnBizLogSearch.TabIndex = 5
        Me.btnBizLogSearch.Text = "찾기"
        Me.btnBizLogSearch.UseVisualStyleBackColor = False
        '
        'txtBizLogKeyword
        '
        Me.txtBizLogKeyword.BackColor = System.Drawing.Color.White
        Me.txtBizLogKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtBizLogKeyword.Location = New System.Drawing.Point(552, 9)
        Me.txtBizLogKeyword.MaxLength = 40
        Me.txtBizLogKeyword.Name = "txtBizLogKeyword"
        Me.txtBizLogKeyword.SetBackColor = System.Drawing.Color.White
        Me.txtBizLogKeyword.SetBackColorChange = True
        Me.txtBizLogKeyword.SetEnterToTabTF = False
        Me.txtBizLogKeyword.SetForeColor = System.Drawing.Color.Black
        Me.txtBizLogKeyword.SetInputAutoComma = False
        Me.txtBizLogKeyword.SetInputDecimalPoint = False
        Me.txtBizLogKeyword.SetInputMinus = False
        Me.txtBizLogKeyword.SetInputNumber = False
        Me.txtBizLogKeyword.SetInputPlus = False
        Me.txtBizLogKeyword.Size = New System.Drawing.Size(128, 23)
        Me.txtBizLogKeyword.TabIndex = 4
        Me.txtBizLogKeyword.TextDefault = "검색어"
        '
        'cboUserName
        '
        Me.cboUserName.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboUserName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUserName.fnSetDefaultTextColor = True
        Me.cboUserName.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboUserName.ItemHeight = 17
        Me.cboUserName.Location = New System.Drawing.Point(416, 9)
        Me.cboUserName.Name = "cboUserName"
        Me.cboUserName.Size = New System.Drawing.Size(128, 23)
        Me.cboUserName.TabIndex = 1
        '
        'dtpBizLogDate
        '
        Me.dtpBizLogDate.BackColor = System.Drawing.Color.White
        Me.dtpBizLogDate.fnSetFastDateView = True
        Me.dtpBizLogDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.Month
        Me.dtpBizLogDate.Location = New System.Drawing.Point(8, 8)
        Me.dtpBizLogDate.Name = "dtpBizLogDate"
        Me.dtpBizLogDate.Size = New System.Drawing.Size(408, 25)
        Me.dtpBizLogDate.TabIndex = 6
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.btnBizLogConfirm)
        Me.Panel1.Controls.Add(Me.btnBizLogRefresh)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.btnBizLogRemove)
        Me.Panel1.Controls.Add(Me.btnBizLogModify)
        Me.Panel1.Controls.Add(Me.btnBizLogAdd)
        Me.Panel1.Controls.Add(Me.btnBizLogExcel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(1, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1180, 48)
        Me.Panel1.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.Image = CType(resources.GetObject("Label8.Image"), System.Drawing.Image)
        Me.Label8.Location = New System.Drawing.Point(48, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(8, 32)
        Me.Label8.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.Location = New System.Drawing.Point(304, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(8, 32)
        Me.Label2.TabIndex = 9
        '
        'btnBizLogConfirm
        '
        Me.btnBizLogConfirm.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Middle
        Me.btnBizLogConfirm.fnHelpButton = False
        Me.btnBizLogConfirm.fnRightPadding = 0
        Me.btnBizLogConfirm.fnSoftButton = True
        Me.btnBizLogConfirm.Location = New System.Drawing.Point(320, 8)
        Me.btnBizLogConfirm.Name = "btnBizLogConfirm"
        Me.btnBizLogConfirm.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Htm
        Me.btnBizLogConfirm.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBizLogConfirm.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBizLogConfirm.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBizLogConfirm.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBizLogConfirm.SetFocusMark = True
        Me.btnBizLogConfirm.SetImageXGap = 0
        Me.btnBizLogConfirm.SetImageYGap = 0
        Me.btnBizLogConfirm.SetLeftRounding = True
        Me.btnBizLogConfirm.SetOnOff = True
        Me.btnBizLogConfirm.SetRightRounding = True
        Me.btnBizLogConfirm.SetSubTextMode = False
        Me.btnBizLogConfirm.SetXGap = 0
        Me.btnBizLogConfirm.SetYGap = 0
        Me.btnBizLogConfirm.Size = New System.Drawing.Size(72, 32)
        Me.btnBizLogConfirm.TabIndex = 10
        Me.btnBizLogConfirm.Text = "승인"
        '
        'btnBizLogRefresh
        '
        Me.btnBizLogRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.left
        Me.btnBizLogRefresh.fnHelpButton = False
        Me.btnBizLogRefresh.fnRightPadding = 0
        Me.btnBizLogRefresh.fnSoftButton = True
        Me.btnBizLogRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnBizLogRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnBizLogRefresh.Name = "btnBizLogRefresh"
        Me.btnBizLogRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Htm
        Me.btnBizLogRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBizLogRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBizLogRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBizLogRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBizLogRefresh.SetFocusMark = True
        Me.btnBizLogRefresh.SetImageXGap = 0
        Me.btnBizLogRefresh.SetImageYGap = 0
        Me.btnBizLogRefresh.SetLeftRounding = True
        Me.btnBizLogRefresh.SetOnOff = True
        Me.btnBizLogRefresh.SetRightRounding = True
        Me.btnBizLogRefresh.SetSubTextMode = False
        Me.btnBizLogRefresh.SetXGap = 0
        Me.btnBizLogRefresh.SetYGap = 0
        Me.btnBizLogRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnBizLogRefresh.TabIndex = 0
        Me.btnBizLogRefresh.Text = " "
        '
        'Label13
        '
        Me.Label13.Image = CType(resources.GetObject("Label13.Image"), System.Drawing.Image)
        Me.Label13.Location = New System.Drawing.Point(400, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(8, 32)
        Me.Label13.TabIndex = 7
        '
        'btnBizLogRemove
        '
        Me.btnBizLogRemove.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Normal
        Me.btnBizLogRemove.fnHelpButton = False
        Me.btnBizLogRemove.fnRightPadding = 0
        Me.btnBizLogRemove.fnSoftButton = True
        Me.btnBizLogRemove.Location = New System.Drawing.Point(224, 8)
        Me.btnBizLogRemove.Name = "btnBizLogRemove"
        Me.btnBizLogRemove.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Htm
        Me.btnBizLogRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBizLogRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBizLogRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBizLogRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBizLogRemove.SetFocusMark = True
        Me.btnBizLogRemove.SetImageXGap = 0
        Me.btnBizLogRemove.SetImageYGap = 0
        Me.btnBizLogRemove.SetLeftRounding = True
        Me.btnBizLogRemove.SetOnOff = True
        Me.btnBizLogRemove.SetRightRounding = True
        Me.btnBizLogRemove.SetSubTextMode = False
        Me.btnBizLogRemove.SetXGap = 0
        Me.btnBizLogRemove.SetYGap = 0
        Me.btnBizLogRemove.Size = New System.Drawing.Size(72, 32)
        Me.btnBizLogRemove.TabIndex = 3
        Me.btnBizLogRemove.Text = "삭제"
        '
        'btnBizLogModify
        '
        Me.btnBizLogModify.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Normal
        Me.btnBizLogModify.fnHelpButton = False
        Me.btnBizLogModify.fnRightPadding = 0
        Me.btnBizLogModify.fnSoftButton = True
        Me.btnBizLogModify.Location = New System.Drawing.Point(144, 8)
        Me.btnBizLogModify.Name = "btnBizLogModify"
        Me.btnBizLogModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Htm
        Me.btnBizLogModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBizLogModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBizLogModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBizLogModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBizLogModify.SetFocusMark = True
        Me.btnBizLogModify.SetImageXGap = 0
        Me.btnBizLogModify.SetImageYGap = 0
        Me.btnBizLogModify.SetLeftRounding = True
        Me.btnBizLogModify.SetOnOff = True
        Me.btnBizLogModify.SetRightRounding = True
        Me.btnBizLogModify.SetSubTextMode = False
        Me.btnBizLogModify.SetXGap = 0
        Me.btnBizLogModify.SetYGap = 0
        Me.btnBizLogModify.Size = New System.Drawing.Size(72, 32)
        Me.btnBizLogModify.TabIndex = 2
        Me.btnBizLogModify.Text = "수정"
        '
        'btnBizLogAdd
        '
        Me.btnBizLogAdd.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Normal
        Me.btnBizLogAdd.fnHelpButton = False
        Me.btnBizLogAdd.fnRightPadding = 0
        Me.btnBizLogAdd.fnSoftButton = True
        Me.btnBizLogAdd.Location = New System.Drawing.Point(64, 8)
        Me.btnBizLogAdd.Name = "btnBizLogAdd"
        Me.btnBizLogAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Htm
        Me.btnBizLogAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBizLogAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBizLogAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBizLogAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBizLogAdd.SetFocusMark = True
        Me.btnBizLogAdd.SetImageXGap = 0
        Me.btnBizLogAdd.SetImageYGap = 0
        Me.btnBizLogAdd.SetLeftRounding = True
        Me.btnBizLogAdd.SetOnOff = True
        Me.btnBizLogAdd.SetRightRounding = True
        Me.btnBizLogAdd.SetSubTextMode = False
        Me.btnBizLogAdd.SetXGap = 0
        Me.btnBizLogAdd.SetYGap = 0
        Me.btnBizLogAdd.Size = New System.Drawing.Size(72, 32)
        Me.btnBizLogAdd.TabIndex = 1
        Me.btnBizLogAdd.Text = "일지 작성"
        '
        'btnBizLogExcel
        '
        Me.btnBizLogExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Group
        Me.btnBizLogExcel.fnHelpButton = False
        Me.btnBizLogExcel.fnRightPadding = 0
        Me.btnBizLogExcel.fnSoftButton = True
        Me.btnBizLogExcel.Location = New System.Drawing.Point(416, 8)
        Me.btnBizLogExcel.Name = "btnBizLogExcel"
        Me.btnBizLogExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Htm
        Me.btnBizLogExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBizLogExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBizLogExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBizLogExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBizLogExcel.SetFocusMark = True
        Me.btnBizLogExcel.SetImageXGap = 0
        Me.btnBizLogExcel.SetImageYGap = 0
        Me.btnBizLogExcel.SetLeftRounding = True
        Me.btnBizLogExcel.SetOnOff = True
        Me.btnBizLogExcel.SetRightRounding = True
        Me.btnBizLogExcel.SetSubTextMode = False
        Me.btnBizLogExcel.SetXGap = 0
        Me.btnBizLogExcel.SetYGap = 0
        Me.btnBizLogExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnBizLogExcel.TabIndex = 8
        Me.btnBizLogExcel.Text = "엑셀"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.RiverPanel3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 34)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.TabPage3.Size = New System.Drawing.Size(1196, 565)
        Me.TabPage3.TabIndex = 4
        Me.TabPage3.Text = "업무메모"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'RiverPanel3
        '
        Me.RiverPanel3.Controls.Add(Me.lvMemo)
        Me.RiverPanel3.Controls.Add(Me.Label7)
        Me.RiverPanel3.Controls.Add(Me.Panel9)
        Me.RiverPanel3.Controls.Add(Me.Panel4)
        Me.RiverPanel3.Controls.Add(Me.Panel5)
        Me.RiverPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel3.fnSetDiameter = 0
        Me.RiverPanel3.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel3.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel3.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel3.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel3.Name = "RiverPanel3"
        Me.RiverPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel3.Size = New System.Drawing.Size(1182, 550)
        Me.RiverPanel3.TabIndex = 0
        '
        'lvMemo
        '
        Me.lvMemo.AllowColumnReorder = True
        Me.lvMemo.AutoNoResult = True
        Me.lvMemo.AutoSort = True
        Me.lvMemo.AutoSortEndUpdate = True
        Me.lvMemo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMemo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader20, Me.ColumnHeader8, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24})
        Me.lvMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMemo.fnSetColumnSizeSaveTF = True
        Me.lvMemo.fnSetCopyTF = True
        Me.lvMemo.fnSetDelTF = True
        Me.lvMemo.fnUseFilterTF = False
        Me.lvMemo.FullRowSelect = True
        Me.lvMemo.GridLines = True
        Me.lvMemo.HideSelection = False
        Me.lvMemo.Location = New System.Drawing.Point(1, 89)
        Me.lvMemo.MultiSelect = False
        Me.lvMemo.Name = "lvMemo"
        Me.lvMemo.Size = New System.Drawing.Size(821, 460)
        Me.lvMemo.TabIndex = 2
        Me.lvMemo.UseCompatibleStateImageBehavior = False
        Me.lvMemo.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "등록 일자"
        Me.ColumnHeader20.Width = 100
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "분류"
        Me.ColumnHeader8.Width = 100
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "내용"
        Me.ColumnHeader21.Width = 400
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "수정"
        Me.ColumnHeader22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "마지막 수정"
        Me.ColumnHeader23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader23.Width = 100
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "중요"
        Me.ColumnHeader24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Gainsboro
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label7.Location = New System.Drawing.Point(822, 89)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(1, 460)
        Me.Label7.TabIndex = 35
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.SystemColors.Info
        Me.Panel9.Controls.Add(Me.txtMemoContents)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel9.Location = New System.Drawing.Point(823, 89)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(8, 8, 0, 8)
        Me.Panel9.Size = New System.Drawing.Size(358, 460)
        Me.Panel9.TabIndex = 5
        '
        'txtMemoContents
        '
        Me.txtMemoContents.BackColor = System.Drawing.SystemColors.Info
        Me.txtMemoContents.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMemoContents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMemoContents.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemoContents.Location = New System.Drawing.Point(8, 8)
        Me.txtMemoContents.Multiline = True
        Me.txtMemoContents.Name = "txtMemoContents"
        Me.txtMemoContents.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMemoContents.Size = New System.Drawing.Size(350, 444)
        Me.txtMemoContents.TabIndex = 3
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel4.Controls.Add(Me.cboMemoGroup)
        Me.Panel4.Controls.Add(Me.btnMemoSearch)
        Me.Panel4.Controls.Add(Me.txtMemoKeyword)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(1, 49)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1180, 40)
        Me.Panel4.TabIndex = 1
        '
        'cboMemoGroup
        '
        Me.cboMemoGroup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemoGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemoGroup.fnSetDefaultTextColor = True
        Me.cboMemoGroup.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemoGroup.ItemHeight = 17
        Me.cboMemoGroup.Location = New System.Drawing.Point(8, 9)
        Me.cboMemoGroup.Name = "cboMemoGroup"
        Me.cboMemoGroup.Size = New System.Drawing.Size(128, 23)
        Me.cboMemoGroup.TabIndex = 0
        '
        'btnMemoSearch
        '
        Me.btnMemoSearch.BackColor = System.Drawing.Color.White
        Me.btnMemoSearch.ForeColor = System.Drawing.Color.Black
        Me.btnMemoSearch.Image = My.Resources.Resources.magnifier
        Me.btnMemoSearch.Location = New System.Drawing.Point(280, 8)
        Me.btnMemoSearch.Name = "btnMemoSearch"
        Me.btnMemoSearch.SetButtonStyle = CType(6, Short)
        Me.btnMemoSearch.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemoSearch.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemoSearch.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemoSearch.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemoSearch.SetFocusMark = True
        Me.btnMemoSearch.SetImageXGap = 0
        Me.btnMemoSearch.SetImageYGap = 0
        Me.btnMemoSearch.SetLeftRounding = True
        Me.btnMemoSearch.SetOnOff = True
        Me.btnMemoSearch.SetRightRounding = True
        Me.btnMemoSearch.SetSubTextMode = False
        Me.btnMemoSearch.SetXGap = 0
        Me.btnMemoSearch.SetYGap = 0
        Me.btnMemoSearch.Size = New System.Drawing.Size(64, 24)
        Me.btnMemoSearch.TabIndex = 2
        Me.btnMemoSearch.Text = "찾기"
        Me.btnMemoSearch.UseVisualStyleBackColor = False
        '
        'txtMemoKeyword
        '
        Me.txtMemoKeyword.BackColor = System.Drawing.Color.White
        Me.txtMemoKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtMemoKeyword.Location = New System.Drawing.Point(144, 9)
        Me.txtMemoKeyword.MaxLength = 40
        Me.txtMemoKeyword.Name = "txtMemoKeyword"
        Me.txtMemoKeyword.SetBackColor = System.Drawing.Color.White
        Me.txtMemoKeyword.SetBackColorChange = True
        Me.txtMemoKeyword.SetEnterToTabTF = False
        Me.txtMemoKeyword.SetForeColor = System.Drawing.Color.Black
        Me.txtMemoKeyword.SetInputAutoComma = False
        Me.txtMemoKeyword.SetInputDecimalPoint = False
        Me.txtMemoKeyword.SetInputMinus = False
        Me.txtMemoKeyword.SetInputNumber = False
        Me.txtMemoKeyword.SetInputPlus = False
        Me.txtMemoKeyword.Size = New System.Drawing.Size(128, 23)
        Me.txtMemoKeyword.TabIndex = 1
        Me.txtMemoKeyword.TextDefault = "검색어"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.btnMemoGroup)
        Me.Panel5.Controls.Add(Me.btnMemoRefresh)
        Me.Panel5.Controls.Add(Me.btnMemoRemove)
        Me.Panel5.Controls.Add(Me.btnMemoModify)
        Me.Panel5.Controls.Add(Me.btnMemoAdd)
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.btnMemoExcel)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(1, 1)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1180, 48)
        Me.Panel5.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.Image = CType(resources.GetObject("Label9.Image"), System.Drawing.Image)
        Me.Label9.Location = New System.Drawing.Point(48, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(8, 32)
        Me.Label9.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.Location = New System.Drawing.Point(304, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(8, 32)
        Me.Label4.TabIndex = 4
        '
        'btnMemoGroup
        '
        Me.btnMemoGroup.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Middle
        Me.btnMemoGroup.fnHelpButton = False
        Me.btnMemoGroup.fnRightPadding = 0
        Me.btnMemoGroup.fnSoftButton = True
        Me.btnMemoGroup.Location = New System.Drawing.Point(320, 8)
        Me.btnMemoGroup.Name = "btnMemoGroup"
        Me.btnMemoGroup.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Htm
        Me.btnMemoGroup.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemoGroup.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemoGroup.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemoGroup.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemoGroup.SetFocusMark = True
        Me.btnMemoGroup.SetImageXGap = 0
        Me.btnMemoGroup.SetImageYGap = 0
        Me.btnMemoGroup.SetLeftRounding = True
        Me.btnMemoGroup.SetOnOff = True
        Me.btnMemoGroup.SetRightRounding = True
        Me.btnMemoGroup.SetSubTextMode = False
        Me.btnMemoGroup.SetXGap = 0
        Me.btnMemoGroup.SetYGap = 0
        Me.btnMemoGroup.Size = New System.Drawing.Size(72, 32)
        Me.btnMemoGroup.TabIndex = 5
        Me.btnMemoGroup.Text = "메모 분류"
        '
        'btnMemoRefresh
        '
        Me.btnMemoRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.left
        Me.btnMemoRefresh.fnHelpButton = False
        Me.btnMemoRefresh.fnRightPadding = 0
        Me.btnMemoRefresh.fnSoftButton = True
        Me.btnMemoRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnMemoRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnMemoRefresh.Name = "btnMemoRefresh"
        Me.btnMemoRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Htm
        Me.btnMemoRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemoRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemoRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemoRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemoRefresh.SetFocusMark = True
        Me.btnMemoRefresh.SetImageXGap = 0
        Me.btnMemoRefresh.SetImageYGap = 0
        Me.btnMemoRefresh.SetLeftRounding = True
        Me.btnMemoRefresh.SetOnOff = True
        Me.btnMemoRefresh.SetRightRounding = True
        Me.btnMemoRefresh.SetSubTextMode = False
        Me.btnMemoRefresh.SetXGap = 0
        Me.btnMemoRefresh.SetYGap = 0
        Me.btnMemoRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnMemoRefresh.TabIndex = 0
        Me.btnMemoRefresh.Text = " "
        '
        'btnMemoRemove
        '
        Me.btnMemoRemove.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Normal
        Me.btnMemoRemove.fnHelpButton = False
        Me.btnMemoRemove.fnRightPadding = 0
        Me.btnMemoRemove.fnSoftButton = True
        Me.btnMemoRemove.Location = New System.Drawing.Point(224, 8)
        Me.btnMemoRemove.Name = "btnMemoRemove"
        Me.btnMemoRemove.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Htm
        Me.btnMemoRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemoRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemoRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemoRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemoRemove.SetFocusMark = True
        Me.btnMemoRemove.SetImageXGap = 0
        Me.btnMemoRemove.SetImageYGap = 0
        Me.btnMemoRemove.SetLeftRounding = True
        Me.btnMemoRemove.SetOnOff = True
        Me.btnMemoRemove.SetRightRounding = True
        Me.btnMemoRemove.SetSubTextMode = False
        Me.btnMemoRemove.SetXGap = 0
        Me.btnMemoRemove.SetYGap = 0
        Me.btnMemoRemove.Size = New System.Drawing.Size(72, 32)
        Me.btnMemoRemove.TabIndex = 3
        Me.btnMemoRemove.Text = "삭제"
        '
        'btnMemoModify
        '
        Me.btnMemoModify.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Normal
        Me.btnMemoModify.fnHelpButton = False
        Me.btnMemoModify.fnRightPadding = 0
        Me.btnMemoModify.fnSoftButton = True
        Me.btnMemoModify.Location = New System.Drawing.Point(144, 8)
        Me.btnMemoModify.Name = "btnMemoModify"
        Me.btnMemoModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Htm
        Me.btnMemoModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemoModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemoModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemoModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemoModify.SetFocusMark = True
        Me.btnMemoModify.SetImageXGap = 0
        Me.btnMemoModify.SetImageYGap = 0
        Me.btnMemoModify.SetLeftRounding = True
        Me.btnMemoModify.SetOnOff = True
        Me.btnMemoModify.SetRightRounding = True
        Me.btnMemoModify.SetSubTextMode = False
        Me.btnMemoModify.SetXGap = 0
        Me.btnMemoModify.SetYGap = 0
        Me.btnMemoModify.Size = New System.Drawing.Size(72, 32)
        Me.btnMemoModify.TabIndex = 2
        Me.btnMemoModify.Text = "수정"
        '
        'btnMemoAdd
        '
        Me.btnMemoAdd.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Normal
        Me.btnMemoAdd.fnHelpButton = False
        Me.btnMemoAdd.fnRightPadding = 0
        Me.btnMemoAdd.fnSoftButton = True
        Me.btnMemoAdd.Location = New System.Drawing.Point(64, 8)
        Me.btnMemoAdd.Name = "btnMemoAdd"
        Me.btnMemoAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Htm
        Me.btnMemoAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemoAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemoAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemoAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemoAdd.SetFocusMark = True
        Me.btnMemoAdd.SetImageXGap = 0
        Me.btnMemoAdd.SetImageYGap = 0
        Me.btnMemoAdd.SetLeftRounding = True
        Me.btnMemoAdd.SetOnOff = True
        Me.btnMemoAdd.SetRightRounding = True
        Me.btnMemoAdd.SetSubTextMode = False
        Me.btnMemoAdd.SetXGap = 0
        Me.btnMemoAdd.SetYGap = 0
        Me.btnMemoAdd.Size = New System.Drawing.Size(72, 32)
        Me.btnMemoAdd.TabIndex = 1
        Me.btnMemoAdd.Text = "새 메모"
        '
        'Label1
        '
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.Location = New System.Drawing.Point(400, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(8, 32)
        Me.Label1.TabIndex = 6
        '
        'btnMemoExcel
        '
        Me.btnMemoExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Group
        Me.btnMemoExcel.fnHelpButton = False
        Me.btnMemoExcel.fnRightPadding = 0
        Me.btnMemoExcel.fnSoftButton = True
        Me.btnMemoExcel.Location = New System.Drawing.Point(416, 8)
        Me.btnMemoExcel.Name = "btnMemoExcel"
        Me.btnMemoExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Htm
        Me.btnMemoExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemoExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemoExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemoExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemoExcel.SetFocusMark = True
        Me.btnMemoExcel.SetImageXGap = 0
        Me.btnMemoExcel.SetImageYGap = 0
        Me.btnMemoExcel.SetLeftRounding = True
        Me.btnMemoExcel.SetOnOff = True
        Me.btnMemoExcel.SetRightRounding = True
        Me.btnMemoExcel.SetSubTextMode = False
        Me.btnMemoExcel.SetXGap = 0
        Me.btnMemoExcel.SetYGap = 0
        Me.btnMemoExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnMemoExcel.TabIndex = 7
        Me.btnMemoExcel.Text = "엑셀"
        '
        'imgNew
        '
        Me.imgNew.ImageStream = CType(resources.GetObject("imgNew.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgNew.TransparentColor = System.Drawing.Color.Transparent
        Me.imgNew.Images.SetKeyName(0, "ic_new.png")
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "요일"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader13.Width = 40
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "시간"
        '
        'ucCommunityList
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.TabControl1)
        Me.DoubleBuffered = True
        Me.Name = "ucCommunityList"
        Me.Controls.SetChildIndex(Me.TabControl1, 0)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.RiverPanel2.ResumeLayout(False)
        Me.RiverPanel4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.tabBizLog.ResumeLayout(False)
        Me.RiverPanel1.ResumeLayout(False)
        Me.pnlSearchOption.ResumeLayout(False)
        Me.pnlSearchOption.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.RiverPanel3.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
