Partial Class ucSms
    Inherits GalnoZo.uc00UserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucSms))
        Dim ChartArea7 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series10 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series11 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series12 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.btnCallRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCallRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCallRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCallRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCallRefresh.SetFocusMark = True
        Me.btnCallRefresh.SetImageXGap = 0
        Me.btnCallRefresh.SetImageYGap = 0
        Me.btnCallRefresh.SetLeftRounding = True
        Me.btnCallRefresh.SetOnOff = True
        Me.btnCallRefresh.SetRightRounding = True
        Me.btnCallRefresh.SetSubTextMode = False
        Me.btnCallRefresh.SetXGap = 0
        Me.btnCallRefresh.SetYGap = 0
        Me.btnCallRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnCallRefresh.TabIndex = 5
        Me.btnCallRefresh.Text = " "
        '
        'Label7
        '
        Me.Label7.Image = CType(resources.GetObject("Label7.Image"), System.Drawing.Image)
        Me.Label7.Location = New System.Drawing.Point(328, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(8, 32)
        Me.Label7.TabIndex = 1
        '
        'btnCallExcel
        '
        Me.btnCallExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.ExcelButton
        Me.btnCallExcel.fnHelpButton = False
        Me.btnCallExcel.fnRightPadding = 0
        Me.btnCallExcel.fnSoftButton = True
        Me.btnCallExcel.Location = New System.Drawing.Point(596, 8)
        Me.btnCallExcel.Name = "btnCallExcel"
        Me.btnCallExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.BtnColor_Type_WhiteSideBoarder
        Me.btnCallExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCallExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCallExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCallExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCallExcel.SetFocusMark = True
        Me.btnCallExcel.SetImageXGap = 0
        Me.btnCallExcel.SetImageYGap = 0
        Me.btnCallExcel.SetLeftRounding = True
        Me.btnCallExcel.SetOnOff = True
        Me.btnCallExcel.SetRightRounding = True
        Me.btnCallExcel.SetSubTextMode = False
        Me.btnCallExcel.SetXGap = 0
        Me.btnCallExcel.SetYGap = 0
        Me.btnCallExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnCallExcel.TabIndex = 3
        Me.btnCallExcel.Text = "엑셀"
        '
        'tabRecordList
        '
        Me.tabRecordList.Controls.Add(Me.RiverPanel13)
        Me.tabRecordList.Location = New System.Drawing.Point(4, 34)
        Me.tabRecordList.Margin = New System.Windows.Forms.Padding(0)
        Me.tabRecordList.Name = "tabRecordList"
        Me.tabRecordList.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabRecordList.Size = New System.Drawing.Size(1408, 625)
        Me.tabRecordList.TabIndex = 7
        Me.tabRecordList.Text = "녹취 현황"
        Me.tabRecordList.UseVisualStyleBackColor = True
        '
        'RiverPanel13
        '
        Me.RiverPanel13.Controls.Add(Me.lvRecordOn)
        Me.RiverPanel13.Controls.Add(Me.statusRecord)
        Me.RiverPanel13.Controls.Add(Me.Panel22)
        Me.RiverPanel13.Controls.Add(Me.Panel23)
        Me.RiverPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel13.fnSetDiameter = 0
        Me.RiverPanel13.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel13.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel13.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel13.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.RiverPanel13.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel13.Name = "RiverPanel13"
        Me.RiverPanel13.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel13.Size = New System.Drawing.Size(1394, 610)
        Me.RiverPanel13.TabIndex = 5
        '
        'lvRecordOn
        '
        Me.lvRecordOn.AllowColumnReorder = True
        Me.lvRecordOn.AutoNoResult = True
        Me.lvRecordOn.AutoSort = False
        Me.lvRecordOn.AutoSortEndUpdate = False
        Me.lvRecordOn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvRecordOn.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader68, Me.ColumnHeader69, Me.ColumnHeader70, Me.ColumnHeader71, Me.ColumnHeader72, Me.ColumnHeader73, Me.ColumnHeader74, Me.ColumnHeader75, Me.ColumnHeader79})
        Me.lvRecordOn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvRecordOn.fnSetColumnSizeSaveTF = False
        Me.lvRecordOn.fnSetCopyTF = True
        Me.lvRecordOn.fnSetDelTF = True
        Me.lvRecordOn.fnUseFilterTF = False
        Me.lvRecordOn.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.lvRecordOn.FullRowSelect = True
        Me.lvRecordOn.GridLines = True
        Me.lvRecordOn.HideSelection = False
        Me.lvRecordOn.Location = New System.Drawing.Point(1, 89)
        Me.lvRecordOn.MultiSelect = False
        Me.lvRecordOn.Name = "lvRecordOn"
        Me.lvRecordOn.Size = New System.Drawing.Size(1392, 497)
        Me.lvRecordOn.TabIndex = 48
        Me.lvRecordOn.UseCompatibleStateImageBehavior = False
        Me.lvRecordOn.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader68
        '
        Me.ColumnHeader68.Text = "구분"
        '
        'ColumnHeader69
        '
        Me.ColumnHeader69.Text = "전화번호"
        Me.ColumnHeader69.Width = 100
        '
        'ColumnHeader70
        '
        Me.ColumnHeader70.Text = "통화시작"
        Me.ColumnHeader70.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader70.Width = 100
        '
        'ColumnHeader71
        '
        Me.ColumnHeader71.Text = "통화종료"
        Me.ColumnHeader71.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader71.Width = 100
        '
        'ColumnHeader72
        '
        Me.ColumnHeader72.Text = "내선번호"
        Me.ColumnHeader72.Width = 100
        '
        'ColumnHeader73
        '
        Me.ColumnHeader73.Text = "회원번호"
        Me.ColumnHeader73.Width = 100
        '
        'ColumnHeader74
        '
        Me.ColumnHeader74.Text = "이름"
        Me.ColumnHeader74.Width = 100
        '
        'ColumnHeader75
        '
        Me.ColumnHeader75.Text = "별명"
        Me.ColumnHeader75.Width = 100
        '
        'ColumnHeader79
        '
        Me.ColumnHeader79.Text = "통화시간"
        Me.ColumnHeader79.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader79.Width = 100
        '
        'statusRecord
        '
        Me.statusRecord.BackColor = System.Drawing.Color.Transparent
        Me.statusRecord.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.statusRecord.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.statusRecord.Location = New System.Drawing.Point(1, 586)
        Me.statusRecord.Name = "statusRecord"
        Me.statusRecord.Size = New System.Drawing.Size(1392, 23)
        Me.statusRecord.TabIndex = 47
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.White
        Me.Panel22.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel22.Controls.Add(Me.chkMemberMatchTF)
        Me.Panel22.Controls.Add(Me.cboRecordRcvDiv)
        Me.Panel22.Controls.Add(Me.RiverButton1)
        Me.Panel22.Controls.Add(Me.txtRecordSearchKeyword)
        Me.Panel22.Controls.Add(Me.dtpRecordDate)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel22.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Panel22.Location = New System.Drawing.Point(1, 49)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(1392, 40)
        Me.Panel22.TabIndex = 29
        '
        'chkMemberMatchTF
        '
        Me.chkMemberMatchTF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkMemberMatchTF.BackColor = System.Drawing.Color.Transparent
        Me.chkMemberMatchTF.Checked = False
        Me.chkMemberMatchTF.EventEnabled = True
        Me.chkMemberMatchTF.fnGetText = "회원 정보 매칭"
        Me.chkMemberMatchTF.Location = New System.Drawing.Point(648, 9)
        Me.chkMemberMatchTF.Name = "chkMemberMatchTF"
        Me.chkMemberMatchTF.Size = New System.Drawing.Size(144, 23)
        Me.chkMemberMatchTF.TabIndex = 62
        '
        'cboRecordRcvDiv
        '
        Me.cboRecordRcvDiv.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboRecordRcvDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRecordRcvDiv.fnSetDefaultTextColor = True
        Me.cboRecordRcvDiv.Font = New System.Drawing.Font("맑은 고딕", 9.75!)
        Me.cboRecordRcvDiv.ItemHeight = 19
        Me.cboRecordRcvDiv.Location = New System.Drawing.Point(312, 8)
        Me.cboRecordRcvDiv.Name = "cboRecordRcvDiv"
        Me.cboRecordRcvDiv.Size = New System.Drawing.Size(120, 25)
        Me.cboRecordRcvDiv.TabIndex = 31
        '
        'RiverButton1
        '
        Me.RiverButton1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RiverButton1.ForeColor = System.Drawing.Color.Black
        Me.RiverButton1.Location = New System.Drawing.Point(576, 8)
        Me.RiverButton1.Name = "RiverButton1"
        Me.RiverButton1.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.BtnColor_Type_LightSearchBlue
        Me.RiverButton1.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.RiverButton1.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.RiverButton1.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.RiverButton1.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.RiverButton1.SetFocusMark = True
        Me.RiverButton1.SetImageXGap = 0
        Me.RiverButton1.SetImageYGap = 0
        Me.RiverButton1.SetLeftRounding = True
        Me.RiverButton1.SetOnOff = True
        Me.RiverButton1.SetRightRounding = True
        Me.RiverButton1.SetSubTextMode = False
        Me.RiverButton1.SetXGap = 0
        Me.RiverButton1.SetYGap = 0
        Me.RiverButton1.Size = New System.Drawing.Size(64, 25)
        Me.RiverButton1.TabIndex = 4
        Me.RiverButton1.Text = "찾기"
        Me.RiverButton1.UseVisualStyleBackColor = False
        '
        'txtRecordSearchKeyword
        '
        Me.txtRecordSearchKeyword.BackColor = System.Drawing.Color.White
        Me.txtRecordSearchKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtRecordSearchKeyword.Location = New System.Drawing.Point(440, 8)
        Me.txtRecordSearchKeyword.MaxLength = 40
        Me.txtRecordSearchKeyword.Name = "txtRecordSearchKeyword"
        Me.txtRecordSearchKeyword.SetBackColor = System.Drawing.Color.White
        Me.txtRecordSearchKeyword.SetBackColorChange = True
        Me.txtRecordSearchKeyword.SetEnterToTabTF = False
        Me.txtRecordSearchKeyword.SetForeColor = System.Drawing.Color.Black
        Me.txtRecordSearchKeyword.SetInputAutoComma = False
        Me.txtRecordSearchKeyword.SetInputDecimalPoint = False
        Me.txtRecordSearchKeyword.SetInputMinus = False
        Me.txtRecordSearchKeyword.SetInputNumber = False
        Me.txtRecordSearchKeyword.SetInputPlus = False
        Me.txtRecordSearchKeyword.Size = New System.Drawing.Size(128, 23)
        Me.txtRecordSearchKeyword.TabIndex = 3
        Me.txtRecordSearchKeyword.TextDefault = "검색어"
        '
        'dtpRecordDate
        '
        Me.dtpRecordDate.BackColor = System.Drawing.Color.White
        Me.dtpRecordDate.fnSetFastDateView = True
        Me.dtpRecordDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.YearQuarterMonthDayTf
        Me.dtpRecordDate.Location = New System.Drawing.Point(8, 8)
        Me.dtpRecordDate.Name = "dtpRecordDate"
        Me.dtpRecordDate.Size = New System.Drawing.Size(408, 25)
        Me.dtpRecordDate.TabIndex = 30
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel23.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel23.Controls.Add(Me.btnRecordStop)
        Me.Panel23.Controls.Add(Me.Label34)
        Me.Panel23.Controls.Add(Me.btnRecordDownload)
        Me.Panel23.Controls.Add(Me.btnRecordCall)
        Me.Panel23.Controls.Add(Me.btnRecordSms)
        Me.Panel23.Controls.Add(Me.Label32)
        Me.Panel23.Controls.Add(Me.RiverButtonTop4)
        Me.Panel23.Controls.Add(Me.btnRecordPlay)
        Me.Panel23.Controls.Add(Me.btnRecordRefresh)
        Me.Panel23.Controls.Add(Me.Label35)
        Me.Panel23.Controls.Add(Me.btnRecordExcel)
        Me.Panel23.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel23.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Panel23.Location = New System.Drawing.Point(1, 1)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(1392, 48)
        Me.Panel23.TabIndex = 28
        '
        'btnRecordStop
        '
        Me.btnRecordStop.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnRecordStop.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.SoftButtonGray
        Me.btnRecordStop.fnHelpButton = False
        Me.btnRecordStop.fnRightPadding = 0
        Me.btnRecordStop.fnSoftButton = True
        Me.btnRecordStop.Location = New System.Drawing.Point(344, 8)
        Me.btnRecordStop.Name = "btnRecordStop"
        Me.btnRecordStop.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.BtnColor_Type_WhiteSideBoarder
        Me.btnRecordStop.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnRecordStop.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnRecordStop.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnRecordStop.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnRecordStop.SetFocusMark = True
        Me.btnRecordStop.SetImageXGap = 0
        Me.btnRecordStop.SetImageYGap = 0
        Me.btnRecordStop.SetLeftRounding = True
        Me.btnRecordStop.SetOnOff = True
        Me.btnRecordStop.SetRightRounding = True
        Me.btnRecordStop.SetSubTextMode = False
        Me.btnRecordStop.SetXGap = 0
        Me.btnRecordStop.SetYGap = 0
        Me.btnRecordStop.Size = New System.Drawing.Size(72, 32)
        Me.btnRecordStop.TabIndex = 35
        Me.btnRecordStop.Text = "■ 중지"
        Me.btnRecordStop.UseVisualStyleBackColor = False
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label34.Image = CType(resources.GetObject("Label34.Image"), System.Drawing.Image)
        Me.Label34.Location = New System.Drawing.Point(248, 8)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(8, 32)
        Me.Label34.TabIndex = 34
        '
        'btnRecordDownload
        '
        Me.btnRecordDownload.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnRecordDownload.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Normal
        Me.btnRecordDownload.fnHelpButton = False
        Me.btnRecordDownload.fnRightPadding = 0
        Me.btnRecordDownload.fnSoftButton = True
        Me.btnRecordDownload.Location = New System.Drawing.Point(160, 8)
        Me.btnRecordDownload.Name = "btnRecordDownload"
        Me.btnRecordDownload.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.BtnColor_Type_WhiteSideBoarder
        Me.btnRecordDownload.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnRecordDownload.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnRecordDownload.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnRecordDownload.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnRecordDownload.SetFocusMark = True
        Me.btnRecordDownload.SetImageXGap = 0
        Me.btnRecordDownload.SetImageYGap = 0
        Me.btnRecordDownload.SetLeftRounding = True
        Me.btnRecordDownload.SetOnOff = True
        Me.btnRecordDownload.SetRightRounding = True
        Me.btnRecordDownload.SetSubTextMode = False
        Me.btnRecordDownload.SetXGap = 0
        Me.btnRecordDownload.SetYGap = 0
        Me.btnRecordDownload.Size = New System.Drawing.Size(80, 32)
        Me.btnRecordDownload.TabIndex = 33
        Me.btnRecordDownload.Text = "파일 저장"
        Me.btnRecordDownload.UseVisualStyleBackColor = False
        '
        'btnRecordCall
        '
        Me.btnRecordCall.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnRecordCall.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.ExcelButton
        Me.btnRecordCall.fnHelpButton = False
        Me.btnRecordCall.fnRightPadding = 8
        Me.btnRecordCall.fnSoftButton = True
        Me.btnRecordCall.Location = New System.Drawing.Point(440, 8)
        Me.btnRecordCall.Name = "btnRecordCall"
        Me.btnRecordCall.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.BtnColor_Type_WhiteSideBoarder
        Me.btnRecordCall.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnRecordCall.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnRecordCall.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnRecordCall.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnRecordCall.SetFocusMark = True
        Me.btnRecordCall.SetImageXGap = 0
        Me.btnRecordCall.SetImageYGap = 0
        Me.btnRecordCall.SetLeftRounding = True
        Me.btnRecordCall.SetOnOff = True
        Me.btnRecordCall.SetRightRounding = True
        Me.btnRecordCall.SetSubTextMode = False
        Me.btnRecordCall.SetXGap = 0
        Me.btnRecordCall.SetYGap = 0
        Me.btnRecordCall.Size = New System.Drawing.Size(80, 32)
        Me.btnRecordCall.TabIndex = 32
        Me.btnRecordCall.Text = "전화걸기"
        Me.btnRecordCall.UseVisualStyleBackColor = False
        '
        'btnRecordSms
        '
        Me.btnRecordSms.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnRecordSms.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.ExcelButton
        Me.btnRecordSms.fnHelpButton = False
        Me.btnRecordSms.fnRightPadding = 8
        Me.btnRecordSms.fnSoftButton = True
        Me.btnRecordSms.Location = New System.Drawing.Point(520, 8)
        Me.btnRecordSms.Name = "btnRecordSms"
        Me.btnRecordSms.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.BtnColor_Type_WhiteSideBoarder
        Me.btnRecordSms.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnRecordSms.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnRecordSms.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnRecordSms.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnRecordSms.SetFocusMark = True
        Me.btnRecordSms.SetImageXGap = 0
        Me.btnRecordSms.SetImageYGap = 0
        Me.btnRecordSms.SetLeftRounding = True
        Me.btnRecordSms.SetOnOff = True
        Me.btnRecordSms.SetRightRounding = True
        Me.btnRecordSms.SetSubTextMode = False
        Me.btnRecordSms.SetXGap = 0
        Me.btnRecordSms.SetYGap = 0
        Me.btnRecordSms.Size = New System.Drawing.Size(80, 32)
        Me.btnRecordSms.TabIndex = 31
        Me.btnRecordSms.Text = "메시지"
        Me.btnRecordSms.UseVisualStyleBackColor = False
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label32.Image = CType(resources.GetObject("Label32.Image"), System.Drawing.Image)
        Me.Label32.Location = New System.Drawing.Point(144, 8)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(8, 32)
        Me.Label32.TabIndex = 28
        '
        'RiverButtonTop4
        '
        Me.RiverButtonTop4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RiverButtonTop4.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.LineButton
        Me.RiverButtonTop4.fnHelpButton = False
        Me.RiverButtonTop4.fnRightPadding = 0
        Me.RiverButtonTop4.fnSoftButton = True
        Me.RiverButtonTop4.Image = My.Resources.Resources.application_double
        Me.RiverButtonTop4.Location = New System.Drawing.Point(48, 8)
        Me.RiverButtonTop4.Name = "RiverButtonTop4"
        Me.RiverButtonTop4.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.BtnColor_Type_WhiteSideBoarder
        Me.RiverButtonTop4.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.RiverButtonTop4.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.RiverButtonTop4.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.RiverButtonTop4.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.RiverButtonTop4.SetFocusMark = True
        Me.RiverButtonTop4.SetImageXGap = 0
        Me.RiverButtonTop4.SetImageYGap = 0
        Me.RiverButtonTop4.SetLeftRounding = True
        Me.RiverButtonTop4.SetOnOff = True
        Me.RiverButtonTop4.SetRightRounding = True
        Me.RiverButtonTop4.SetSubTextMode = False
        Me.RiverButtonTop4.SetXGap = 0
        Me.RiverButtonTop4.SetYGap = 0
        Me.RiverButtonTop4.Size = New System.Drawing.Size(88, 32)
        Me.RiverButtonTop4.TabIndex = 27
        Me.RiverButtonTop4.Text = "회원정보"
        Me.RiverButtonTop4.UseVisualStyleBackColor = False
        '
        'btnRecordPlay
        '
        Me.btnRecordPlay.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnRecordPlay.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.SoftButtonGray
        Me.btnRecordPlay.fnHelpButton = False
        Me.btnRecordPlay.fnRightPadding = 0
        Me.btnRecordPlay.fnSoftButton = True
        Me.btnRecordPlay.Location = New System.Drawing.Point(264, 8)
        Me.btnRecordPlay.Name = "btnRecordPlay"
        Me.btnRecordPlay.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.BtnColor_Type_WhiteSideBoarder
        Me.btnRecordPlay.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnRecordPlay.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnRecordPlay.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnRecordPlay.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnRecordPlay.SetFocusMark = True
        Me.btnRecordPlay.SetImageXGap = 0
        Me.btnRecordPlay.SetImageYGap = 0
        Me.btnRecordPlay.SetLeftRounding = True
        Me.btnRecordPlay.SetOnOff = True
        Me.btnRecordPlay.SetRightRounding = True
        Me.btnRecordPlay.SetSubTextMode = False
        Me.btnRecordPlay.SetXGap = 0
        Me.btnRecordPlay.SetYGap = 0
        Me.btnRecordPlay.Size = New System.Drawing.Size(72, 32)
        Me.btnRecordPlay.TabIndex = 6
        Me.btnRecordPlay.Text = "▶ 재생"
        Me.btnRecordPlay.UseVisualStyleBackColor = False
        '
        'btnRecordRefresh
        '
        Me.btnRecordRefresh.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnRecordRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.LineButton
        Me.btnRecordRefresh.fnHelpButton = False
        Me.btnRecordRefresh.fnRightPadding = 0
        Me.btnRecordRefresh.fnSoftButton = True
        Me.btnRecordRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnRecordRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnRecordRefresh.Name = "btnRecordRefresh"
        Me.btnRecordRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.BtnColor_Type_WhiteSideBoarder
        Me.btnRecordRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnRecordRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnRecordRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnRecordRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnRecordRefresh.SetFocusMark = True
        Me.btnRecordRefresh.SetImageXGap = 0
        Me.btnRecordRefresh.SetImageYGap = 0
        Me.btnRecordRefresh.SetLeftRounding = True
        Me.btnRecordRefresh.SetOnOff = True
        Me.btnRecordRefresh.SetRightRounding = True
        Me.btnRecordRefresh.SetSubTextMode = False
        Me.btnRecordRefresh.SetXGap = 0
        Me.btnRecordRefresh.SetYGap = 0
        Me.btnRecordRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnRecordRefresh.TabIndex = 5
        Me.btnRecordRefresh.Text = " "
        Me.btnRecordRefresh.UseVisualStyleBackColor = False
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label35.Image = CType(resources.GetObject("Label35.Image"), System.Drawing.Image)
        Me.Label35.Location = New System.Drawing.Point(424, 8)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(8, 32)
        Me.Label35.TabIndex = 1
        '
        'btnRecordExcel
        '
        Me.btnRecordExcel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnRecordExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.ExcelButton
        Me.btnRecordExcel.fnHelpButton = False
        Me.btnRecordExcel.fnRightPadding = 0
        Me.btnRecordExcel.fnSoftButton = True
        Me.btnRecordExcel.Location = New System.Drawing.Point(600, 8)
        Me.btnRecordExcel.Name = "btnRecordExcel"
        Me.btnRecordExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.BtnColor_Type_WhiteSideBoarder
        Me.btnRecordExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnRecordExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnRecordExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnRecordExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnRecordExcel.SetFocusMark = True
        Me.btnRecordExcel.SetImageXGap = 0
        Me.btnRecordExcel.SetImageYGap = 0
        Me.btnRecordExcel.SetLeftRounding = True
        Me.btnRecordExcel.SetOnOff = True
        Me.btnRecordExcel.SetRightRounding = True
        Me.btnRecordExcel.SetSubTextMode = False
        Me.btnRecordExcel.SetXGap = 0
        Me.btnRecordExcel.SetYGap = 0
        Me.btnRecordExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnRecordExcel.TabIndex = 3
        Me.btnRecordExcel.Text = "엑셀"
        Me.btnRecordExcel.UseVisualStyleBackColor = False
        '
        'tabCallStatus
        '
        Me.tabCallStatus.BackColor = System.Drawing.Color.White
        Me.tabCallStatus.Controls.Add(Me.RiverPanel7)
        Me.tabCallStatus.Location = New System.Drawing.Point(4, 34)
        Me.tabCallStatus.Margin = New System.Windows.Forms.Padding(0)
        Me.tabCallStatus.Name = "tabCallStatus"
        Me.tabCallStatus.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabCallStatus.Size = New System.Drawing.Size(1408, 625)
        Me.tabCallStatus.TabIndex = 3
        Me.tabCallStatus.Text = "통화 통계"
        '
        'RiverPanel7
        '
        Me.RiverPanel7.Controls.Add(Me.Chart1)
        Me.RiverPanel7.Controls.Add(Me.Label17)
        Me.RiverPanel7.Controls.Add(Me.lvSmsCallStatus)
        Me.RiverPanel7.Controls.Add(Me.Panel9)
        Me.RiverPanel7.Controls.Add(Me.Panel10)
        Me.RiverPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel7.fnSetDiameter = 0
        Me.RiverPanel7.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel7.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel7.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel7.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel7.Name = "RiverPanel7"
        Me.RiverPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel7.Size = New System.Drawing.Size(1394, 610)
        Me.RiverPanel7.TabIndex = 5
        '
        'Chart1
        '
        ChartArea7.AxisX.LineColor = System.Drawing.Color.Gray
        ChartArea7.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea7.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea7.AxisX.MajorTickMark.LineColor = System.Drawing.Color.Gray
        ChartArea7.AxisX.MinorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea7.AxisX.MinorTickMark.LineColor = System.Drawing.Color.Gray
        ChartArea7.AxisX2.LineColor = System.Drawing.Color.Gray
        ChartArea7.AxisX2.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea7.AxisX2.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea7.AxisX2.MajorTickMark.LineColor = System.Drawing.Color.Gray
        ChartArea7.AxisX2.MinorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea7.AxisX2.MinorTickMark.LineColor = System.Drawing.Color.Gray
        ChartArea7.AxisY.LineColor = System.Drawing.Color.Gray
        ChartArea7.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea7.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea7.AxisY.MajorTickMark.LineColor = System.Drawing.Color.Gray
        ChartArea7.AxisY.MinorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea7.AxisY.MinorTickMark.LineColor = System.Drawing.Color.Gray
        ChartArea7.AxisY2.LineColor = System.Drawing.Color.Gray
        ChartArea7.AxisY2.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea7.AxisY2.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea7.AxisY2.MajorTickMark.LineColor = System.Drawing.Color.Gray
        ChartArea7.AxisY2.MinorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea7.AxisY2.MinorTickMark.LineColor = System.Drawing.Color.Gray
        ChartArea7.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea7)
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chart1.Location = New System.Drawing.Point(498, 89)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.None
        Me.Chart1.PaletteCustomColors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(113, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(122, Byte), Integer))}
        Series10.ChartArea = "ChartArea1"
        Series10.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn
        Series10.Legend = "Legend1"
        Series10.Name = "Series1"
        Series11.ChartArea = "ChartArea1"
        Series11.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn
        Series11.Name = "Series2"
        Series12.ChartArea = "ChartArea1"
        Series12.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn
        Series12.Name = "Series3"
        Me.Chart1.Series.Add(Series10)
        Me.Chart1.Series.Add(Series11)
        Me.Chart1.Series.Add(Series12)
        Me.Chart1.Size = New System.Drawing.Size(895, 520)
        Me.Chart1.TabIndex = 2
        Me.Chart1.Text = "차트"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Gainsboro
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label17.Location = New System.Drawing.Point(497, 89)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(1, 520)
        Me.Label17.TabIndex = 38
        '
        'lvSmsCallStatus
        '
        Me.lvSmsCallStatus.AllowColumnReorder = True
        Me.lvSmsCallStatus.AutoNoResult = False
        Me.lvSmsCallStatus.AutoSort = True
        Me.lvSmsCallStatus.AutoSortEndUpdate = True
        Me.lvSmsCallStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvSmsCallStatus.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader36, Me.ColumnHeader37, Me.ColumnHeader38, Me.ColumnHeader39, Me.ColumnHeader40, Me.ColumnHeader41, Me.ColumnHeader42})
        Me.lvSmsCallStatus.Dock = System.Windows.Forms.DockStyle.Left
        Me.lvSmsCallStatus.fnSetColumnSizeSaveTF = True
        Me.lvSmsCallStatus.fnSetCopyTF = True
        Me.lvSmsCallStatus.fnSetDelTF = True
        Me.lvSmsCallStatus.fnUseFilterTF = False
        Me.lvSmsCallStatus.FullRowSelect = True
        Me.lvSmsCallStatus.GridLines = True
        Me.lvSmsCallStatus.HideSelection = False
        Me.lvSmsCallStatus.Location = New System.Drawing.Point(1, 89)
        Me.lvSmsCallStatus.Name = "lvSmsCallStatus"
        Me.lvSmsCallStatus.Size = New System.Drawing.Size(496, 520)
        Me.lvSmsCallStatus.TabIndex = 30
        Me.lvSmsCallStatus.UseCompatibleStateImageBehavior = False
        Me.lvSmsCallStatus.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "일자"
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "수신"
        Me.ColumnHeader37.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "발신"
        Me.ColumnHeader38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Text = "부재"
        Me.ColumnHeader39.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = "전체"
        Me.ColumnHeader40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader41
        '
        Me.ColumnHeader41.Text = "통화(분)"
        Me.ColumnHeader41.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader41.Width = 80
        '
        'ColumnHeader42
        '
        Me.ColumnHeader42.Text = "평균(분)"
        Me.ColumnHeader42.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader42.Width = 80
        '
        'Panel9
        '
        Me.Panel9.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel9.Controls.Add(Me.dtpCallStatusDate)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(1, 49)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1392, 40)
        Me.Panel9.TabIndex = 29
        '
        'dtpCallStatusDate
        '
        Me.dtpCallStatusDate.BackColor = System.Drawing.Color.White
        Me.dtpCallStatusDate.fnSetFastDateView = True
        Me.dtpCallStatusDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.YearMonthTerm
        Me.dtpCallStatusDate.Location = New System.Drawing.Point(8, 8)
        Me.dtpCallStatusDate.Name = "dtpCallStatusDate"
        Me.dtpCallStatusDate.Size = New System.Drawing.Size(304, 25)
        Me.dtpCallStatusDate.TabIndex = 31
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel10.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel10.Controls.Add(Me.Label10)
        Me.Panel10.Controls.Add(Me.btnCallStatusExcel)
        Me.Panel10.Controls.Add(Me.btnCallStatusRefresh)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(1, 1)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(1392, 48)
        Me.Panel10.TabIndex = 28
        '
        'Label10
        '
        Me.Label10.Image = My.Resources.Resources.menu_div
        Me.Label10.Location = New System.Drawing.Point(48, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(8, 32)
        Me.Label10.TabIndex = 9
        '
        'btnCallStatusExcel
        '
        Me.btnCallStatusExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.ExcelButton
        Me.btnCallStatusExcel.fnHelpButton = False
        Me.btnCallStatusExcel.fnRightPadding = 0
        Me.btnCallStatusExcel.fnSoftButton = True
        Me.btnCallStatusExcel.Location = New System.Drawing.Point(64, 8)
        Me.btnCallStatusExcel.Name = "btnCallStatusExcel"
        Me.btnCallStatusExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.BtnColor_Type_WhiteSideBoarder
        Me.btnCallStatusExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCallStatusExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCallStatusExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCallStatusExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCallStatusExcel.SetFocusMark = True
        Me.btnCallStatusExcel.SetImageXGap = 0
        Me.btnCallStatusExcel.SetImageYGap = 0
        Me.btnCallStatusExcel.SetLeftRounding = True
        Me.btnCallStatusExcel.SetOnOff = True
        Me.btnCallStatusExcel.SetRightRounding = True
        Me.btnCallStatusExcel.SetSubTextMode = False
        Me.btnCallStatusExcel.SetXGap = 0
        Me.btnCallStatusExcel.SetYGap = 0
        Me.btnCallStatusExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnCallStatusExcel.TabIndex = 8
        Me.btnCallStatusExcel.Text = "엑셀"
        '
        'btnCallStatusRefresh
        '
        Me.btnCallStatusRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.LineButton
        Me.btnCallStatusRefresh.fnHelpButton = False
        Me.btnCallStatusRefresh.fnRightPadding = 0
        Me.btnCallStatusRefresh.fnSoftButton = True
        Me.btnCallStatusRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnCallStatusRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnCallStatusRefresh.Name = "btnCallStatusRefresh"
        Me.btnCallStatusRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.BtnColor_Type_WhiteSideBoarder
        Me.btnCallStatusRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCallStatusRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCallStatusRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCallStatusRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCallStatusRefresh.SetFocusMark = True
        Me.btnCallStatusRefresh.SetImageXGap = 0
        Me.btnCallStatusRefresh.SetImageYGap = 0
        Me.btnCallStatusRefresh.SetLeftRounding = True
        Me.btnCallStatusRefresh.SetOnOff = True
        Me.btnCallStatusRefresh.SetRightRounding = True
        Me.btnCallStatusRefresh.SetSubTextMode = False
        Me.btnCallStatusRefresh.SetXGap = 0
        Me.btnCallStatusRefresh.SetYGap = 0
        Me.btnCallStatusRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnCallStatusRefresh.TabIndex = 5
        Me.btnCallStatusRefresh.Text = " "
        '
        'tabFaxList
        '
        Me.tabFaxList.Controls.Add(Me.RiverPanel9)
        Me.tabFaxList.Location = New System.Drawing.Point(4, 34)
        Me.tabFaxList.Margin = New System.Windows.Forms.Padding(0)
        Me.tabFaxList.Name = "tabFaxList"
        Me.tabFaxList.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabFaxList.Size = New System.Drawing.Size(1408, 625)
        Me.tabFaxList.TabIndex = 5
        Me.tabFaxList.Text = "팩스 현황"
        Me.tabFaxList.UseVisualStyleBackColor = True
        '
        'RiverPanel9
        '
        Me.RiverPanel9.Controls.Add(Me.lvSmsFaxList)
        Me.RiverPanel9.Controls.Add(Me.statusFax)
        Me.RiverPanel9.Controls.Add(Me.Panel11)
        Me.RiverPanel9.Controls.Add(Me.Panel12)
        Me.RiverPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel9.fnSetDiameter = 0
        Me.RiverPanel9.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel9.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel9.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel9.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.RiverPanel9.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel9.Name = "RiverPanel9"
        Me.RiverPanel9.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel9.Size = New System.Drawing.Size(1394, 610)
        Me.RiverPanel9.TabIndex = 3
        '
        'lvSmsFaxList
        '
        Me.lvSmsFaxList.AllowColumnReorder = True
        Me.lvSmsFaxList.AutoNoResult = True
        Me.lvSmsFaxList.AutoSort = True
        Me.lvSmsFaxList.AutoSortEndUpdate = True
        Me.lvSmsFaxList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvSmsFaxList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader43, Me.ColumnHeader44, Me.chMemberNameFax, Me.chFaxFax, Me.ColumnHeader46, Me.ColumnHeader47, Me.ColumnHeader50, Me.ColumnHeader49})
        Me.lvSmsFaxList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvSmsFaxList.fnSetColumnSizeSaveTF = True
        Me.lvSmsFaxList.fnSetCopyTF = True
        Me.lvSmsFaxList.fnSetDelTF = True
        Me.lvSmsFaxList.fnUseFilterTF = False
        Me.lvSmsFaxList.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.lvSmsFaxList.FullRowSelect = True
        Me.lvSmsFaxList.GridLines = True
        Me.lvSmsFaxList.HideSelection = False
        Me.lvSmsFaxList.Location = New System.Drawing.Point(1, 89)
        Me.lvSmsFaxList.Name = "lvSmsFaxList"
        Me.lvSmsFaxList.Size = New System.Drawing.Size(1392, 497)
        Me.lvSmsFaxList.TabIndex = 30
        Me.lvSmsFaxList.UseCompatibleStateImageBehavior = False
        Me.lvSmsFaxList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader43
        '
        Me.ColumnHeader43.Text = "일자"
        Me.ColumnHeader43.Width = 100
        '
        'ColumnHeader44
        '
        Me.ColumnHeader44.Text = "시간"
        Me.ColumnHeader44.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader44.Width = 80
        '
        'chMemberNameFax
        '
        Me.chMemberNameFax.Text = "이름"
        Me.chMemberNameFax.Width = 80
        '
        'chFaxFax
        '
        Me.chFaxFax.Text = "팩스번호"
        Me.chFaxFax.Width = 100
        '
        'ColumnHeader46
        '
        Me.ColumnHeader46.Text = "팩스제목"
        Me.ColumnHeader46.Width = 200
        '
        'ColumnHeader47
        '
        Me.ColumnHeader47.Text = "전송결과"
        Me.ColumnHeader47.Width = 200
        '
        'ColumnHeader50
        '
        Me.ColumnHeader50.Text = "첨부파일"
        Me.ColumnHeader50.Width = 200
        '
        'ColumnHeader49
        '
        Me.ColumnHeader49.Text = "발송번호"
        Me.ColumnHeader49.Width = 100
        '
        'statusFax
        '
        Me.statusFax.BackColor = System.Drawing.Color.Transparent
        Me.statusFax.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.statusFax.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.statusFax.Location = New System.Drawing.Point(1, 586)
        Me.statusFax.Name = "statusFax"
        Me.statusFax.Size = New System.Drawing.Size(1392, 23)
        Me.statusFax.TabIndex = 46
        '
        'Panel11
        '
        Me.Panel11.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel11.Controls.Add(Me.dtpFaxFade)
        Me.Panel11.Controls.Add(Me.btnFaxSearch)
        Me.Panel11.Controls.Add(Me.txtFaxKeyword)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Panel11.Location = New System.Drawing.Point(1, 49)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(1392, 40)
        Me.Panel11.TabIndex = 29
        '
        'dtpFaxFade
        '
        Me.dtpFaxFade.BackColor = System.Drawing.Color.White
        Me.dtpFaxFade.fnSetFastDateView = True
        Me.dtpFaxFade.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.YearMonth
        Me.dtpFaxFade.Location = New System.Drawing.Point(8, 8)
        Me.dtpFaxFade.Name = "dtpFaxFade"
        Me.dtpFaxFade.Size = New System.Drawing.Size(304, 25)
        Me.dtpFaxFade.TabIndex = 31
        '
        'btnFaxSearch
        '
        Me.btnFaxSearch.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnFaxSearch.ForeColor = System.Drawing.Color.Black
        Me.btnFaxSearch.Image = My.Resources.Resources.magnifier
        Me.btnFaxSearch.Location = New System.Drawing.Point(448, 8)
        Me.btnFaxSearch.Name = "btnFaxSearch"
        Me.btnFaxSearch.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.BtnColor_Type_LightSearchBlue
        Me.btnFaxSearch.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnFaxSearch.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnFaxSearch.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnFaxSearch.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnFaxSearch.SetFocusMark = True
        Me.btnFaxSearch.SetImageXGap = 0
        Me.btnFaxSearch.SetImageYGap = 0
        Me.btnFaxSearch.SetLeftRounding = True
        Me.btnFaxSearch.SetOnOff = True
        Me.btnFaxSearch.SetRightRounding = True
        Me.btnFaxSearch.SetSubTextMode = False
        Me.btnFaxSearch.SetXGap = 0
        Me.btnFaxSearch.SetYGap = 0
        Me.btnFaxSearch.Size = New System.Drawing.Size(64, 25)
        Me.btnFaxSearch.TabIndex = 4
        Me.btnFaxSearch.Text = "찾기"
        Me.btnFaxSearch.UseVisualStyleBackColor = False
        '
        'txtFaxKeyword
        '
        Me.txtFaxKeyword.BackColor = System.Drawing.Color.White
        Me.txtFaxKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtFaxKeyword.Location = New System.Drawing.Point(312, 8)
        Me.txtFaxKeyword.MaxLength = 40
        Me.txtFaxKeyword.Name = "txtFaxKeyword"
        Me.txtFaxKeyword.SetBackColor = System.Drawing.Color.White
        Me.txtFaxKeyword.SetBackColorChange = True
        Me.txtFaxKeyword.SetEnterToTabTF = False
        Me.txtFaxKeyword.SetForeColor = System.Drawing.Color.Black
        Me.txtFaxKeyword.SetInputAutoComma = False
        Me.txtFaxKeyword.SetInputDecimalPoint = False
        Me.txtFaxKeyword.SetInputMinus = False
        Me.txtFaxKeyword.SetInputNumber = False
        Me.txtFaxKeyword.SetInputPlus = False
        Me.txtFaxKeyword.Size = New System.Drawing.Size(128, 23)
        Me.txtFaxKeyword.TabIndex = 3
        Me.txtFaxKeyword.TextDefault = "검색어"
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.DarkGray
        Me.Panel12.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel12.Controls.Add(Me.btnFaxMemberPopup)
        Me.Panel12.Controls.Add(Me.Label24)
        Me.Panel12.Controls.Add(Me.Label23)
        Me.Panel12.Controls.Add(Me.btnFaxDetail)
        Me.Panel12.Controls.Add(Me.btnFaxCancel)
    End Sub

End Class
