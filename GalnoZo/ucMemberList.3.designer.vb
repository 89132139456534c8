Partial Class ucMemberList
    Inherits uc00UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucMemberList))
        '
        'txtDelayKeyword
        '
        Me.txtDelayKeyword.MaxLength = 40
        Me.txtDelayKeyword.Name = "txtDelayKeyword"
        Me.txtDelayKeyword.SetBackColor = System.Drawing.Color.White
        Me.txtDelayKeyword.SetBackColorChange = True
        Me.txtDelayKeyword.SetEnterToTabTF = False
        Me.txtDelayKeyword.SetForeColor = System.Drawing.Color.Black
        Me.txtDelayKeyword.SetInputAutoComma = False
        Me.txtDelayKeyword.SetInputDecimalPoint = False
        Me.txtDelayKeyword.SetInputMinus = False
        Me.txtDelayKeyword.SetInputNumber = False
        Me.txtDelayKeyword.SetInputPlus = False
        Me.txtDelayKeyword.Size = New System.Drawing.Size(128, 23)
        Me.txtDelayKeyword.TabIndex = 14
        Me.txtDelayKeyword.TextDefault = "검색어"
        '
        'dtpDelayDate
        '
        Me.dtpDelayDate.BackColor = System.Drawing.Color.White
        Me.dtpDelayDate.fnSetFastDateView = True
        Me.dtpDelayDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.modeMonth
        Me.dtpDelayDate.Location = New System.Drawing.Point(8, 8)
        Me.dtpDelayDate.Name = "dtpDelayDate"
        Me.dtpDelayDate.Size = New System.Drawing.Size(408, 25)
        Me.dtpDelayDate.TabIndex = 13
        '
        'cboMemberStatus5
        '
        Me.cboMemberStatus5.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberStatus5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberStatus5.fnSetDefaultTextColor = True
        Me.cboMemberStatus5.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberStatus5.ItemHeight = 17
        Me.cboMemberStatus5.Location = New System.Drawing.Point(416, 9)
        Me.cboMemberStatus5.Name = "cboMemberStatus5"
        Me.cboMemberStatus5.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberStatus5.TabIndex = 12
        '
        'cboMemberGroup5
        '
        Me.cboMemberGroup5.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberGroup5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberGroup5.fnSetDefaultTextColor = True
        Me.cboMemberGroup5.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberGroup5.ItemHeight = 17
        Me.cboMemberGroup5.Location = New System.Drawing.Point(552, 9)
        Me.cboMemberGroup5.Name = "cboMemberGroup5"
        Me.cboMemberGroup5.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberGroup5.TabIndex = 8
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.btnMemberInfoPopupDelay)
        Me.Panel3.Controls.Add(Me.btnDelayPrint)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.btnDelayRemove)
        Me.Panel3.Controls.Add(Me.btnDelayModify)
        Me.Panel3.Controls.Add(Me.btnDelaySms)
        Me.Panel3.Controls.Add(Me.btnDelayRefresh)
        Me.Panel3.Controls.Add(Me.btnDelayExcel)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(1, 1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1180, 48)
        Me.Panel3.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.Image = CType(resources.GetObject("Label14.Image"), System.Drawing.Image)
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(144, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(16, 32)
        Me.Label14.TabIndex = 17
        '
        'btnMemberInfoPopupDelay
        '
        Me.btnMemberInfoPopupDelay.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Modify
        Me.btnMemberInfoPopupDelay.fnHelpButton = False
        Me.btnMemberInfoPopupDelay.fnRightPadding = 0
        Me.btnMemberInfoPopupDelay.fnSoftButton = True
        Me.btnMemberInfoPopupDelay.Image = My.Resources.Resources.application_double
        Me.btnMemberInfoPopupDelay.Location = New System.Drawing.Point(48, 8)
        Me.btnMemberInfoPopupDelay.Name = "btnMemberInfoPopupDelay"
        Me.btnMemberInfoPopupDelay.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.flat
        Me.btnMemberInfoPopupDelay.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberInfoPopupDelay.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberInfoPopupDelay.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberInfoPopupDelay.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberInfoPopupDelay.SetFocusMark = True
        Me.btnMemberInfoPopupDelay.SetImageXGap = 0
        Me.btnMemberInfoPopupDelay.SetImageYGap = 0
        Me.btnMemberInfoPopupDelay.SetLeftRounding = True
        Me.btnMemberInfoPopupDelay.SetOnOff = True
        Me.btnMemberInfoPopupDelay.SetRightRounding = True
        Me.btnMemberInfoPopupDelay.SetSubTextMode = False
        Me.btnMemberInfoPopupDelay.SetXGap = 0
        Me.btnMemberInfoPopupDelay.SetYGap = 0
        Me.btnMemberInfoPopupDelay.Size = New System.Drawing.Size(88, 32)
        Me.btnMemberInfoPopupDelay.TabIndex = 16
        Me.btnMemberInfoPopupDelay.Text = "회원정보"
        '
        'btnDelayPrint
        '
        Me.btnDelayPrint.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Print
        Me.btnDelayPrint.fnHelpButton = False
        Me.btnDelayPrint.fnRightPadding = 0
        Me.btnDelayPrint.fnSoftButton = True
        Me.btnDelayPrint.Location = New System.Drawing.Point(496, 8)
        Me.btnDelayPrint.Name = "btnDelayPrint"
        Me.btnDelayPrint.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.flat
        Me.btnDelayPrint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnDelayPrint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnDelayPrint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnDelayPrint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnDelayPrint.SetFocusMark = True
        Me.btnDelayPrint.SetImageXGap = 0
        Me.btnDelayPrint.SetImageYGap = 0
        Me.btnDelayPrint.SetLeftRounding = True
        Me.btnDelayPrint.SetOnOff = True
        Me.btnDelayPrint.SetRightRounding = True
        Me.btnDelayPrint.SetSubTextMode = False
        Me.btnDelayPrint.SetXGap = 0
        Me.btnDelayPrint.SetYGap = 0
        Me.btnDelayPrint.Size = New System.Drawing.Size(72, 32)
        Me.btnDelayPrint.TabIndex = 15
        Me.btnDelayPrint.Text = "출력"
        '
        'Label1
        '
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.Location = New System.Drawing.Point(320, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(8, 32)
        Me.Label1.TabIndex = 14
        '
        'btnDelayRemove
        '
        Me.btnDelayRemove.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Delete
        Me.btnDelayRemove.fnHelpButton = False
        Me.btnDelayRemove.fnRightPadding = 0
        Me.btnDelayRemove.fnSoftButton = True
        Me.btnDelayRemove.Location = New System.Drawing.Point(240, 8)
        Me.btnDelayRemove.Name = "btnDelayRemove"
        Me.btnDelayRemove.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.flat
        Me.btnDelayRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnDelayRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnDelayRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnDelayRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnDelayRemove.SetFocusMark = True
        Me.btnDelayRemove.SetImageXGap = 0
        Me.btnDelayRemove.SetImageYGap = 0
        Me.btnDelayRemove.SetLeftRounding = True
        Me.btnDelayRemove.SetOnOff = True
        Me.btnDelayRemove.SetRightRounding = True
        Me.btnDelayRemove.SetSubTextMode = False
        Me.btnDelayRemove.SetXGap = 0
        Me.btnDelayRemove.SetYGap = 0
        Me.btnDelayRemove.Size = New System.Drawing.Size(72, 32)
        Me.btnDelayRemove.TabIndex = 13
        Me.btnDelayRemove.Text = "삭제"
        '
        'btnDelayModify
        '
        Me.btnDelayModify.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Delete
        Me.btnDelayModify.fnHelpButton = False
        Me.btnDelayModify.fnRightPadding = 0
        Me.btnDelayModify.fnSoftButton = True
        Me.btnDelayModify.Location = New System.Drawing.Point(160, 8)
        Me.btnDelayModify.Name = "btnDelayModify"
        Me.btnDelayModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.flat
        Me.btnDelayModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnDelayModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnDelayModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnDelayModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnDelayModify.SetFocusMark = True
        Me.btnDelayModify.SetImageXGap = 0
        Me.btnDelayModify.SetImageYGap = 0
        Me.btnDelayModify.SetLeftRounding = True
        Me.btnDelayModify.SetOnOff = True
        Me.btnDelayModify.SetRightRounding = True
        Me.btnDelayModify.SetSubTextMode = False
        Me.btnDelayModify.SetXGap = 0
        Me.btnDelayModify.SetYGap = 0
        Me.btnDelayModify.Size = New System.Drawing.Size(72, 32)
        Me.btnDelayModify.TabIndex = 12
        Me.btnDelayModify.Text = "수정"
        '
        'btnDelaySms
        '
        Me.btnDelaySms.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Print
        Me.btnDelaySms.fnHelpButton = False
        Me.btnDelaySms.fnRightPadding = 0
        Me.btnDelaySms.fnSoftButton = True
        Me.btnDelaySms.Location = New System.Drawing.Point(336, 8)
        Me.btnDelaySms.Name = "btnDelaySms"
        Me.btnDelaySms.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.flat
        Me.btnDelaySms.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnDelaySms.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnDelaySms.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnDelaySms.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnDelaySms.SetFocusMark = True
        Me.btnDelaySms.SetImageXGap = 0
        Me.btnDelaySms.SetImageYGap = 0
        Me.btnDelaySms.SetLeftRounding = True
        Me.btnDelaySms.SetOnOff = True
        Me.btnDelaySms.SetRightRounding = True
        Me.btnDelaySms.SetSubTextMode = False
        Me.btnDelaySms.SetXGap = 0
        Me.btnDelaySms.SetYGap = 0
        Me.btnDelaySms.Size = New System.Drawing.Size(72, 32)
        Me.btnDelaySms.TabIndex = 10
        Me.btnDelaySms.Text = "메시지"
        '
        'btnDelayRefresh
        '
        Me.btnDelayRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Modify
        Me.btnDelayRefresh.fnHelpButton = False
        Me.btnDelayRefresh.fnRightPadding = 0
        Me.btnDelayRefresh.fnSoftButton = True
        Me.btnDelayRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnDelayRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnDelayRefresh.Name = "btnDelayRefresh"
        Me.btnDelayRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.flat
        Me.btnDelayRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnDelayRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnDelayRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnDelayRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnDelayRefresh.SetFocusMark = True
        Me.btnDelayRefresh.SetImageXGap = 0
        Me.btnDelayRefresh.SetImageYGap = 0
        Me.btnDelayRefresh.SetLeftRounding = True
        Me.btnDelayRefresh.SetOnOff = True
        Me.btnDelayRefresh.SetRightRounding = True
        Me.btnDelayRefresh.SetSubTextMode = False
        Me.btnDelayRefresh.SetXGap = 0
        Me.btnDelayRefresh.SetYGap = 0
        Me.btnDelayRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnDelayRefresh.TabIndex = 9
        Me.btnDelayRefresh.Text = " "
        '
        'btnDelayExcel
        '
        Me.btnDelayExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Print
        Me.btnDelayExcel.fnHelpButton = False
        Me.btnDelayExcel.fnRightPadding = 0
        Me.btnDelayExcel.fnSoftButton = True
        Me.btnDelayExcel.Location = New System.Drawing.Point(416, 8)
        Me.btnDelayExcel.Name = "btnDelayExcel"
        Me.btnDelayExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.flat
        Me.btnDelayExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnDelayExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnDelayExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnDelayExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnDelayExcel.SetFocusMark = True
        Me.btnDelayExcel.SetImageXGap = 0
        Me.btnDelayExcel.SetImageYGap = 0
        Me.btnDelayExcel.SetLeftRounding = True
        Me.btnDelayExcel.SetOnOff = True
        Me.btnDelayExcel.SetRightRounding = True
        Me.btnDelayExcel.SetSubTextMode = False
        Me.btnDelayExcel.SetXGap = 0
        Me.btnDelayExcel.SetYGap = 0
        Me.btnDelayExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnDelayExcel.TabIndex = 8
        Me.btnDelayExcel.Text = "엑셀"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.RiverPanel3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 34)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.TabPage3.Size = New System.Drawing.Size(1196, 565)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "기념일 조회"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'RiverPanel3
        '
        Me.RiverPanel3.Controls.Add(Me.lvEvent)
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
        Me.RiverPanel3.TabIndex = 2
        '
        'lvEvent
        '
        Me.lvEvent.AllowColumnReorder = True
        Me.lvEvent.AutoNoResult = True
        Me.lvEvent.AutoSort = True
        Me.lvEvent.AutoSortEndUpdate = True
        Me.lvEvent.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvEvent.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader21, Me.ColumnHeader19, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader82})
        Me.lvEvent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvEvent.fnSetColumnSizeSaveTF = True
        Me.lvEvent.fnSetCopyTF = True
        Me.lvEvent.fnSetDelTF = True
        Me.lvEvent.fnUseFilterTF = False
        Me.lvEvent.FullRowSelect = True
        Me.lvEvent.GridLines = True
        Me.lvEvent.HideSelection = False
        Me.lvEvent.Location = New System.Drawing.Point(1, 89)
        Me.lvEvent.MultiSelect = False
        Me.lvEvent.Name = "lvEvent"
        Me.lvEvent.Size = New System.Drawing.Size(1180, 460)
        Me.lvEvent.TabIndex = 4
        Me.lvEvent.UseCompatibleStateImageBehavior = False
        Me.lvEvent.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "회원번호"
        Me.ColumnHeader21.Width = 80
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "이름"
        Me.ColumnHeader19.Width = 80
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "별명"
        Me.ColumnHeader22.Width = 100
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "휴대폰"
        Me.ColumnHeader23.Width = 100
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "구분"
        Me.ColumnHeader25.Width = 80
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "기념일"
        Me.ColumnHeader26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader26.Width = 100
        '
        'ColumnHeader82
        '
        Me.ColumnHeader82.Text = "회원메모"
        Me.ColumnHeader82.Width = 300
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel4.Controls.Add(Me.btnEventSearch)
        Me.Panel4.Controls.Add(Me.txtEventSearch)
        Me.Panel4.Controls.Add(Me.cboEventMonth)
        Me.Panel4.Controls.Add(Me.cboMemberStatus4)
        Me.Panel4.Controls.Add(Me.cboEventDay)
        Me.Panel4.Controls.Add(Me.cboEventDiv)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(1, 49)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1180, 40)
        Me.Panel4.TabIndex = 3
        '
        'btnEventSearch
        '
        Me.btnEventSearch.BackColor = System.Drawing.Color.White
        Me.btnEventSearch.ForeColor = System.Drawing.Color.Black
        Me.btnEventSearch.Image = My.Resources.Resources.magnifier
        Me.btnEventSearch.Location = New System.Drawing.Point(624, 8)
        Me.btnEventSearch.Name = "btnEventSearch"
        Me.btnEventSearch.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.office2013
        Me.btnEventSearch.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnEventSearch.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnEventSearch.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnEventSearch.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnEventSearch.SetFocusMark = True
        Me.btnEventSearch.SetImageXGap = 0
        Me.btnEventSearch.SetImageYGap = 0
        Me.btnEventSearch.SetLeftRounding = True
        Me.btnEventSearch.SetOnOff = True
        Me.btnEventSearch.SetRightRounding = True
        Me.btnEventSearch.SetSubTextMode = False
        Me.btnEventSearch.SetXGap = 0
        Me.btnEventSearch.SetYGap = 0
        Me.btnEventSearch.Size = New System.Drawing.Size(64, 24)
        Me.btnEventSearch.TabIndex = 19
        Me.btnEventSearch.Text = "찾기"
        Me.btnEventSearch.UseVisualStyleBackColor = False
        '
        'txtEventSearch
        '
        Me.txtEventSearch.BackColor = System.Drawing.Color.White
        Me.txtEventSearch.ForeColor = System.Drawing.Color.Black
        Me.txtEventSearch.Location = New System.Drawing.Point(488, 9)
        Me.txtEventSearch.MaxLength = 40
        Me.txtEventSearch.Name = "txtEventSearch"
        Me.txtEventSearch.SetBackColor = System.Drawing.Color.White
        Me.txtEventSearch.SetBackColorChange = True
        Me.txtEventSearch.SetEnterToTabTF = False
        Me.txtEventSearch.SetForeColor = System.Drawing.Color.Black
        Me.txtEventSearch.SetInputAutoComma = False
        Me.txtEventSearch.SetInputDecimalPoint = False
        Me.txtEventSearch.SetInputMinus = False
        Me.txtEventSearch.SetInputNumber = False
        Me.txtEventSearch.SetInputPlus = False
        Me.txtEventSearch.Size = New System.Drawing.Size(128, 23)
        Me.txtEventSearch.TabIndex = 18
        Me.txtEventSearch.TextDefault = "검색어"
        '
        'cboEventMonth
        '
        Me.cboEventMonth.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboEventMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEventMonth.fnSetDefaultTextColor = True
        Me.cboEventMonth.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboEventMonth.ItemHeight = 17
        Me.cboEventMonth.Location = New System.Drawing.Point(8, 9)
        Me.cboEventMonth.Name = "cboEventMonth"
        Me.cboEventMonth.Size = New System.Drawing.Size(96, 23)
        Me.cboEventMonth.TabIndex = 17
        '
        'cboMemberStatus4
        '
        Me.cboMemberStatus4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberStatus4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberStatus4.fnSetDefaultTextColor = True
        Me.cboMemberStatus4.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberStatus4.ItemHeight = 17
        Me.cboMemberStatus4.Location = New System.Drawing.Point(216, 9)
        Me.cboMemberStatus4.Name = "cboMemberStatus4"
        Me.cboMemberStatus4.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberStatus4.TabIndex = 16
        '
        'cboEventDay
        '
        Me.cboEventDay.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboEventDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEventDay.fnSetDefaultTextColor = True
        Me.cboEventDay.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboEventDay.ItemHeight = 17
        Me.cboEventDay.Location = New System.Drawing.Point(112, 9)
        Me.cboEventDay.Name = "cboEventDay"
        Me.cboEventDay.Size = New System.Drawing.Size(96, 23)
        Me.cboEventDay.TabIndex = 15
        '
        'cboEventDiv
        '
        Me.cboEventDiv.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboEventDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEventDiv.fnSetDefaultTextColor = True
        Me.cboEventDiv.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboEventDiv.ItemHeight = 17
        Me.cboEventDiv.Location = New System.Drawing.Point(352, 9)
        Me.cboEventDiv.Name = "cboEventDiv"
        Me.cboEventDiv.Size = New System.Drawing.Size(128, 23)
        Me.cboEventDiv.TabIndex = 13
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Controls.Add(Me.btnMemberInfoPopupEvent)
        Me.Panel5.Controls.Add(Me.btnPrint4)
        Me.Panel5.Controls.Add(Me.btnEventSmsSend)
        Me.Panel5.Controls.Add(Me.btnEventRefresh)
        Me.Panel5.Controls.Add(Me.btnEventExcel)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(1, 1)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1180, 48)
        Me.Panel5.TabIndex = 2
        '
        'Label15
        '
        Me.Label15.Image = My.Resources.Resources.menu_div
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Location = New System.Drawing.Point(144, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 32)
        Me.Label15.TabIndex = 13
        '
        'btnMemberInfoPopupEvent
        '
        Me.btnMemberInfoPopupEvent.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Modify
        Me.btnMemberInfoPopupEvent.fnHelpButton = False
        Me.btnMemberInfoPopupEvent.fnRightPadding = 0
        Me.btnMemberInfoPopupEvent.fnSoftButton = True
        Me.btnMemberInfoPopupEvent.Image = My.Resources.Resources.application_double
        Me.btnMemberInfoPopupEvent.Location = New System.Drawing.Point(48, 8)
        Me.btnMemberInfoPopupEvent.Name = "btnMemberInfoPopupEvent"
        Me.btnMemberInfoPopupEvent.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.flat
        Me.btnMemberInfoPopupEvent.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberInfoPopupEvent.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberInfoPopupEvent.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberInfoPopupEvent.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberInfoPopupEvent.SetFocusMark = True
        Me.btnMemberInfoPopupEvent.SetImageXGap = 0
        Me.btnMemberInfoPopupEvent.SetImageYGap = 0
        Me.btnMemberInfoPopupEvent.SetLeftRounding = True
        Me.btnMemberInfoPopupEvent.SetOnOff = True
        Me.btnMemberInfoPopupEvent.SetRightRounding = True
        Me.btnMemberInfoPopupEvent.SetSubTextMode = False
        Me.btnMemberInfoPopupEvent.SetXGap = 0
        Me.btnMemberInfoPopupEvent.SetYGap = 0
        Me.btnMemberInfoPopupEvent.Size = New System.Drawing.Size(88, 32)
        Me.btnMemberInfoPopupEvent.TabIndex = 12
        Me.btnMemberInfoPopupEvent.Text = "회원정보"
        '
        'btnPrint4
        '
        Me.btnPrint4.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Print
        Me.btnPrint4.fnHelpButton = False
        Me.btnPrint4.fnRightPadding = 0
        Me.btnPrint4.fnSoftButton = True
        Me.btnPrint4.Location = New System.Drawing.Point(320, 8)
        Me.btnPrint4.Name = "btnPrint4"
        Me.btnPrint4.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.flat
        Me.btnPrint4.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPrint4.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPrint4.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPrint4.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPrint4.SetFocusMark = True
        Me.btnPrint4.SetImageXGap = 0
        Me.btnPrint4.SetImageYGap = 0
        Me.btnPrint4.SetLeftRounding = True
        Me.btnPrint4.SetOnOff = True
        Me.btnPrint4.SetRightRounding = True
        Me.btnPrint4.SetSubTextMode = False
        Me.btnPrint4.SetXGap = 0
        Me.btnPrint4.SetYGap = 0
        Me.btnPrint4.Size = New System.Drawing.Size(72, 32)
        Me.btnPrint4.TabIndex = 11
        Me.btnPrint4.Text = "출력"
        '
        'btnEventSmsSend
        '
        Me.btnEventSmsSend.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Print
        Me.btnEventSmsSend.fnHelpButton = False
        Me.btnEventSmsSend.fnRightPadding = 0
        Me.btnEventSmsSend.fnSoftButton = True
        Me.btnEventSmsSend.Location = New System.Drawing.Point(160, 8)
        Me.btnEventSmsSend.Name = "btnEventSmsSend"
        Me.btnEventSmsSend.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.flat
        Me.btnEventSmsSend.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnEventSmsSend.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnEventSmsSend.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnEventSmsSend.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnEventSmsSend.SetFocusMark = True
        Me.btnEventSmsSend.SetImageXGap = 0
        Me.btnEventSmsSend.SetImageYGap = 0
        Me.btnEventSmsSend.SetLeftRounding = True
        Me.btnEventSmsSend.SetOnOff = True
        Me.btnEventSmsSend.SetRightRounding = True
        Me.btnEventSmsSend.SetSubTextMode = False
        Me.btnEventSmsSend.SetXGap = 0
        Me.btnEventSmsSend.SetYGap = 0
        Me.btnEventSmsSend.Size = New System.Drawing.Size(72, 32)
        Me.btnEventSmsSend.TabIndex = 10
        Me.btnEventSmsSend.Text = "메시지"
        '
        'btnEventRefresh
        '
        Me.btnEventRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Modify
        Me.btnEventRefresh.fnHelpButton = False
        Me.btnEventRefresh.fnRightPadding = 0
        Me.btnEventRefresh.fnSoftButton = True
        Me.btnEventRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnEventRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnEventRefresh.Name = "btnEventRefresh"
        Me.btnEventRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.flat
        Me.btnEventRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnEventRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnEventRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnEventRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnEventRefresh.SetFocusMark = True
        Me.btnEventRefresh.SetImageXGap = 0
        Me.btnEventRefresh.SetImageYGap = 0
        Me.btnEventRefresh.SetLeftRounding = True
        Me.btnEventRefresh.SetOnOff = True
        Me.btnEventRefresh.SetRightRounding = True
        Me.btnEventRefresh.SetSubTextMode = False
        Me.btnEventRefresh.SetXGap = 0
        Me.btnEventRefresh.SetYGap = 0
        Me.btnEventRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnEventRefresh.TabIndex = 9
        Me.btnEventRefresh.Text = " "
        '
        'btnEventExcel
        '
        Me.btnEventExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Print
        Me.btnEventExcel.fnHelpButton = False
        Me.btnEventExcel.fnRightPadding = 0
        Me.btnEventExcel.fnSoftButton = True
        Me.btnEventExcel.Location = New System.Drawing.Point(240, 8)
        Me.btnEventExcel.Name = "btnEventExcel"
        Me.btnEventExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.flat
        Me.btnEventExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnEventExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnEventExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnEventExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnEventExcel.SetFocusMark = True
        Me.btnEventExcel.SetImageXGap = 0
        Me.btnEventExcel.SetImageYGap = 0
        Me.btnEventExcel.SetLeftRounding = True
        Me.btnEventExcel.SetOnOff = True
        Me.btnEventExcel.SetRightRounding = True
        Me.btnEventExcel.SetSubTextMode = False
        Me.btnEventExcel.SetXGap = 0
        Me.btnEventExcel.SetYGap = 0
        Me.btnEventExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnEventExcel.TabIndex = 8
        Me.btnEventExcel.Text = "엑셀"
        '
        'ucMemberList
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.TabControl1)
        Me.DoubleBuffered = True
        Me.Name = "ucMemberList"
        Me.Controls.SetChildIndex(Me.TabControl1, 0)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.RiverPanel6.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.RiverPanel4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.RiverPanel1.ResumeLayout(False)
        Me.pnlSearchOption.ResumeLayout(False)
        Me.pnlSearchOption.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.RiverPanel5.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.RiverPanel7.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.RiverPanel2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.RiverPanel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
