Partial Class ucPaymentList
    Inherits GalnoZo.uc00UserControl

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    'Form 디자이너에서 코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.btnRefundPrint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnRefundPrint.SetFocusMark = True
        Me.btnRefundPrint.SetImageXGap = 0
        Me.btnRefundPrint.SetImageYGap = 0
        Me.btnRefundPrint.SetLeftRounding = True
        Me.btnRefundPrint.SetOnOff = True
        Me.btnRefundPrint.SetRightRounding = True
        Me.btnRefundPrint.SetSubTextMode = False
        Me.btnRefundPrint.SetXGap = 0
        Me.btnRefundPrint.SetYGap = 0
        Me.btnRefundPrint.Size = New System.Drawing.Size(72, 32)
        Me.btnRefundPrint.TabIndex = 4
        Me.btnRefundPrint.Text = "출력"
        Me.Label1.Image = Global.GalnoZo.My.Resources.Resources.menu_div
        Me.Label1.Location = New System.Drawing.Point(144, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(8, 32)
        Me.Label1.TabIndex = 2
        Me.btnRefundExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Basic
        Me.btnRefundExcel.fnHelpButton = False
        Me.btnRefundExcel.fnRightPadding = 0
        Me.btnRefundExcel.fnSoftButton = True
        Me.btnRefundExcel.Location = New System.Drawing.Point(320, 8)
        Me.btnRefundExcel.Name = "btnRefundExcel"
        Me.btnRefundExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Black
        Me.btnRefundExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnRefundExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnRefundExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnRefundExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnRefundExcel.SetFocusMark = True
        Me.btnRefundExcel.SetImageXGap = 0
        Me.btnRefundExcel.SetImageYGap = 0
        Me.btnRefundExcel.SetLeftRounding = True
        Me.btnRefundExcel.SetOnOff = True
        Me.btnRefundExcel.SetRightRounding = True
        Me.btnRefundExcel.SetSubTextMode = False
        Me.btnRefundExcel.SetXGap = 0
        Me.btnRefundExcel.SetYGap = 0
        Me.btnRefundExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnRefundExcel.TabIndex = 3
        Me.btnRefundExcel.Text = "엑셀"
        Me.btnRefundRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Refresh
        Me.btnRefundRefresh.fnHelpButton = False
        Me.btnRefundRefresh.fnRightPadding = 0
        Me.btnRefundRefresh.fnSoftButton = True
        Me.btnRefundRefresh.Image = Global.GalnoZo.My.Resources.Resources.arrow_refresh
        Me.btnRefundRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnRefundRefresh.Name = "btnRefundRefresh"
        Me.btnRefundRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Black
        Me.btnRefundRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnRefundRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnRefundRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnRefundRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnRefundRefresh.SetFocusMark = True
        Me.btnRefundRefresh.SetImageXGap = 0
        Me.btnRefundRefresh.SetImageYGap = 0
        Me.btnRefundRefresh.SetLeftRounding = True
        Me.btnRefundRefresh.SetOnOff = True
        Me.btnRefundRefresh.SetRightRounding = True
        Me.btnRefundRefresh.SetSubTextMode = False
        Me.btnRefundRefresh.SetXGap = 0
        Me.btnRefundRefresh.SetYGap = 0
        Me.btnRefundRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnRefundRefresh.TabIndex = 0
        Me.btnRefundRefresh.Text = " "
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.RiverPanel5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 34)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.TabPage3.Size = New System.Drawing.Size(1396, 565)
        Me.TabPage3.TabIndex = 3
        Me.TabPage3.Text = "포인트 현황"
        Me.RiverPanel5.Controls.Add(Me.lvPaymentMemberPoint)
        Me.RiverPanel5.Controls.Add(Me.Label9)
        Me.RiverPanel5.Controls.Add(Me.lvPointStatus)
        Me.RiverPanel5.Controls.Add(Me.Panel7)
        Me.RiverPanel5.Controls.Add(Me.Panel8)
        Me.RiverPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel5.fnSetDiameter = 0
        Me.RiverPanel5.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel5.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel5.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel5.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel5.Name = "RiverPanel5"
        Me.RiverPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel5.Size = New System.Drawing.Size(1382, 550)
        Me.RiverPanel5.TabIndex = 0
        Me.lvPaymentMemberPoint.AllowColumnReorder = True
        Me.lvPaymentMemberPoint.AutoNoResult = False
        Me.lvPaymentMemberPoint.AutoSort = True
        Me.lvPaymentMemberPoint.AutoSortEndUpdate = True
        Me.lvPaymentMemberPoint.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvPaymentMemberPoint.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader49, Me.ColumnHeader42, Me.ColumnHeader44, Me.ColumnHeader38, Me.ColumnHeader39, Me.ColumnHeader40, Me.ColumnHeader41})
        Me.lvPaymentMemberPoint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvPaymentMemberPoint.fnSetColumnSizeSaveTF = True
        Me.lvPaymentMemberPoint.fnSetCopyTF = True
        Me.lvPaymentMemberPoint.fnSetDelTF = True
        Me.lvPaymentMemberPoint.fnUseFilterTF = False
        Me.lvPaymentMemberPoint.FullRowSelect = True
        Me.lvPaymentMemberPoint.GridLines = True
        Me.lvPaymentMemberPoint.HideSelection = False
        Me.lvPaymentMemberPoint.Location = New System.Drawing.Point(1, 89)
        Me.lvPaymentMemberPoint.MultiSelect = False
        Me.lvPaymentMemberPoint.Name = "lvPaymentMemberPoint"
        Me.lvPaymentMemberPoint.Size = New System.Drawing.Size(1059, 460)
        Me.lvPaymentMemberPoint.TabIndex = 2
        Me.lvPaymentMemberPoint.UseCompatibleStateImageBehavior = False
        Me.lvPaymentMemberPoint.View = System.Windows.Forms.View.Details
        Me.ColumnHeader49.Text = "회원번호"
        Me.ColumnHeader49.Width = 80
        Me.ColumnHeader42.Text = "이름"
        Me.ColumnHeader42.Width = 80
        Me.ColumnHeader44.Text = "별명"
        Me.ColumnHeader44.Width = 100
        Me.ColumnHeader38.Text = "구분"
        Me.ColumnHeader38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader39.Text = "포인트내역"
        Me.ColumnHeader39.Width = 120
        Me.ColumnHeader40.Text = "포인트"
        Me.ColumnHeader40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader40.Width = 100
        Me.ColumnHeader41.Text = "적립일자"
        Me.ColumnHeader41.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader41.Width = 100
        Me.Label9.BackColor = System.Drawing.Color.Gainsboro
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label9.Location = New System.Drawing.Point(1060, 89)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(1, 460)
        Me.Label9.TabIndex = 38
        Me.lvPointStatus.AllowColumnReorder = True
        Me.lvPointStatus.AutoNoResult = False
        Me.lvPointStatus.AutoSort = True
        Me.lvPointStatus.AutoSortEndUpdate = True
        Me.lvPointStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvPointStatus.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader46, Me.ColumnHeader47, Me.ColumnHeader48})
        Me.lvPointStatus.Dock = System.Windows.Forms.DockStyle.Right
        Me.lvPointStatus.fnSetColumnSizeSaveTF = True
        Me.lvPointStatus.fnSetCopyTF = True
        Me.lvPointStatus.fnSetDelTF = True
        Me.lvPointStatus.fnUseFilterTF = False
        Me.lvPointStatus.FullRowSelect = True
        Me.lvPointStatus.GridLines = True
        Me.lvPointStatus.HideSelection = False
        Me.lvPointStatus.Location = New System.Drawing.Point(1061, 89)
        Me.lvPointStatus.MultiSelect = False
        Me.lvPointStatus.Name = "lvPointStatus"
        Me.lvPointStatus.Size = New System.Drawing.Size(320, 460)
        Me.lvPointStatus.SmallImageList = Me.imgStatus
        Me.lvPointStatus.TabIndex = 4
        Me.lvPointStatus.UseCompatibleStateImageBehavior = False
        Me.lvPointStatus.View = System.Windows.Forms.View.Details
        Me.ColumnHeader46.Text = "구분"
        Me.ColumnHeader46.Width = 150
        Me.ColumnHeader47.Text = "횟수"
        Me.ColumnHeader47.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader48.Text = "포인트"
        Me.ColumnHeader48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader48.Width = 80
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.BackgroundImage = Global.GalnoZo.My.Resources.Resources.tab_search
        Me.Panel7.Controls.Add(Me.btnPointSearchKeyword)
        Me.Panel7.Controls.Add(Me.txtPointSearchKeyword)
        Me.Panel7.Controls.Add(Me.dtpPointDate)
        Me.Panel7.Controls.Add(Me.cboMemberGroup3)
        Me.Panel7.Controls.Add(Me.cboPointDiv)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(1, 49)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1380, 40)
        Me.Panel7.TabIndex = 1
        Me.btnPointSearchKeyword.BackColor = System.Drawing.Color.White
        Me.btnPointSearchKeyword.ForeColor = System.Drawing.Color.Black
        Me.btnPointSearchKeyword.Image = Global.GalnoZo.My.Resources.Resources.magnifier
        Me.btnPointSearchKeyword.Location = New System.Drawing.Point(720, 8)
        Me.btnPointSearchKeyword.Name = "btnPointSearchKeyword"
        Me.btnPointSearchKeyword.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Stretch
        Me.btnPointSearchKeyword.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPointSearchKeyword.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPointSearchKeyword.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPointSearchKeyword.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPointSearchKeyword.SetFocusMark = True
        Me.btnPointSearchKeyword.SetImageXGap = 0
        Me.btnPointSearchKeyword.SetImageYGap = 0
        Me.btnPointSearchKeyword.SetLeftRounding = True
        Me.btnPointSearchKeyword.SetOnOff = True
        Me.btnPointSearchKeyword.SetRightRounding = True
        Me.btnPointSearchKeyword.SetSubTextMode = False
        Me.btnPointSearchKeyword.SetXGap = 0
        Me.btnPointSearchKeyword.SetYGap = 0
        Me.btnPointSearchKeyword.Size = New System.Drawing.Size(64, 24)
        Me.btnPointSearchKeyword.TabIndex = 38
        Me.btnPointSearchKeyword.Text = "찾기"
        Me.btnPointSearchKeyword.UseVisualStyleBackColor = False
        Me.txtPointSearchKeyword.BackColor = System.Drawing.Color.White
        Me.txtPointSearchKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtPointSearchKeyword.Location = New System.Drawing.Point(584, 9)
        Me.txtPointSearchKeyword.MaxLength = 40
        Me.txtPointSearchKeyword.Name = "txtPointSearchKeyword"
        Me.txtPointSearchKeyword.SetBackColor = System.Drawing.Color.White
        Me.txtPointSearchKeyword.SetBackColorChange = True
        Me.txtPointSearchKeyword.SetEnterToTabTF = False
        Me.txtPointSearchKeyword.SetForeColor = System.Drawing.Color.Black
        Me.txtPointSearchKeyword.SetInputAutoComma = False
        Me.txtPointSearchKeyword.SetInputDecimalPoint = False
        Me.txtPointSearchKeyword.SetInputMinus = False
        Me.txtPointSearchKeyword.SetInputNumber = False
        Me.txtPointSearchKeyword.SetInputPlus = False
        Me.txtPointSearchKeyword.Size = New System.Drawing.Size(128, 23)
        Me.txtPointSearchKeyword.TabIndex = 37
        Me.txtPointSearchKeyword.TextDefault = "검색어"
        Me.dtpPointDate.BackColor = System.Drawing.Color.White
        Me.dtpPointDate.fnSetFastDateView = True
        Me.dtpPointDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.Month
        Me.dtpPointDate.Location = New System.Drawing.Point(8, 8)
        Me.dtpPointDate.Name = "dtpPointDate"
        Me.dtpPointDate.Size = New System.Drawing.Size(304, 25)
        Me.dtpPointDate.TabIndex = 34
        Me.cboMemberGroup3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberGroup3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberGroup3.fnSetDefaultTextColor = True
        Me.cboMemberGroup3.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberGroup3.ItemHeight = 17
        Me.cboMemberGroup3.Location = New System.Drawing.Point(312, 9)
        Me.cboMemberGroup3.Name = "cboMemberGroup3"
        Me.cboMemberGroup3.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberGroup3.TabIndex = 1
        Me.cboPointDiv.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboPointDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPointDiv.fnSetDefaultTextColor = True
        Me.cboPointDiv.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboPointDiv.FormattingEnabled = True
        Me.cboPointDiv.ItemHeight = 17
        Me.cboPointDiv.Location = New System.Drawing.Point(448, 9)
        Me.cboPointDiv.Name = "cboPointDiv"
        Me.cboPointDiv.Size = New System.Drawing.Size(128, 23)
        Me.cboPointDiv.TabIndex = 2
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.BackgroundImage = Global.GalnoZo.My.Resources.Resources.back_buttons
        Me.Panel8.Controls.Add(Me.btnPointCall)
        Me.Panel8.Controls.Add(Me.btnPointSms)
        Me.Panel8.Controls.Add(Me.btnMemberInfoPopupPoint)
        Me.Panel8.Controls.Add(Me.txtPointPrint)
        Me.Panel8.Controls.Add(Me.txtPointRefresh)
        Me.Panel8.Controls.Add(Me.Label5)
        Me.Panel8.Controls.Add(Me.txtPointExcel)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(1, 1)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1380, 48)
        Me.Panel8.TabIndex = 0
        Me.btnPointCall.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnPointCall.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Basic
        Me.btnPointCall.fnHelpButton = False
        Me.btnPointCall.fnRightPadding = 0
        Me.btnPointCall.fnSoftButton = True
        Me.btnPointCall.Location = New System.Drawing.Point(160, 8)
        Me.btnPointCall.Name = "btnPointCall"
        Me.btnPointCall.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Black
        Me.btnPointCall.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPointCall.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPointCall.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPointCall.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPointCall.SetFocusMark = True
        Me.btnPointCall.SetImageXGap = 0
        Me.btnPointCall.SetImageYGap = 0
        Me.btnPointCall.SetLeftRounding = True
        Me.btnPointCall.SetOnOff = True
        Me.btnPointCall.SetRightRounding = True
        Me.btnPointCall.SetSubTextMode = False
        Me.btnPointCall.SetXGap = 0
        Me.btnPointCall.SetYGap = 0
        Me.btnPointCall.Size = New System.Drawing.Size(72, 32)
        Me.btnPointCall.TabIndex = 22
        Me.btnPointCall.Text = "전화걸기"
        Me.btnPointCall.UseVisualStyleBackColor = False
        Me.btnPointSms.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Basic
        Me.btnPointSms.fnHelpButton = False
        Me.btnPointSms.fnRightPadding = 0
        Me.btnPointSms.fnSoftButton = True
        Me.btnPointSms.Location = New System.Drawing.Point(240, 8)
        Me.btnPointSms.Name = "btnPointSms"
        Me.btnPointSms.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Black
        Me.btnPointSms.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPointSms.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPointSms.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPointSms.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPointSms.SetFocusMark = True
        Me.btnPointSms.SetImageXGap = 0
        Me.btnPointSms.SetImageYGap = 0
        Me.btnPointSms.SetLeftRounding = True
        Me.btnPointSms.SetOnOff = True
        Me.btnPointSms.SetRightRounding = True
        Me.btnPointSms.SetSubTextMode = False
        Me.btnPointSms.SetXGap = 0
        Me.btnPointSms.SetYGap = 0
        Me.btnPointSms.Size = New System.Drawing.Size(72, 32)
        Me.btnPointSms.TabIndex = 18
        Me.btnPointSms.Text = "메시지"
        Me.btnMemberInfoPopupPoint.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Refresh
        Me.btnMemberInfoPopupPoint.fnHelpButton = False
        Me.btnMemberInfoPopupPoint.fnRightPadding = 0
        Me.btnMemberInfoPopupPoint.fnSoftButton = True
        Me.btnMemberInfoPopupPoint.Image = Global.GalnoZo.My.Resources.Resources.application_double
        Me.btnMemberInfoPopupPoint.Location = New System.Drawing.Point(48, 8)
        Me.btnMemberInfoPopupPoint.Name = "btnMemberInfoPopupPoint"
        Me.btnMemberInfoPopupPoint.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Black
        Me.btnMemberInfoPopupPoint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberInfoPopupPoint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberInfoPopupPoint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberInfoPopupPoint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberInfoPopupPoint.SetFocusMark = True
        Me.btnMemberInfoPopupPoint.SetImageXGap = 0
        Me.btnMemberInfoPopupPoint.SetImageYGap = 0
        Me.btnMemberInfoPopupPoint.SetLeftRounding = True
        Me.btnMemberInfoPopupPoint.SetOnOff = True
        Me.btnMemberInfoPopupPoint.SetRightRounding = True
        Me.btnMemberInfoPopupPoint.SetSubTextMode = False
        Me.btnMemberInfoPopupPoint.SetXGap = 0
        Me.btnMemberInfoPopupPoint.SetYGap = 0
        Me.btnMemberInfoPopupPoint.Size = New System.Drawing.Size(88, 32)
        Me.btnMemberInfoPopupPoint.TabIndex = 1
        Me.btnMemberInfoPopupPoint.Text = "회원정보"
        Me.txtPointPrint.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Basic
        Me.txtPointPrint.fnHelpButton = False
        Me.txtPointPrint.fnRightPadding = 0
        Me.txtPointPrint.fnSoftButton = True
        Me.txtPointPrint.Location = New System.Drawing.Point(400, 8)
        Me.txtPointPrint.Name = "txtPointPrint"
        Me.txtPointPrint.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Black
        Me.txtPointPrint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.txtPointPrint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.txtPointPrint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.txtPointPrint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.txtPointPrint.SetFocusMark = True
        Me.txtPointPrint.SetImageXGap = 0
        Me.txtPointPrint.SetImageYGap = 0
        Me.txtPointPrint.SetLeftRounding = True
        Me.txtPointPrint.SetOnOff = True
        Me.txtPointPrint.SetRightRounding = True
        Me.txtPointPrint.SetSubTextMode = False
        Me.txtPointPrint.SetXGap = 0
        Me.txtPointPrint.SetYGap = 0
        Me.txtPointPrint.Size = New System.Drawing.Size(72, 32)
        Me.txtPointPrint.TabIndex = 4
        Me.txtPointPrint.Text = "출력"
        Me.txtPointRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Refresh
        Me.txtPointRefresh.fnHelpButton = False
        Me.txtPointRefresh.fnRightPadding = 0
        Me.txtPointRefresh.fnSoftButton = True
        Me.txtPointRefresh.Image = Global.GalnoZo.My.Resources.Resources.arrow_refresh
        Me.txtPointRefresh.Location = New System.Drawing.Point(8, 8)
        Me.txtPointRefresh.Name = "txtPointRefresh"
        Me.txtPointRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Black
        Me.txtPointRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.txtPointRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.txtPointRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.txtPointRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.txtPointRefresh.SetFocusMark = True
        Me.txtPointRefresh.SetImageXGap = 0
        Me.txtPointRefresh.SetImageYGap = 0
        Me.txtPointRefresh.SetLeftRounding = True
        Me.txtPointRefresh.SetOnOff = True
        Me.txtPointRefresh.SetRightRounding = True
        Me.txtPointRefresh.SetSubTextMode = False
        Me.txtPointRefresh.SetXGap = 0
        Me.txtPointRefresh.SetYGap = 0
        Me.txtPointRefresh.Size = New System.Drawing.Size(32, 32)
        Me.txtPointRefresh.TabIndex = 0
        Me.txtPointRefresh.Text = " "
        Me.Label5.Image = Global.GalnoZo.My.Resources.Resources.menu_div
        Me.Label5.Location = New System.Drawing.Point(144, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(8, 32)
        Me.Label5.TabIndex = 2
        Me.txtPointExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Basic
        Me.txtPointExcel.fnHelpButton = False
        Me.txtPointExcel.fnRightPadding = 0
        Me.txtPointExcel.fnSoftButton = True
        Me.txtPointExcel.Location = New System.Drawing.Point(320, 8)
        Me.txtPointExcel.Name = "txtPointExcel"
        Me.txtPointExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Black
        Me.txtPointExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.txtPointExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.txtPointExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.txtPointExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.txtPointExcel.SetFocusMark = True
        Me.txtPointExcel.SetImageXGap = 0
        Me.txtPointExcel.SetImageYGap = 0
        Me.txtPointExcel.SetLeftRounding = True
        Me.txtPointExcel.SetOnOff = True
        Me.txtPointExcel.SetRightRounding = True
        Me.txtPointExcel.SetSubTextMode = False
        Me.txtPointExcel.SetXGap = 0
        Me.txtPointExcel.SetYGap = 0
        Me.txtPointExcel.Size = New System.Drawing.Size(72, 32)
        Me.txtPointExcel.TabIndex = 3
        Me.txtPointExcel.Text = "엑셀"
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.RiverPanel3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.TabPage2.Size = New System.Drawing.Size(1396, 565)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "연간 납부 현황"
        Me.RiverPanel3.Controls.Add(Me.Chart1)
        Me.RiverPanel3.Controls.Add(Me.Label10)
        Me.RiverPanel3.Controls.Add(Me.lvMonthlyPayment)
        Me.RiverPanel3.Controls.Add(Me.Panel5)
        Me.RiverPanel3.Controls.Add(Me.Panel6)
        Me.RiverPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel3.fnSetDiameter = 0
        Me.RiverPanel3.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel3.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel3.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel3.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel3.Name = "RiverPanel3"
        Me.RiverPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel3.Size = New System.Drawing.Size(1382, 550)
        Me.RiverPanel3.TabIndex = 3
        ChartArea3.AxisX.LineColor = System.Drawing.Color.Gray
        ChartArea3.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea3.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea3.AxisX.MajorTickMark.LineColor = System.Drawing.Color.Gray
        ChartArea3.AxisX.MinorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea3.AxisX.MinorTickMark.LineColor = System.Drawing.Color.Gray
        ChartArea3.AxisX2.LineColor = System.Drawing.Color.Gray
        ChartArea3.AxisX2.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea3.AxisX2.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea3.AxisX2.MajorTickMark.LineColor = System.Drawing.Color.Gray
        ChartArea3.AxisX2.MinorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea3.AxisX2.MinorTickMark.LineColor = System.Drawing.Color.Gray
        ChartArea3.AxisY.LineColor = System.Drawing.Color.Gray
        ChartArea3.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea3.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea3.AxisY.MajorTickMark.LineColor = System.Drawing.Color.Gray
        ChartArea3.AxisY.MinorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea3.AxisY.MinorTickMark.LineColor = System.Drawing.Color.Gray
        ChartArea3.AxisY2.LineColor = System.Drawing.Color.Gray
        ChartArea3.AxisY2.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea3.AxisY2.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea3.AxisY2.MajorTickMark.LineColor = System.Drawing.Color.Gray
        ChartArea3.AxisY2.MinorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea3.AxisY2.MinorTickMark.LineColor = System.Drawing.Color.Gray
        ChartArea3.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea3)
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chart1.Location = New System.Drawing.Point(418, 89)
        Me.Chart1.Name = "Chart1"
        Series5.ChartArea = "ChartArea1"
        Series5.Legend = "Legend1"
        Series5.Name = "Series1"
        Series6.BorderWidth = 2
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series6.MarkerSize = 8
        Series6.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Circle
        Series6.Name = "Series2"
        Series6.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Me.Chart1.Series.Add(Series5)
        Me.Chart1.Series.Add(Series6)
        Me.Chart1.Size = New System.Drawing.Size(963, 460)
        Me.Chart1.TabIndex = 4
        Me.Chart1.Text = "차트"
        Me.Label10.BackColor = System.Drawing.Color.Gainsboro
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label10.Location = New System.Drawing.Point(417, 89)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(1, 460)
        Me.Label10.TabIndex = 38
        Me.lvMonthlyPayment.AllowColumnReorder = True
        Me.lvMonthlyPayment.AutoNoResult = False
        Me.lvMonthlyPayment.AutoSort = True
        Me.lvMonthlyPayment.AutoSortEndUpdate = True
        Me.lvMonthlyPayment.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMonthlyPayment.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader32, Me.ColumnHeader34, Me.ColumnHeader35, Me.ColumnHeader36, Me.ColumnHeader37})
        Me.lvMonthlyPayment.Dock = System.Windows.Forms.DockStyle.Left
        Me.lvMonthlyPayment.fnSetColumnSizeSaveTF = True
        Me.lvMonthlyPayment.fnSetCopyTF = True
        Me.lvMonthlyPayment.fnSetDelTF = True
        Me.lvMonthlyPayment.fnUseFilterTF = False
        Me.lvMonthlyPayment.FullRowSelect = True
        Me.lvMonthlyPayment.GridLines = True
        Me.lvMonthlyPayment.HideSelection = False
        Me.lvMonthlyPayment.Location = New System.Drawing.Point(1, 89)
        Me.lvMonthlyPayment.Name = "lvMonthlyPayment"
        Me.lvMonthlyPayment.Size = New System.Drawing.Size(416, 460)
        Me.lvMonthlyPayment.TabIndex = 3
        Me.lvMonthlyPayment.UseCompatibleStateImageBehavior = False
        Me.lvMonthlyPayment.View = System.Windows.Forms.View.Details
        Me.ColumnHeader32.Text = "월"
        Me.ColumnHeader34.Text = "금액"
        Me.ColumnHeader34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader34.Width = 80
        Me.ColumnHeader35.Text = "증감"
        Me.ColumnHeader35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader35.Width = 80
        Me.ColumnHeader36.Text = "횟수"
        Me.ColumnHeader36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader36.Width = 80
        Me.ColumnHeader37.Text = "증감"
        Me.ColumnHeader37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader37.Width = 80
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.BackgroundImage = Global.GalnoZo.My.Resources.Resources.tab_search
        Me.Panel5.Controls.Add(Me.dtpMonthlyDate)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(1, 49)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1380, 40)
        Me.Panel5.TabIndex = 2
        Me.dtpMonthlyDate.BackColor = System.Drawing.Color.White
        Me.dtpMonthlyDate.fnSetFastDateView = True
        Me.dtpMonthlyDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.Year
        Me.dtpMonthlyDate.Location = New System.Drawing.Point(8, 8)
        Me.dtpMonthlyDate.Name = "dtpMonthlyDate"
        Me.dtpMonthlyDate.Size = New System.Drawing.Size(304, 25)
        Me.dtpMonthlyDate.TabIndex = 34
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.BackgroundImage = Global.GalnoZo.My.Resources.Resources.back_buttons
        Me.Panel6.Controls.Add(Me.btnMonthlyPrint)
        Me.Panel6.Controls.Add(Me.btnMonthlyRefresh)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Controls.Add(Me.btnMonthlyExcel)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(1, 1)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1380, 48)
        Me.Panel6.TabIndex = 1
        Me.btnMonthlyPrint.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Basic
        Me.btnMonthlyPrint.fnHelpButton = False
        Me.btnMonthlyPrint.fnRightPadding = 0
        Me.btnMonthlyPrint.fnSoftButton = True
        Me.btnMonthlyPrint.Location = New System.Drawing.Point(144, 8)
        Me.btnMonthlyPrint.Name = "btnMonthlyPrint"
        Me.btnMonthlyPrint.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Black
        Me.btnMonthlyPrint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMonthlyPrint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMonthlyPrint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMonthlyPrint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMonthlyPrint.SetFocusMark = True
        Me.btnMonthlyPrint.SetImageXGap = 0
        Me.btnMonthlyPrint.SetImageYGap = 0
        Me.btnMonthlyPrint.SetLeftRounding = True
        Me.btnMonthlyPrint.SetOnOff = True
        Me.btnMonthlyPrint.SetRightRounding = True
        Me.btnMonthlyPrint.SetSubTextMode = False
        Me.btnMonthlyPrint.SetXGap = 0
        Me.btnMonthlyPrint.SetYGap = 0
        Me.btnMonthlyPrint.Size = New System.Drawing.Size(72, 32)
        Me.btnMonthlyPrint.TabIndex = 2
        Me.btnMonthlyPrint.Text = "출력"
        Me.btnMonthlyRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Refresh
        Me.btnMonthlyRefresh.fnHelpButton = False
        Me.btnMonthlyRefresh.fnRightPadding = 0
        Me.btnMonthlyRefresh.fnSoftButton = True
        Me.btnMonthlyRefresh.Image = Global.GalnoZo.My.Resources.Resources.arrow_refresh
        Me.btnMonthlyRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnMonthlyRefresh.Name = "btnMonthlyRefresh"
        Me.btnMonthlyRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Black
        Me.btnMonthlyRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMonthlyRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMonthlyRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMonthlyRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMonthlyRefresh.SetFocusMark = True
        Me.btnMonthlyRefresh.SetImageXGap = 0
        Me.btnMonthlyRefresh.SetImageYGap = 0
        Me.btnMonthlyRefresh.SetLeftRounding = True
        Me.btnMonthlyRefresh.SetOnOff = True
        Me.btnMonthlyRefresh.SetRightRounding = True
        Me.btnMonthlyRefresh.SetSubTextMode = False
        Me.btnMonthlyRefresh.SetXGap = 0
        Me.btnMonthlyRefresh.SetYGap = 0
        Me.btnMonthlyRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnMonthlyRefresh.TabIndex = 0
        Me.btnMonthlyRefresh.Text = " "
        Me.Label4.Image = Global.GalnoZo.My.Resources.Resources.menu_div
        Me.Label4.Location = New System.Drawing.Point(48, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(8, 32)
        Me.Label4.TabIndex = 3
        Me.btnMonthlyExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Basic
        Me.btnMonthlyExcel.fnHelpButton = False
        Me.btnMonthlyExcel.fnRightPadding = 0
        Me.btnMonthlyExcel.fnSoftButton = True
        Me.btnMonthlyExcel.Location = New System.Drawing.Point(64, 8)
        Me.btnMonthlyExcel.Name = "btnMonthlyExcel"
        Me.btnMonthlyExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Black
        Me.btnMonthlyExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMonthlyExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMonthlyExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMonthlyExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMonthlyExcel.SetFocusMark = True
        Me.btnMonthlyExcel.SetImageXGap = 0
        Me.btnMonthlyExcel.SetImageYGap = 0
        Me.btnMonthlyExcel.SetLeftRounding = True
        Me.btnMonthlyExcel.SetOnOff = True
        Me.btnMonthlyExcel.SetRightRounding = True
        Me.btnMonthlyExcel.SetSubTextMode = False
        Me.btnMonthlyExcel.SetXGap = 0
        Me.btnMonthlyExcel.SetYGap = 0
        Me.btnMonthlyExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnMonthlyExcel.TabIndex = 1
        Me.btnMonthlyExcel.Text = "엑셀"
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.TabControl1)
        Me.DoubleBuffered = True
        Me.Name = "ucPaymentList"
        Me.Size = New System.Drawing.Size(1400, 600)
        Me.Controls.SetChildIndex(Me.TabControl1, 0)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.tabTable.ResumeLayout(False)
        Me.RiverPanel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.tabKsNet.ResumeLayout(False)
        Me.RiverPanel4.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.tabInnoPay.ResumeLayout(False)
        Me.RiverPanel12.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.RiverPanel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.RiverPanel6.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.RiverPanel5.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.RiverPanel3.ResumeLayout(False)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
