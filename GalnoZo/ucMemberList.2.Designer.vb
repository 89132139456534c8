Partial Class ucMemberList
    Inherits GalnoZo.uc00UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucMemberList))
        Me.btnMemberExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberExcel.SetFocusMark = True
        Me.btnMemberExcel.SetImageXGap = 0
        Me.btnMemberExcel.SetImageYGap = 0
        Me.btnMemberExcel.SetLeftRounding = True
        Me.btnMemberExcel.SetOnOff = True
        Me.btnMemberExcel.SetRightRounding = True
        Me.btnMemberExcel.SetSubTextMode = False
        Me.btnMemberExcel.SetXGap = 0
        Me.btnMemberExcel.SetYGap = 0
        Me.btnMemberExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnMemberExcel.TabIndex = 10
        Me.btnMemberExcel.Text = "엑셀"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.RiverPanel5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 34)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.TabPage5.Size = New System.Drawing.Size(1196, 565)
        Me.TabPage5.TabIndex = 5
        Me.TabPage5.Text = "직장 정보"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'RiverPanel5
        '
        Me.RiverPanel5.Controls.Add(Me.lvMemberCompany)
        Me.RiverPanel5.Controls.Add(Me.Panel8)
        Me.RiverPanel5.Controls.Add(Me.Panel9)
        Me.RiverPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel5.fnSetDiameter = 0
        Me.RiverPanel5.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel5.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel5.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel5.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel5.Name = "RiverPanel5"
        Me.RiverPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel5.Size = New System.Drawing.Size(1182, 550)
        Me.RiverPanel5.TabIndex = 1
        '
        'lvMemberCompany
        '
        Me.lvMemberCompany.AllowColumnReorder = True
        Me.lvMemberCompany.AutoNoResult = True
        Me.lvMemberCompany.AutoSort = True
        Me.lvMemberCompany.AutoSortEndUpdate = True
        Me.lvMemberCompany.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMemberCompany.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader24, Me.ColumnHeader53, Me.ColumnHeader54, Me.ColumnHeader55, Me.ColumnHeader67, Me.ColumnHeader56, Me.ColumnHeader57, Me.ColumnHeader58, Me.ColumnHeader59, Me.ColumnHeader60, Me.ColumnHeader61})
        Me.lvMemberCompany.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMemberCompany.fnSetColumnSizeSaveTF = True
        Me.lvMemberCompany.fnSetCopyTF = True
        Me.lvMemberCompany.fnSetDelTF = True
        Me.lvMemberCompany.fnUseFilterTF = False
        Me.lvMemberCompany.FullRowSelect = True
        Me.lvMemberCompany.GridLines = True
        Me.lvMemberCompany.HideSelection = False
        Me.lvMemberCompany.Location = New System.Drawing.Point(1, 89)
        Me.lvMemberCompany.MultiSelect = False
        Me.lvMemberCompany.Name = "lvMemberCompany"
        Me.lvMemberCompany.Size = New System.Drawing.Size(1180, 460)
        Me.lvMemberCompany.TabIndex = 4
        Me.lvMemberCompany.UseCompatibleStateImageBehavior = False
        Me.lvMemberCompany.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "회원번호"
        Me.ColumnHeader24.Width = 80
        '
        'ColumnHeader53
        '
        Me.ColumnHeader53.Text = "이름"
        Me.ColumnHeader53.Width = 80
        '
        'ColumnHeader54
        '
        Me.ColumnHeader54.Text = "별명"
        Me.ColumnHeader54.Width = 100
        '
        'ColumnHeader55
        '
        Me.ColumnHeader55.Text = "성별"
        '
        'ColumnHeader67
        '
        Me.ColumnHeader67.Text = "직업"
        Me.ColumnHeader67.Width = 120
        '
        'ColumnHeader56
        '
        Me.ColumnHeader56.Text = "직장명"
        Me.ColumnHeader56.Width = 120
        '
        'ColumnHeader57
        '
        Me.ColumnHeader57.Text = "부서"
        Me.ColumnHeader57.Width = 100
        '
        'ColumnHeader58
        '
        Me.ColumnHeader58.Text = "직급"
        Me.ColumnHeader58.Width = 100
        '
        'ColumnHeader59
        '
        Me.ColumnHeader59.Text = "전화"
        Me.ColumnHeader59.Width = 100
        '
        'ColumnHeader60
        '
        Me.ColumnHeader60.Text = "팩스"
        Me.ColumnHeader60.Width = 100
        '
        'ColumnHeader61
        '
        Me.ColumnHeader61.Text = "주소"
        Me.ColumnHeader61.Width = 300
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel8.Controls.Add(Me.cboMemberStatus2)
        Me.Panel8.Controls.Add(Me.btnKeywordSearch)
        Me.Panel8.Controls.Add(Me.txtSearchKeyword)
        Me.Panel8.Controls.Add(Me.cboMemberGroup3)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(1, 49)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1180, 40)
        Me.Panel8.TabIndex = 3
        '
        'cboMemberStatus2
        '
        Me.cboMemberStatus2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberStatus2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberStatus2.fnSetDefaultTextColor = True
        Me.cboMemberStatus2.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberStatus2.ItemHeight = 17
        Me.cboMemberStatus2.Location = New System.Drawing.Point(8, 9)
        Me.cboMemberStatus2.Name = "cboMemberStatus2"
        Me.cboMemberStatus2.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberStatus2.TabIndex = 9
        '
        'btnKeywordSearch
        '
        Me.btnKeywordSearch.BackColor = System.Drawing.Color.White
        Me.btnKeywordSearch.ForeColor = System.Drawing.Color.Black
        Me.btnKeywordSearch.Image = My.Resources.Resources.magnifier
        Me.btnKeywordSearch.Location = New System.Drawing.Point(416, 8)
        Me.btnKeywordSearch.Name = "btnKeywordSearch"
        Me.btnKeywordSearch.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Single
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
        Me.btnKeywordSearch.TabIndex = 4
        Me.btnKeywordSearch.Text = "찾기"
        Me.btnKeywordSearch.UseVisualStyleBackColor = False
        '
        'txtSearchKeyword
        '
        Me.txtSearchKeyword.BackColor = System.Drawing.Color.White
        Me.txtSearchKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtSearchKeyword.Location = New System.Drawing.Point(280, 9)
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
        Me.txtSearchKeyword.TabIndex = 3
        Me.txtSearchKeyword.TextDefault = "검색어"
        '
        'cboMemberGroup3
        '
        Me.cboMemberGroup3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberGroup3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberGroup3.fnSetDefaultTextColor = True
        Me.cboMemberGroup3.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberGroup3.ItemHeight = 17
        Me.cboMemberGroup3.Location = New System.Drawing.Point(144, 9)
        Me.cboMemberGroup3.Name = "cboMemberGroup3"
        Me.cboMemberGroup3.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberGroup3.TabIndex = 0
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel9.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel9.Controls.Add(Me.btnCompanySms)
        Me.Panel9.Controls.Add(Me.Label11)
        Me.Panel9.Controls.Add(Me.btnMemberInfoPopupCompany)
        Me.Panel9.Controls.Add(Me.btnPrint2)
        Me.Panel9.Controls.Add(Me.btnCompanyRefresh)
        Me.Panel9.Controls.Add(Me.btnCompanyModify)
        Me.Panel9.Controls.Add(Me.Label5)
        Me.Panel9.Controls.Add(Me.btnCompanyExcel)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(1, 1)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1180, 48)
        Me.Panel9.TabIndex = 2
        '
        'btnCompanySms
        '
        Me.btnCompanySms.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnCompanySms.fnHelpButton = False
        Me.btnCompanySms.fnRightPadding = 0
        Me.btnCompanySms.fnSoftButton = True
        Me.btnCompanySms.Location = New System.Drawing.Point(256, 8)
        Me.btnCompanySms.Name = "btnCompanySms"
        Me.btnCompanySms.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Default
        Me.btnCompanySms.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCompanySms.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCompanySms.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCompanySms.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCompanySms.SetFocusMark = True
        Me.btnCompanySms.SetImageXGap = 0
        Me.btnCompanySms.SetImageYGap = 0
        Me.btnCompanySms.SetLeftRounding = True
        Me.btnCompanySms.SetOnOff = True
        Me.btnCompanySms.SetRightRounding = True
        Me.btnCompanySms.SetSubTextMode = False
        Me.btnCompanySms.SetXGap = 0
        Me.btnCompanySms.SetYGap = 0
        Me.btnCompanySms.Size = New System.Drawing.Size(72, 32)
        Me.btnCompanySms.TabIndex = 13
        Me.btnCompanySms.Text = "메시지"
        '
        'Label11
        '
        Me.Label11.Image = CType(resources.GetObject("Label11.Image"), System.Drawing.Image)
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Location = New System.Drawing.Point(144, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(16, 32)
        Me.Label11.TabIndex = 12
        '
        'btnMemberInfoPopupCompany
        '
        Me.btnMemberInfoPopupCompany.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnOrange
        Me.btnMemberInfoPopupCompany.fnHelpButton = False
        Me.btnMemberInfoPopupCompany.fnRightPadding = 0
        Me.btnMemberInfoPopupCompany.fnSoftButton = True
        Me.btnMemberInfoPopupCompany.Image = My.Resources.Resources.application_double
        Me.btnMemberInfoPopupCompany.Location = New System.Drawing.Point(48, 8)
        Me.btnMemberInfoPopupCompany.Name = "btnMemberInfoPopupCompany"
        Me.btnMemberInfoPopupCompany.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Default
        Me.btnMemberInfoPopupCompany.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberInfoPopupCompany.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberInfoPopupCompany.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberInfoPopupCompany.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberInfoPopupCompany.SetFocusMark = True
        Me.btnMemberInfoPopupCompany.SetImageXGap = 0
        Me.btnMemberInfoPopupCompany.SetImageYGap = 0
        Me.btnMemberInfoPopupCompany.SetLeftRounding = True
        Me.btnMemberInfoPopupCompany.SetOnOff = True
        Me.btnMemberInfoPopupCompany.SetRightRounding = True
        Me.btnMemberInfoPopupCompany.SetSubTextMode = False
        Me.btnMemberInfoPopupCompany.SetXGap = 0
        Me.btnMemberInfoPopupCompany.SetYGap = 0
        Me.btnMemberInfoPopupCompany.Size = New System.Drawing.Size(88, 32)
        Me.btnMemberInfoPopupCompany.TabIndex = 11
        Me.btnMemberInfoPopupCompany.Text = "회원정보"
        '
        'btnPrint2
        '
        Me.btnPrint2.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnPrint2.fnHelpButton = False
        Me.btnPrint2.fnRightPadding = 0
        Me.btnPrint2.fnSoftButton = True
        Me.btnPrint2.Location = New System.Drawing.Point(416, 8)
        Me.btnPrint2.Name = "btnPrint2"
        Me.btnPrint2.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Default
        Me.btnPrint2.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPrint2.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPrint2.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPrint2.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPrint2.SetFocusMark = True
        Me.btnPrint2.SetImageXGap = 0
        Me.btnPrint2.SetImageYGap = 0
        Me.btnPrint2.SetLeftRounding = True
        Me.btnPrint2.SetOnOff = True
        Me.btnPrint2.SetRightRounding = True
        Me.btnPrint2.SetSubTextMode = False
        Me.btnPrint2.SetXGap = 0
        Me.btnPrint2.SetYGap = 0
        Me.btnPrint2.Size = New System.Drawing.Size(72, 32)
        Me.btnPrint2.TabIndex = 10
        Me.btnPrint2.Text = "출력"
        '
        'btnCompanyRefresh
        '
        Me.btnCompanyRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnOrange
        Me.btnCompanyRefresh.fnHelpButton = False
        Me.btnCompanyRefresh.fnRightPadding = 0
        Me.btnCompanyRefresh.fnSoftButton = True
        Me.btnCompanyRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnCompanyRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnCompanyRefresh.Name = "btnCompanyRefresh"
        Me.btnCompanyRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Default
        Me.btnCompanyRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCompanyRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCompanyRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCompanyRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCompanyRefresh.SetFocusMark = True
        Me.btnCompanyRefresh.SetImageXGap = 0
        Me.btnCompanyRefresh.SetImageYGap = 0
        Me.btnCompanyRefresh.SetLeftRounding = True
        Me.btnCompanyRefresh.SetOnOff = True
        Me.btnCompanyRefresh.SetRightRounding = True
        Me.btnCompanyRefresh.SetSubTextMode = False
        Me.btnCompanyRefresh.SetXGap = 0
        Me.btnCompanyRefresh.SetYGap = 0
        Me.btnCompanyRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnCompanyRefresh.TabIndex = 9
        Me.btnCompanyRefresh.Text = " "
        '
        'btnCompanyModify
        '
        Me.btnCompanyModify.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnCompanyModify.fnHelpButton = False
        Me.btnCompanyModify.fnRightPadding = 0
        Me.btnCompanyModify.fnSoftButton = True
        Me.btnCompanyModify.Location = New System.Drawing.Point(160, 8)
        Me.btnCompanyModify.Name = "btnCompanyModify"
        Me.btnCompanyModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Default
        Me.btnCompanyModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCompanyModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCompanyModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCompanyModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCompanyModify.SetFocusMark = True
        Me.btnCompanyModify.SetImageXGap = 0
        Me.btnCompanyModify.SetImageYGap = 0
        Me.btnCompanyModify.SetLeftRounding = True
        Me.btnCompanyModify.SetOnOff = True
        Me.btnCompanyModify.SetRightRounding = True
        Me.btnCompanyModify.SetSubTextMode = False
        Me.btnCompanyModify.SetXGap = 0
        Me.btnCompanyModify.SetYGap = 0
        Me.btnCompanyModify.Size = New System.Drawing.Size(72, 32)
        Me.btnCompanyModify.TabIndex = 1
        Me.btnCompanyModify.Text = "정보 수정"
        '
        'Label5
        '
        Me.Label5.Image = CType(resources.GetObject("Label5.Image"), System.Drawing.Image)
        Me.Label5.Location = New System.Drawing.Point(240, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(8, 32)
        Me.Label5.TabIndex = 3
        '
        'btnCompanyExcel
        '
        Me.btnCompanyExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnCompanyExcel.fnHelpButton = False
        Me.btnCompanyExcel.fnRightPadding = 0
        Me.btnCompanyExcel.fnSoftButton = True
        Me.btnCompanyExcel.Location = New System.Drawing.Point(336, 8)
        Me.btnCompanyExcel.Name = "btnCompanyExcel"
        Me.btnCompanyExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Default
        Me.btnCompanyExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCompanyExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCompanyExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCompanyExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCompanyExcel.SetFocusMark = True
        Me.btnCompanyExcel.SetImageXGap = 0
        Me.btnCompanyExcel.SetImageYGap = 0
        Me.btnCompanyExcel.SetLeftRounding = True
        Me.btnCompanyExcel.SetOnOff = True
        Me.btnCompanyExcel.SetRightRounding = True
        Me.btnCompanyExcel.SetSubTextMode = False
        Me.btnCompanyExcel.SetXGap = 0
        Me.btnCompanyExcel.SetYGap = 0
        Me.btnCompanyExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnCompanyExcel.TabIndex = 8
        Me.btnCompanyExcel.Text = "엑셀"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.RiverPanel7)
        Me.TabPage7.Location = New System.Drawing.Point(4, 34)
        Me.TabPage7.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.TabPage7.Size = New System.Drawing.Size(1196, 565)
        Me.TabPage7.TabIndex = 9
        Me.TabPage7.Text = "장기 결석"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'RiverPanel7
        '
        Me.RiverPanel7.Controls.Add(Me.lvMemberAbsent)
        Me.RiverPanel7.Controls.Add(Me.Panel12)
        Me.RiverPanel7.Controls.Add(Me.Panel13)
        Me.RiverPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel7.fnSetDiameter = 0
        Me.RiverPanel7.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel7.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel7.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel7.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel7.Name = "RiverPanel7"
        Me.RiverPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel7.Size = New System.Drawing.Size(1182, 550)
        Me.RiverPanel7.TabIndex = 2
        '
        'lvMemberAbsent
        '
        Me.lvMemberAbsent.AllowColumnReorder = True
        Me.lvMemberAbsent.AutoNoResult = True
        Me.lvMemberAbsent.AutoSort = True
        Me.lvMemberAbsent.AutoSortEndUpdate = True
        Me.lvMemberAbsent.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMemberAbsent.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader44, Me.ColumnHeader45, Me.ColumnHeader46, Me.ColumnHeader47, Me.ColumnHeader48, Me.ColumnHeader49, Me.ColumnHeader50, Me.ColumnHeader51, Me.ColumnHeader52, Me.ColumnHeader64, Me.ColumnHeader80, Me.ColumnHeader81})
        Me.lvMemberAbsent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMemberAbsent.fnSetColumnSizeSaveTF = True
        Me.lvMemberAbsent.fnSetCopyTF = True
        Me.lvMemberAbsent.fnSetDelTF = True
        Me.lvMemberAbsent.fnUseFilterTF = False
        Me.lvMemberAbsent.FullRowSelect = True
        Me.lvMemberAbsent.GridLines = True
        Me.lvMemberAbsent.HideSelection = False
        Me.lvMemberAbsent.Location = New System.Drawing.Point(1, 89)
        Me.lvMemberAbsent.Name = "lvMemberAbsent"
        Me.lvMemberAbsent.Size = New System.Drawing.Size(1180, 460)
        Me.lvMemberAbsent.TabIndex = 4
        Me.lvMemberAbsent.UseCompatibleStateImageBehavior = False
        Me.lvMemberAbsent.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader44
        '
        Me.ColumnHeader44.Text = "회원번호"
        Me.ColumnHeader44.Width = 80
        '
        'ColumnHeader45
        '
        Me.ColumnHeader45.Text = "이름"
        Me.ColumnHeader45.Width = 80
        '
        'ColumnHeader46
        '
        Me.ColumnHeader46.Text = "별명"
        Me.ColumnHeader46.Width = 100
        '
        'ColumnHeader47
        '
        Me.ColumnHeader47.Text = "그룹"
        Me.ColumnHeader47.Width = 80
        '
        'ColumnHeader48
        '
        Me.ColumnHeader48.Text = "성별"
        '
        'ColumnHeader49
        '
        Me.ColumnHeader49.Text = "연령대"
        Me.ColumnHeader49.Width = 80
        '
        'ColumnHeader50
        '
        Me.ColumnHeader50.Text = "휴대폰"
        Me.ColumnHeader50.Width = 100
        '
        'ColumnHeader51
        '
        Me.ColumnHeader51.Text = "이메일"
        Me.ColumnHeader51.Width = 100
        '
        'ColumnHeader52
        '
        Me.ColumnHeader52.Text = "프로그램"
        Me.ColumnHeader52.Width = 150
        '
        'ColumnHeader64
        '
        Me.ColumnHeader64.Text = "만기일자"
        Me.ColumnHeader64.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader64.Width = 100
        '
        'ColumnHeader80
        '
        Me.ColumnHeader80.Text = "남은횟수"
        Me.ColumnHeader80.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader80.Width = 80
        '
        'ColumnHeader81
        '
        Me.ColumnHeader81.Text = "마지막출입"
        Me.ColumnHeader81.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader81.Width = 100
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.White
        Me.Panel12.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel12.Controls.Add(Me.cboAbsentDay)
        Me.Panel12.Controls.Add(Me.btnMemberSearch7)
        Me.Panel12.Controls.Add(Me.txtMemberSearch7)
        Me.Panel12.Controls.Add(Me.cboUserName7)
        Me.Panel12.Controls.Add(Me.cboGender7)
        Me.Panel12.Controls.Add(Me.cboAgeRange7)
        Me.Panel12.Controls.Add(Me.cboMemberGroup7)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(1, 49)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(1180, 40)
        Me.Panel12.TabIndex = 3
        '
        'cboAbsentDay
        '
        Me.cboAbsentDay.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboAbsentDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAbsentDay.fnSetDefaultTextColor = True
        Me.cboAbsentDay.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboAbsentDay.ItemHeight = 17
        Me.cboAbsentDay.Location = New System.Drawing.Point(8, 9)
        Me.cboAbsentDay.Name = "cboAbsentDay"
        Me.cboAbsentDay.Size = New System.Drawing.Size(128, 23)
        Me.cboAbsentDay.TabIndex = 12
        '
        'btnMemberSearch7
        '
        Me.btnMemberSearch7.BackColor = System.Drawing.Color.White
        Me.btnMemberSearch7.ForeColor = System.Drawing.Color.Black
        Me.btnMemberSearch7.Image = My.Resources.Resources.magnifier
        Me.btnMemberSearch7.Location = New System.Drawing.Point(824, 8)
        Me.btnMemberSearch7.Name = "btnMemberSearch7"
        Me.btnMemberSearch7.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Single
        Me.btnMemberSearch7.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberSearch7.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberSearch7.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberSearch7.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberSearch7.SetFocusMark = True
        Me.btnMemberSearch7.SetImageXGap = 0
        Me.btnMemberSearch7.SetImageYGap = 0
        Me.btnMemberSearch7.SetLeftRounding = True
        Me.btnMemberSearch7.SetOnOff = True
        Me.btnMemberSearch7.SetRightRounding = True
        Me.btnMemberSearch7.SetSubTextMode = False
        Me.btnMemberSearch7.SetXGap = 0
        Me.btnMemberSearch7.SetYGap = 0
        Me.btnMemberSearch7.Size = New System.Drawing.Size(64, 24)
        Me.btnMemberSearch7.TabIndex = 11
        Me.btnMemberSearch7.Text = "찾기"
        Me.btnMemberSearch7.UseVisualStyleBackColor = False
        '
        'txtMemberSearch7
        '
        Me.txtMemberSearch7.BackColor = System.Drawing.Color.White
        Me.txtMemberSearch7.ForeColor = System.Drawing.Color.Black
        Me.txtMemberSearch7.Location = New System.Drawing.Point(688, 9)
        Me.txtMemberSearch7.MaxLength = 40
        Me.txtMemberSearch7.Name = "txtMemberSearch7"
        Me.txtMemberSearch7.SetBackColor = System.Drawing.Color.White
        Me.txtMemberSearch7.SetBackColorChange = True
        Me.txtMemberSearch7.SetEnterToTabTF = False
        Me.txtMemberSearch7.SetForeColor = System.Drawing.Color.Black
        Me.txtMemberSearch7.SetInputAutoComma = False
        Me.txtMemberSearch7.SetInputDecimalPoint = False
        Me.txtMemberSearch7.SetInputMinus = False
        Me.txtMemberSearch7.SetInputNumber = False
        Me.txtMemberSearch7.SetInputPlus = False
        Me.txtMemberSearch7.Size = New System.Drawing.Size(128, 23)
        Me.txtMemberSearch7.TabIndex = 10
        Me.txtMemberSearch7.TextDefault = "검색어"
        '
        'cboUserName7
        '
        Me.cboUserName7.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboUserName7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUserName7.fnSetDefaultTextColor = True
        Me.cboUserName7.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboUserName7.ItemHeight = 17
        Me.cboUserName7.Location = New System.Drawing.Point(280, 9)
        Me.cboUserName7.Name = "cboUserName7"
        Me.cboUserName7.Size = New System.Drawing.Size(128, 23)
        Me.cboUserName7.TabIndex = 7
        '
        'cboGender7
        '
        Me.cboGender7.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboGender7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGender7.fnSetDefaultTextColor = True
        Me.cboGender7.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboGender7.ItemHeight = 17
        Me.cboGender7.Location = New System.Drawing.Point(552, 9)
        Me.cboGender7.Name = "cboGender7"
        Me.cboGender7.Size = New System.Drawing.Size(128, 23)
        Me.cboGender7.TabIndex = 9
        '
        'cboAgeRange7
        '
        Me.cboAgeRange7.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboAgeRange7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAgeRange7.fnSetDefaultTextColor = True
        Me.cboAgeRange7.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboAgeRange7.ItemHeight = 17
        Me.cboAgeRange7.Location = New System.Drawing.Point(416, 9)
        Me.cboAgeRange7.Name = "cboAgeRange7"
        Me.cboAgeRange7.Size = New System.Drawing.Size(128, 23)
        Me.cboAgeRange7.TabIndex = 8
        '
        'cboMemberGroup7
        '
        Me.cboMemberGroup7.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberGroup7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberGroup7.fnSetDefaultTextColor = True
        Me.cboMemberGroup7.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberGroup7.ItemHeight = 17
        Me.cboMemberGroup7.Location = New System.Drawing.Point(144, 9)
        Me.cboMemberGroup7.Name = "cboMemberGroup7"
        Me.cboMemberGroup7.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberGroup7.TabIndex = 6
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel13.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel13.Controls.Add(Me.Label12)
        Me.Panel13.Controls.Add(Me.btnMemberInfoPopupAbsent)
        Me.Panel13.Controls.Add(Me.btnAbsentSmsSend)
        Me.Panel13.Controls.Add(Me.btnAbsentPrint)
        Me.Panel13.Controls.Add(Me.btnAbsentRefresh)
        Me.Panel13.Controls.Add(Me.btnAbsentMemberModify)
        Me.Panel13.Controls.Add(Me.Label7)
        Me.Panel13.Controls.Add(Me.btnAbsentExcel)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(1, 1)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(1180, 48)
        Me.Panel13.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.Image = CType(resources.GetObject("Label12.Image"), System.Drawing.Image)
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Location = New System.Drawing.Point(144, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(16, 32)
        Me.Label12.TabIndex = 13
        '
        'btnMemberInfoPopupAbsent
        '
        Me.btnMemberInfoPopupAbsent.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnOrange
        Me.btnMemberInfoPopupAbsent.fnHelpButton = False
        Me.btnMemberInfoPopupAbsent.fnRightPadding = 0
        Me.btnMemberInfoPopupAbsent.fnSoftButton = True
        Me.btnMemberInfoPopupAbsent.Image = My.Resources.Resources.application_double
        Me.btnMemberInfoPopupAbsent.Location = New System.Drawing.Point(48, 8)
        Me.btnMemberInfoPopupAbsent.Name = "btnMemberInfoPopupAbsent"
        Me.btnMemberInfoPopupAbsent.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Default
        Me.btnMemberInfoPopupAbsent.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberInfoPopupAbsent.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberInfoPopupAbsent.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberInfoPopupAbsent.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberInfoPopupAbsent.SetFocusMark = True
        Me.btnMemberInfoPopupAbsent.SetImageXGap = 0
        Me.btnMemberInfoPopupAbsent.SetImageYGap = 0
        Me.btnMemberInfoPopupAbsent.SetLeftRounding = True
        Me.btnMemberInfoPopupAbsent.SetOnOff = True
        Me.btnMemberInfoPopupAbsent.SetRightRounding = True
        Me.btnMemberInfoPopupAbsent.SetSubTextMode = False
        Me.btnMemberInfoPopupAbsent.SetXGap = 0
        Me.btnMemberInfoPopupAbsent.SetYGap = 0
        Me.btnMemberInfoPopupAbsent.Size = New System.Drawing.Size(88, 32)
        Me.btnMemberInfoPopupAbsent.TabIndex = 12
        Me.btnMemberInfoPopupAbsent.Text = "회원정보"
        '
        'btnAbsentSmsSend
        '
        Me.btnAbsentSmsSend.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnAbsentSmsSend.fnHelpButton = False
        Me.btnAbsentSmsSend.fnRightPadding = 0
        Me.btnAbsentSmsSend.fnSoftButton = True
        Me.btnAbsentSmsSend.Location = New System.Drawing.Point(256, 8)
        Me.btnAbsentSmsSend.Name = "btnAbsentSmsSend"
        Me.btnAbsentSmsSend.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Default
        Me.btnAbsentSmsSend.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnAbsentSmsSend.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnAbsentSmsSend.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnAbsentSmsSend.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnAbsentSmsSend.SetFocusMark = True
        Me.btnAbsentSmsSend.SetImageXGap = 0
        Me.btnAbsentSmsSend.SetImageYGap = 0
        Me.btnAbsentSmsSend.SetLeftRounding = True
        Me.btnAbsentSmsSend.SetOnOff = True
        Me.btnAbsentSmsSend.SetRightRounding = True
        Me.btnAbsentSmsSend.SetSubTextMode = False
        Me.btnAbsentSmsSend.SetXGap = 0
        Me.btnAbsentSmsSend.SetYGap = 0
        Me.btnAbsentSmsSend.Size = New System.Drawing.Size(72, 32)
        Me.btnAbsentSmsSend.TabIndex = 11
        Me.btnAbsentSmsSend.Text = "메시지"
        '
        'btnAbsentPrint
        '
        Me.btnAbsentPrint.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnAbsentPrint.fnHelpButton = False
        Me.btnAbsentPrint.fnRightPadding = 0
        Me.btnAbsentPrint.fnSoftButton = True
        Me.btnAbsentPrint.Location = New System.Drawing.Point(416, 8)
        Me.btnAbsentPrint.Name = "btnAbsentPrint"
        Me.btnAbsentPrint.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Default
        Me.btnAbsentPrint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnAbsentPrint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnAbsentPrint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnAbsentPrint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnAbsentPrint.SetFocusMark = True
        Me.btnAbsentPrint.SetImageXGap = 0
        Me.btnAbsentPrint.SetImageYGap = 0
        Me.btnAbsentPrint.SetLeftRounding = True
        Me.btnAbsentPrint.SetOnOff = True
        Me.btnAbsentPrint.SetRightRounding = True
        Me.btnAbsentPrint.SetSubTextMode = False
        Me.btnAbsentPrint.SetXGap = 0
        Me.btnAbsentPrint.SetYGap = 0
        Me.btnAbsentPrint.Size = New System.Drawing.Size(72, 32)
        Me.btnAbsentPrint.TabIndex = 10
        Me.btnAbsentPrint.Text = "출력"
        '
        'btnAbsentRefresh
        '
        Me.btnAbsentRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnOrange
        Me.btnAbsentRefresh.fnHelpButton = False
        Me.btnAbsentRefresh.fnRightPadding = 0
        Me.btnAbsentRefresh.fnSoftButton = True
        Me.btnAbsentRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnAbsentRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnAbsentRefresh.Name = "btnAbsentRefresh"
        Me.btnAbsentRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Default
        Me.btnAbsentRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnAbsentRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnAbsentRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnAbsentRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnAbsentRefresh.SetFocusMark = True
        Me.btnAbsentRefresh.SetImageXGap = 0
        Me.btnAbsentRefresh.SetImageYGap = 0
        Me.btnAbsentRefresh.SetLeftRounding = True
        Me.btnAbsentRefresh.SetOnOff = True
        Me.btnAbsentRefresh.SetRightRounding = True
        Me.btnAbsentRefresh.SetSubTextMode = False
        Me.btnAbsentRefresh.SetXGap = 0
        Me.btnAbsentRefresh.SetYGap = 0
        Me.btnAbsentRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnAbsentRefresh.TabIndex = 9
        Me.btnAbsentRefresh.Text = " "
        '
        'btnAbsentMemberModify
        '
        Me.btnAbsentMemberModify.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnAbsentMemberModify.fnHelpButton = False
        Me.btnAbsentMemberModify.fnRightPadding = 0
        Me.btnAbsentMemberModify.fnSoftButton = True
        Me.btnAbsentMemberModify.Location = New System.Drawing.Point(160, 8)
        Me.btnAbsentMemberModify.Name = "btnAbsentMemberModify"
        Me.btnAbsentMemberModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Default
        Me.btnAbsentMemberModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnAbsentMemberModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnAbsentMemberModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnAbsentMemberModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnAbsentMemberModify.SetFocusMark = True
        Me.btnAbsentMemberModify.SetImageXGap = 0
        Me.btnAbsentMemberModify.SetImageYGap = 0
        Me.btnAbsentMemberModify.SetLeftRounding = True
        Me.btnAbsentMemberModify.SetOnOff = True
        Me.btnAbsentMemberModify.SetRightRounding = True
        Me.btnAbsentMemberModify.SetSubTextMode = False
        Me.btnAbsentMemberModify.SetXGap = 0
        Me.btnAbsentMemberModify.SetYGap = 0
        Me.btnAbsentMemberModify.Size = New System.Drawing.Size(72, 32)
        Me.btnAbsentMemberModify.TabIndex = 1
        Me.btnAbsentMemberModify.Text = "정보 수정"
        '
        'Label7
        '
        Me.Label7.Image = CType(resources.GetObject("Label7.Image"), System.Drawing.Image)
        Me.Label7.Location = New System.Drawing.Point(240, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(8, 32)
        Me.Label7.TabIndex = 3
        '
        'btnAbsentExcel
        '
        Me.btnAbsentExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnGreenDark
        Me.btnAbsentExcel.fnHelpButton = False
        Me.btnAbsentExcel.fnRightPadding = 0
        Me.btnAbsentExcel.fnSoftButton = True
        Me.btnAbsentExcel.Location = New System.Drawing.Point(336, 8)
        Me.btnAbsentExcel.Name = "btnAbsentExcel"
        Me.btnAbsentExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Default
        Me.btnAbsentExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnAbsentExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnAbsentExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnAbsentExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnAbsentExcel.SetFocusMark = True
        Me.btnAbsentExcel.SetImageXGap = 0
        Me.btnAbsentExcel.SetImageYGap = 0
        Me.btnAbsentExcel.SetLeftRounding = True
        Me.btnAbsentExcel.SetOnOff = True
        Me.btnAbsentExcel.SetRightRounding = True
        Me.btnAbsentExcel.SetSubTextMode = False
        Me.btnAbsentExcel.SetXGap = 0
        Me.btnAbsentExcel.SetYGap = 0
        Me.btnAbsentExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnAbsentExcel.TabIndex = 8
        Me.btnAbsentExcel.Text = "엑셀"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.RiverPanel2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.TabPage2.Size = New System.Drawing.Size(1196, 565)
        Me.TabPage2.TabIndex = 6
        Me.TabPage2.Text = "연기 현황"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'RiverPanel2
        '
        Me.RiverPanel2.Controls.Add(Me.lvMemberDelay)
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
        Me.RiverPanel2.TabIndex = 4
        '
        'lvMemberDelay
        '
        Me.lvMemberDelay.AllowColumnReorder = True
        Me.lvMemberDelay.AutoNoResult = True
        Me.lvMemberDelay.AutoSort = True
        Me.lvMemberDelay.AutoSortEndUpdate = True
        Me.lvMemberDelay.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMemberDelay.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader20, Me.ColumnHeader33, Me.ColumnHeader34, Me.ColumnHeader35, Me.ColumnHeader36, Me.ColumnHeader37, Me.ColumnHeader38, Me.ColumnHeader68, Me.ColumnHeader69})
        Me.lvMemberDelay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMemberDelay.fnSetColumnSizeSaveTF = True
        Me.lvMemberDelay.fnSetCopyTF = True
        Me.lvMemberDelay.fnSetDelTF = True
        Me.lvMemberDelay.fnUseFilterTF = False
        Me.lvMemberDelay.FullRowSelect = True
        Me.lvMemberDelay.GridLines = True
        Me.lvMemberDelay.HideSelection = False
        Me.lvMemberDelay.Location = New System.Drawing.Point(1, 89)
        Me.lvMemberDelay.MultiSelect = False
        Me.lvMemberDelay.Name = "lvMemberDelay"
        Me.lvMemberDelay.Size = New System.Drawing.Size(1180, 460)
        Me.lvMemberDelay.TabIndex = 5
        Me.lvMemberDelay.UseCompatibleStateImageBehavior = False
        Me.lvMemberDelay.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "회원번호"
        Me.ColumnHeader13.Width = 80
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "이름"
        Me.ColumnHeader14.Width = 80
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "별명"
        Me.ColumnHeader17.Width = 100
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "성별"
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "휴대폰"
        Me.ColumnHeader20.Width = 100
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "신청일자"
        Me.ColumnHeader33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader33.Width = 100
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "프로그램"
        Me.ColumnHeader34.Width = 150
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "구분"
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "사유"
        Me.ColumnHeader36.Width = 150
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "연기시작"
        Me.ColumnHeader37.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader37.Width = 100
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "연기종료"
        Me.ColumnHeader38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader38.Width = 100
        '
        'ColumnHeader68
        '
        Me.ColumnHeader68.Text = "기간"
        Me.ColumnHeader68.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader69
        '
        Me.ColumnHeader69.Text = "메모"
        Me.ColumnHeader69.Width = 200
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel2.Controls.Add(Me.btnDelayKeyword)
        Me.Panel2.Controls.Add(Me.txtDelayKeyword)
        Me.Panel2.Controls.Add(Me.dtpDelayDate)
        Me.Panel2.Controls.Add(Me.cboMemberStatus5)
        Me.Panel2.Controls.Add(Me.cboMemberGroup5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(1, 49)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1180, 40)
        Me.Panel2.TabIndex = 3
        '
        'btnDelayKeyword
        '
        Me.btnDelayKeyword.BackColor = System.Drawing.Color.White
        Me.btnDelayKeyword.ForeColor = System.Drawing.Color.Black
        Me.btnDelayKeyword.Image = My.Resources.Resources.magnifier
        Me.btnDelayKeyword.Location = New System.Drawing.Point(824, 8)
        Me.btnDelayKeyword.Name = "btnDelayKeyword"
        Me.btnDelayKeyword.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Single
        Me.btnDelayKeyword.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnDelayKeyword.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnDelayKeyword.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnDelayKeyword.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnDelayKeyword.SetFocusMark = True
        Me.btnDelayKeyword.SetImageXGap = 0
        Me.btnDelayKeyword.SetImageYGap = 0
        Me.btnDelayKeyword.SetLeftRounding = True
        Me.btnDelayKeyword.SetOnOff = True
        Me.btnDelayKeyword.SetRightRounding = True
        Me.btnDelayKeyword.SetSubTextMode = False
        Me.btnDelayKeyword.SetXGap = 0
        Me.btnDelayKeyword.SetYGap = 0
        Me.btnDelayKeyword.Size = New System.Drawing.Size(64, 24)
        Me.btnDelayKeyword.TabIndex = 15
        Me.btnDelayKeyword.Text = "찾기"
        Me.btnDelayKeyword.UseVisualStyleBackColor = False
        '
        'txtDelayKeyword
        '
        Me.txtDelayKeyword.BackColor = System.Drawing.Color.White
        Me.txtDelayKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtDelayKeyword.Location = New System.Drawing.Point(688, 9)

    End Sub
End Class
