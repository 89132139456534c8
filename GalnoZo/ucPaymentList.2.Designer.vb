Partial Class ucPaymentList
    Inherits GalnoZo.uc00UserControl

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucPaymentList))
        Me.btnInnoPayMemberPopup.SetLeftRounding = True
        Me.btnInnoPayMemberPopup.SetOnOff = True
        Me.btnInnoPayMemberPopup.SetRightRounding = True
        Me.btnInnoPayMemberPopup.SetSubTextMode = False
        Me.btnInnoPayMemberPopup.SetXGap = 0
        Me.btnInnoPayMemberPopup.SetYGap = 0
        Me.btnInnoPayMemberPopup.Size = New System.Drawing.Size(88, 32)
        Me.btnInnoPayMemberPopup.TabIndex = 1
        Me.btnInnoPayMemberPopup.Text = "회원정보"
        '
        'btnInnoPaySms
        '
        Me.btnInnoPaySms.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Sky
        Me.btnInnoPaySms.fnHelpButton = False
        Me.btnInnoPaySms.fnRightPadding = 0
        Me.btnInnoPaySms.fnSoftButton = True
        Me.btnInnoPaySms.Location = New System.Drawing.Point(464, 8)
        Me.btnInnoPaySms.Name = "btnInnoPaySms"
        Me.btnInnoPaySms.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.FLAT
        Me.btnInnoPaySms.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnInnoPaySms.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnInnoPaySms.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnInnoPaySms.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnInnoPaySms.SetFocusMark = True
        Me.btnInnoPaySms.SetImageXGap = 0
        Me.btnInnoPaySms.SetImageYGap = 0
        Me.btnInnoPaySms.SetLeftRounding = True
        Me.btnInnoPaySms.SetOnOff = True
        Me.btnInnoPaySms.SetRightRounding = True
        Me.btnInnoPaySms.SetSubTextMode = False
        Me.btnInnoPaySms.SetXGap = 0
        Me.btnInnoPaySms.SetYGap = 0
        Me.btnInnoPaySms.Size = New System.Drawing.Size(72, 32)
        Me.btnInnoPaySms.TabIndex = 9
        Me.btnInnoPaySms.Text = "메시지"
        '
        'btnInnoPayExcel
        '
        Me.btnInnoPayExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Sky
        Me.btnInnoPayExcel.fnHelpButton = False
        Me.btnInnoPayExcel.fnRightPadding = 0
        Me.btnInnoPayExcel.fnSoftButton = True
        Me.btnInnoPayExcel.Location = New System.Drawing.Point(544, 8)
        Me.btnInnoPayExcel.Name = "btnInnoPayExcel"
        Me.btnInnoPayExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.FLAT
        Me.btnInnoPayExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnInnoPayExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnInnoPayExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnInnoPayExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnInnoPayExcel.SetFocusMark = True
        Me.btnInnoPayExcel.SetImageXGap = 0
        Me.btnInnoPayExcel.SetImageYGap = 0
        Me.btnInnoPayExcel.SetLeftRounding = True
        Me.btnInnoPayExcel.SetOnOff = True
        Me.btnInnoPayExcel.SetRightRounding = True
        Me.btnInnoPayExcel.SetSubTextMode = False
        Me.btnInnoPayExcel.SetXGap = 0
        Me.btnInnoPayExcel.SetYGap = 0
        Me.btnInnoPayExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnInnoPayExcel.TabIndex = 10
        Me.btnInnoPayExcel.Text = "엑셀"
        '
        'Label35
        '
        Me.Label35.Image = CType(resources.GetObject("Label35.Image"), System.Drawing.Image)
        Me.Label35.Location = New System.Drawing.Point(240, 8)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(8, 32)
        Me.Label35.TabIndex = 8
        '
        'btnInnoPayRefresh
        '
        Me.btnInnoPayRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.KakaoBack
        Me.btnInnoPayRefresh.fnHelpButton = False
        Me.btnInnoPayRefresh.fnRightPadding = 0
        Me.btnInnoPayRefresh.fnSoftButton = True
        Me.btnInnoPayRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnInnoPayRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnInnoPayRefresh.Name = "btnInnoPayRefresh"
        Me.btnInnoPayRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.FLAT
        Me.btnInnoPayRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnInnoPayRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnInnoPayRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnInnoPayRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnInnoPayRefresh.SetFocusMark = True
        Me.btnInnoPayRefresh.SetImageXGap = 0
        Me.btnInnoPayRefresh.SetImageYGap = 0
        Me.btnInnoPayRefresh.SetLeftRounding = True
        Me.btnInnoPayRefresh.SetOnOff = True
        Me.btnInnoPayRefresh.SetRightRounding = True
        Me.btnInnoPayRefresh.SetSubTextMode = False
        Me.btnInnoPayRefresh.SetXGap = 0
        Me.btnInnoPayRefresh.SetYGap = 0
        Me.btnInnoPayRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnInnoPayRefresh.TabIndex = 0
        Me.btnInnoPayRefresh.Text = " "
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.RiverPanel2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.TabPage1.Size = New System.Drawing.Size(1396, 565)
        Me.TabPage1.TabIndex = 1
        Me.TabPage1.Text = "미납 현황"
        '
        'RiverPanel2
        '
        Me.RiverPanel2.Controls.Add(Me.lvPaymentUnPay)
        Me.RiverPanel2.Controls.Add(Me.Label6)
        Me.RiverPanel2.Controls.Add(Me.lvUnPayStatus)
        Me.RiverPanel2.Controls.Add(Me.Panel1)
        Me.RiverPanel2.Controls.Add(Me.Panel3)
        Me.RiverPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel2.fnSetDiameter = 0
        Me.RiverPanel2.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel2.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel2.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel2.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel2.Name = "RiverPanel2"
        Me.RiverPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel2.Size = New System.Drawing.Size(1382, 550)
        Me.RiverPanel2.TabIndex = 1
        '
        'lvPaymentUnPay
        '
        Me.lvPaymentUnPay.AllowColumnReorder = True
        Me.lvPaymentUnPay.AutoNoResult = False
        Me.lvPaymentUnPay.AutoSort = True
        Me.lvPaymentUnPay.AutoSortEndUpdate = True
        Me.lvPaymentUnPay.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvPaymentUnPay.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader45, Me.ColumnHeader18, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader25, Me.ColumnHeader27, Me.ColumnHeader29, Me.ColumnHeader28, Me.ColumnHeader30, Me.ColumnHeader33, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader11, Me.ColumnHeader24})
        Me.lvPaymentUnPay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvPaymentUnPay.fnSetColumnSizeSaveTF = True
        Me.lvPaymentUnPay.fnSetCopyTF = True
        Me.lvPaymentUnPay.fnSetDelTF = True
        Me.lvPaymentUnPay.fnUseFilterTF = False
        Me.lvPaymentUnPay.FullRowSelect = True
        Me.lvPaymentUnPay.GridLines = True
        Me.lvPaymentUnPay.HideSelection = False
        Me.lvPaymentUnPay.Location = New System.Drawing.Point(1, 89)
        Me.lvPaymentUnPay.MultiSelect = False
        Me.lvPaymentUnPay.Name = "lvPaymentUnPay"
        Me.lvPaymentUnPay.Size = New System.Drawing.Size(1059, 460)
        Me.lvPaymentUnPay.TabIndex = 2
        Me.lvPaymentUnPay.UseCompatibleStateImageBehavior = False
        Me.lvPaymentUnPay.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader45
        '
        Me.ColumnHeader45.Text = "회원번호"
        Me.ColumnHeader45.Width = 80
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "이름"
        Me.ColumnHeader18.Width = 80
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
        Me.ColumnHeader25.Text = "프로그램"
        Me.ColumnHeader25.Width = 150
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "할인"
        Me.ColumnHeader27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader27.Width = 80
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "납부"
        Me.ColumnHeader29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader29.Width = 80
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "미납"
        Me.ColumnHeader28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader28.Width = 80
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "납부방법"
        Me.ColumnHeader30.Width = 80
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "금융기관"
        Me.ColumnHeader33.Width = 80
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "납부일자"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "메모"
        Me.ColumnHeader6.Width = 200
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "현금영수증"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader11.Width = 80
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "수납자"
        Me.ColumnHeader24.Width = 80
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Gainsboro
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label6.Location = New System.Drawing.Point(1060, 89)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(1, 460)
        Me.Label6.TabIndex = 3
        '
        'lvUnPayStatus
        '
        Me.lvUnPayStatus.AllowColumnReorder = True
        Me.lvUnPayStatus.AutoNoResult = False
        Me.lvUnPayStatus.AutoSort = True
        Me.lvUnPayStatus.AutoSortEndUpdate = True
        Me.lvUnPayStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvUnPayStatus.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17})
        Me.lvUnPayStatus.Dock = System.Windows.Forms.DockStyle.Right
        Me.lvUnPayStatus.fnSetColumnSizeSaveTF = True
        Me.lvUnPayStatus.fnSetCopyTF = True
        Me.lvUnPayStatus.fnSetDelTF = True
        Me.lvUnPayStatus.fnUseFilterTF = False
        Me.lvUnPayStatus.FullRowSelect = True
        Me.lvUnPayStatus.GridLines = True
        Me.lvUnPayStatus.HideSelection = False
        Me.lvUnPayStatus.Location = New System.Drawing.Point(1061, 89)
        Me.lvUnPayStatus.MultiSelect = False
        Me.lvUnPayStatus.Name = "lvUnPayStatus"
        Me.lvUnPayStatus.Size = New System.Drawing.Size(320, 460)
        Me.lvUnPayStatus.SmallImageList = Me.imgStatus
        Me.lvUnPayStatus.TabIndex = 4
        Me.lvUnPayStatus.UseCompatibleStateImageBehavior = False
        Me.lvUnPayStatus.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "구분"
        Me.ColumnHeader15.Width = 150
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "수량"
        Me.ColumnHeader16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "금액"
        Me.ColumnHeader17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader17.Width = 80
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel1.Controls.Add(Me.cboUserName2)
        Me.Panel1.Controls.Add(Me.btnKeywordSearch)
        Me.Panel1.Controls.Add(Me.txtSearchKeyword)
        Me.Panel1.Controls.Add(Me.cboProduct2)
        Me.Panel1.Controls.Add(Me.cboMemberGroup2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(1, 49)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1380, 40)
        Me.Panel1.TabIndex = 1
        '
        'cboUserName2
        '
        Me.cboUserName2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboUserName2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUserName2.fnSetDefaultTextColor = True
        Me.cboUserName2.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboUserName2.ItemHeight = 17
        Me.cboUserName2.Location = New System.Drawing.Point(280, 9)
        Me.cboUserName2.Name = "cboUserName2"
        Me.cboUserName2.Size = New System.Drawing.Size(128, 23)
        Me.cboUserName2.TabIndex = 2
        '
        'btnKeywordSearch
        '
        Me.btnKeywordSearch.BackColor = System.Drawing.Color.White
        Me.btnKeywordSearch.ForeColor = System.Drawing.Color.Black
        Me.btnKeywordSearch.Image = My.Resources.Resources.magnifier
        Me.btnKeywordSearch.Location = New System.Drawing.Point(552, 8)
        Me.btnKeywordSearch.Name = "btnKeywordSearch"
        Me.btnKeywordSearch.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.FLAT_SKY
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
        Me.txtSearchKeyword.Location = New System.Drawing.Point(416, 9)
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
        'cboProduct2
        '
        Me.cboProduct2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboProduct2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProduct2.fnSetDefaultTextColor = True
        Me.cboProduct2.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboProduct2.ItemHeight = 17
        Me.cboProduct2.Location = New System.Drawing.Point(144, 9)
        Me.cboProduct2.Name = "cboProduct2"
        Me.cboProduct2.Size = New System.Drawing.Size(128, 23)
        Me.cboProduct2.TabIndex = 1
        '
        'cboMemberGroup2
        '
        Me.cboMemberGroup2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberGroup2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberGroup2.fnSetDefaultTextColor = True
        Me.cboMemberGroup2.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberGroup2.ItemHeight = 17
        Me.cboMemberGroup2.Location = New System.Drawing.Point(8, 9)
        Me.cboMemberGroup2.Name = "cboMemberGroup2"
        Me.cboMemberGroup2.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberGroup2.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel3.Controls.Add(Me.btnUnPayCall)
        Me.Panel3.Controls.Add(Me.btnUnPaySms)
        Me.Panel3.Controls.Add(Me.btnMemberInfoPopupUnPay)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.btnUnPayPrint)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.btnUnPayExcel)
        Me.Panel3.Controls.Add(Me.btnUnPayRemove)
        Me.Panel3.Controls.Add(Me.btnUnPayModify)
        Me.Panel3.Controls.Add(Me.btnUnPayRefresh)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(1, 1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1380, 48)
        Me.Panel3.TabIndex = 0
        '
        'btnUnPayCall
        '
        Me.btnUnPayCall.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnUnPayCall.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Sky
        Me.btnUnPayCall.fnHelpButton = False
        Me.btnUnPayCall.fnRightPadding = 0
        Me.btnUnPayCall.fnSoftButton = True
        Me.btnUnPayCall.Location = New System.Drawing.Point(336, 8)
        Me.btnUnPayCall.Name = "btnUnPayCall"
        Me.btnUnPayCall.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.FLAT
        Me.btnUnPayCall.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnUnPayCall.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnUnPayCall.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnUnPayCall.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnUnPayCall.SetFocusMark = True
        Me.btnUnPayCall.SetImageXGap = 0
        Me.btnUnPayCall.SetImageYGap = 0
        Me.btnUnPayCall.SetLeftRounding = True
        Me.btnUnPayCall.SetOnOff = True
        Me.btnUnPayCall.SetRightRounding = True
        Me.btnUnPayCall.SetSubTextMode = False
        Me.btnUnPayCall.SetXGap = 0
        Me.btnUnPayCall.SetYGap = 0
        Me.btnUnPayCall.Size = New System.Drawing.Size(72, 32)
        Me.btnUnPayCall.TabIndex = 22
        Me.btnUnPayCall.Text = "전화걸기"
        Me.btnUnPayCall.UseVisualStyleBackColor = False
        '
        'btnUnPaySms
        '
        Me.btnUnPaySms.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Sky
        Me.btnUnPaySms.fnHelpButton = False
        Me.btnUnPaySms.fnRightPadding = 0
        Me.btnUnPaySms.fnSoftButton = True
        Me.btnUnPaySms.Location = New System.Drawing.Point(416, 8)
        Me.btnUnPaySms.Name = "btnUnPaySms"
        Me.btnUnPaySms.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.FLAT
        Me.btnUnPaySms.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnUnPaySms.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnUnPaySms.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnUnPaySms.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnUnPaySms.SetFocusMark = True
        Me.btnUnPaySms.SetImageXGap = 0
        Me.btnUnPaySms.SetImageYGap = 0
        Me.btnUnPaySms.SetLeftRounding = True
        Me.btnUnPaySms.SetOnOff = True
        Me.btnUnPaySms.SetRightRounding = True
        Me.btnUnPaySms.SetSubTextMode = False
        Me.btnUnPaySms.SetXGap = 0
        Me.btnUnPaySms.SetYGap = 0
        Me.btnUnPaySms.Size = New System.Drawing.Size(72, 32)
        Me.btnUnPaySms.TabIndex = 17
        Me.btnUnPaySms.Text = "메시지"
        '
        'btnMemberInfoPopupUnPay
        '
        Me.btnMemberInfoPopupUnPay.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.KakaoBack
        Me.btnMemberInfoPopupUnPay.fnHelpButton = False
        Me.btnMemberInfoPopupUnPay.fnRightPadding = 0
        Me.btnMemberInfoPopupUnPay.fnSoftButton = True
        Me.btnMemberInfoPopupUnPay.Image = My.Resources.Resources.application_double
        Me.btnMemberInfoPopupUnPay.Location = New System.Drawing.Point(48, 8)
        Me.btnMemberInfoPopupUnPay.Name = "btnMemberInfoPopupUnPay"
        Me.btnMemberInfoPopupUnPay.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.FLAT
        Me.btnMemberInfoPopupUnPay.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberInfoPopupUnPay.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberInfoPopupUnPay.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberInfoPopupUnPay.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberInfoPopupUnPay.SetFocusMark = True
        Me.btnMemberInfoPopupUnPay.SetImageXGap = 0
        Me.btnMemberInfoPopupUnPay.SetImageYGap = 0
        Me.btnMemberInfoPopupUnPay.SetLeftRounding = True
        Me.btnMemberInfoPopupUnPay.SetOnOff = True
        Me.btnMemberInfoPopupUnPay.SetRightRounding = True
        Me.btnMemberInfoPopupUnPay.SetSubTextMode = False
        Me.btnMemberInfoPopupUnPay.SetXGap = 0
        Me.btnMemberInfoPopupUnPay.SetYGap = 0
        Me.btnMemberInfoPopupUnPay.Size = New System.Drawing.Size(88, 32)
        Me.btnMemberInfoPopupUnPay.TabIndex = 1
        Me.btnMemberInfoPopupUnPay.Text = "회원정보"
        '
        'Label11
        '
        Me.Label11.Image = CType(resources.GetObject("Label11.Image"), System.Drawing.Image)
        Me.Label11.Location = New System.Drawing.Point(144, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(8, 32)
        Me.Label11.TabIndex = 2
        '
        'btnUnPayPrint
        '
        Me.btnUnPayPrint.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Sky
        Me.btnUnPayPrint.fnHelpButton = False
        Me.btnUnPayPrint.fnRightPadding = 0
        Me.btnUnPayPrint.fnSoftButton = True
        Me.btnUnPayPrint.Location = New System.Drawing.Point(576, 8)
        Me.btnUnPayPrint.Name = "btnUnPayPrint"
        Me.btnUnPayPrint.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.FLAT
        Me.btnUnPayPrint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnUnPayPrint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnUnPayPrint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnUnPayPrint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnUnPayPrint.SetFocusMark = True
        Me.btnUnPayPrint.SetImageXGap = 0
        Me.btnUnPayPrint.SetImageYGap = 0
        Me.btnUnPayPrint.SetLeftRounding = True
        Me.btnUnPayPrint.SetOnOff = True
        Me.btnUnPayPrint.SetRightRounding = True
        Me.btnUnPayPrint.SetSubTextMode = False
        Me.btnUnPayPrint.SetXGap = 0
        Me.btnUnPayPrint.SetYGap = 0
        Me.btnUnPayPrint.Size = New System.Drawing.Size(72, 32)
        Me.btnUnPayPrint.TabIndex = 7
        Me.btnUnPayPrint.Text = "출력"
        '
        'Label3
        '
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.Location = New System.Drawing.Point(320, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(8, 32)
        Me.Label3.TabIndex = 5
        '
        'btnUnPayExcel
        '
        Me.btnUnPayExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Sky
        Me.btnUnPayExcel.fnHelpButton = False
        Me.btnUnPayExcel.fnRightPadding = 0
        Me.btnUnPayExcel.fnSoftButton = True
        Me.btnUnPayExcel.Location = New System.Drawing.Point(496, 8)
        Me.btnUnPayExcel.Name = "btnUnPayExcel"
        Me.btnUnPayExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.FLAT
        Me.btnUnPayExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnUnPayExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnUnPayExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnUnPayExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnUnPayExcel.SetFocusMark = True
        Me.btnUnPayExcel.SetImageXGap = 0
        Me.btnUnPayExcel.SetImageYGap = 0
        Me.btnUnPayExcel.SetLeftRounding = True
        Me.btnUnPayExcel.SetOnOff = True
        Me.btnUnPayExcel.SetRightRounding = True
        Me.btnUnPayExcel.SetSubTextMode = False
        Me.btnUnPayExcel.SetXGap = 0
        Me.btnUnPayExcel.SetYGap = 0
        Me.btnUnPayExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnUnPayExcel.TabIndex = 6
        Me.btnUnPayExcel.Text = "엑셀"
        '
        'btnUnPayRemove
        '
        Me.btnUnPayRemove.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.White
        Me.btnUnPayRemove.fnHelpButton = False
        Me.btnUnPayRemove.fnRightPadding = 0
        Me.btnUnPayRemove.fnSoftButton = True
        Me.btnUnPayRemove.Location = New System.Drawing.Point(240, 8)
        Me.btnUnPayRemove.Name = "btnUnPayRemove"
        Me.btnUnPayRemove.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.FLAT
        Me.btnUnPayRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnUnPayRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnUnPayRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnUnPayRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnUnPayRemove.SetFocusMark = True
        Me.btnUnPayRemove.SetImageXGap = 0
        Me.btnUnPayRemove.SetImageYGap = 0
        Me.btnUnPayRemove.SetLeftRounding = True
        Me.btnUnPayRemove.SetOnOff = True
        Me.btnUnPayRemove.SetRightRounding = True
        Me.btnUnPayRemove.SetSubTextMode = False
        Me.btnUnPayRemove.SetXGap = 0
        Me.btnUnPayRemove.SetYGap = 0
        Me.btnUnPayRemove.Size = New System.Drawing.Size(72, 32)
        Me.btnUnPayRemove.TabIndex = 4
        Me.btnUnPayRemove.Text = "내역 삭제"
        '
        'btnUnPayModify
        '
        Me.btnUnPayModify.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.White
        Me.btnUnPayModify.fnHelpButton = False
        Me.btnUnPayModify.fnRightPadding = 0
        Me.btnUnPayModify.fnSoftButton = True
        Me.btnUnPayModify.Location = New System.Drawing.Point(160, 8)
        Me.btnUnPayModify.Name = "btnUnPayModify"
        Me.btnUnPayModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.FLAT
        Me.btnUnPayModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnUnPayModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnUnPayModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnUnPayModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnUnPayModify.SetFocusMark = True
        Me.btnUnPayModify.SetImageXGap = 0
        Me.btnUnPayModify.SetImageYGap = 0
        Me.btnUnPayModify.SetLeftRounding = True
        Me.btnUnPayModify.SetOnOff = True
        Me.btnUnPayModify.SetRightRounding = True
        Me.btnUnPayModify.SetSubTextMode = False
        Me.btnUnPayModify.SetXGap = 0
        Me.btnUnPayModify.SetYGap = 0
        Me.btnUnPayModify.Size = New System.Drawing.Size(72, 32)
        Me.btnUnPayModify.TabIndex = 3
        Me.btnUnPayModify.Text = "판매 수정"
        '
        'btnUnPayRefresh
        '
        Me.btnUnPayRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.KakaoBack
        Me.btnUnPayRefresh.fnHelpButton = False
        Me.btnUnPayRefresh.fnRightPadding = 0
        Me.btnUnPayRefresh.fnSoftButton = True
        Me.btnUnPayRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnUnPayRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnUnPayRefresh.Name = "btnUnPayRefresh"
        Me.btnUnPayRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.FLAT
        Me.btnUnPayRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnUnPayRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnUnPayRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnUnPayRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnUnPayRefresh.SetFocusMark = True
        Me.btnUnPayRefresh.SetImageXGap = 0
        Me.btnUnPayRefresh.SetImageYGap = 0
        Me.btnUnPayRefresh.SetLeftRounding = True
        Me.btnUnPayRefresh.SetOnOff = True
        Me.btnUnPayRefresh.SetRightRounding = True
        Me.btnUnPayRefresh.SetSubTextMode = False
        Me.btnUnPayRefresh.SetXGap = 0
        Me.btnUnPayRefresh.SetYGap = 0
        Me.btnUnPayRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnUnPayRefresh.TabIndex = 0
        Me.btnUnPayRefresh.Text = " "
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TabPage4.Controls.Add(Me.RiverPanel6)
        Me.TabPage4.Location = New System.Drawing.Point(4, 34)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.TabPage4.Size = New System.Drawing.Size(1396, 565)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "환불 현황"
        '
        'RiverPanel6
        '
        Me.RiverPanel6.Controls.Add(Me.lvPaymentRefund)
        Me.RiverPanel6.Controls.Add(Me.Label8)
        Me.RiverPanel6.Controls.Add(Me.lvRefundStatus)
        Me.RiverPanel6.Controls.Add(Me.Panel9)
        Me.RiverPanel6.Controls.Add(Me.Panel10)
        Me.RiverPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel6.fnSetDiameter = 0
        Me.RiverPanel6.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel6.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel6.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel6.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel6.Name = "RiverPanel6"
        Me.RiverPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel6.Size = New System.Drawing.Size(1382, 550)
        Me.RiverPanel6.TabIndex = 1
        '
        'lvPaymentRefund
        '
        Me.lvPaymentRefund.AllowColumnReorder = True
        Me.lvPaymentRefund.AutoNoResult = False
        Me.lvPaymentRefund.AutoSort = True
        Me.lvPaymentRefund.AutoSortEndUpdate = True
        Me.lvPaymentRefund.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvPaymentRefund.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader51, Me.ColumnHeader52, Me.ColumnHeader53, Me.ColumnHeader54, Me.ColumnHeader55, Me.ColumnHeader56, Me.ColumnHeader58, Me.ColumnHeader61, Me.ColumnHeader62, Me.ColumnHeader63, Me.ColumnHeader64, Me.ColumnHeader66})
        Me.lvPaymentRefund.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvPaymentRefund.fnSetColumnSizeSaveTF = True
        Me.lvPaymentRefund.fnSetCopyTF = True
        Me.lvPaymentRefund.fnSetDelTF = True
        Me.lvPaymentRefund.fnUseFilterTF = False
        Me.lvPaymentRefund.FullRowSelect = True
        Me.lvPaymentRefund.GridLines = True
        Me.lvPaymentRefund.HideSelection = False
        Me.lvPaymentRefund.Location = New System.Drawing.Point(1, 89)
        Me.lvPaymentRefund.MultiSelect = False
        Me.lvPaymentRefund.Name = "lvPaymentRefund"
        Me.lvPaymentRefund.Size = New System.Drawing.Size(1059, 460)
        Me.lvPaymentRefund.TabIndex = 2
        Me.lvPaymentRefund.UseCompatibleStateImageBehavior = False
        Me.lvPaymentRefund.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader51
        '
        Me.ColumnHeader51.Text = "회원번호"
        Me.ColumnHeader51.Width = 80
        '
        'ColumnHeader52
        '
        Me.ColumnHeader52.Text = "이름"
        Me.ColumnHeader52.Width = 80
        '
        'ColumnHeader53
        '
        Me.ColumnHeader53.Text = "별명"
        Me.ColumnHeader53.Width = 100
        '
        'ColumnHeader54
        '
        Me.ColumnHeader54.Text = "휴대폰"
        Me.ColumnHeader54.Width = 100
        '
        'ColumnHeader55
        '
        Me.ColumnHeader55.Text = "프로그램"
        Me.ColumnHeader55.Width = 150
        '
        'ColumnHeader56
        '
        Me.ColumnHeader56.Text = "공제"
        Me.ColumnHeader56.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader56.Width = 80
        '
        'ColumnHeader58
        '
        Me.ColumnHeader58.Text = "환불"
        Me.ColumnHeader58.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader58.Width = 80
        '
        'ColumnHeader61
        '
        Me.ColumnHeader61.Text = "환불방법"
        Me.ColumnHeader61.Width = 80
        '
        'ColumnHeader62
        '
        Me.ColumnHeader62.Text = "금융기관"
        Me.ColumnHeader62.Width = 80
        '
        'ColumnHeader63
        '
        Me.ColumnHeader63.Text = "환불일자"
        Me.ColumnHeader63.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader63.Width = 100
        '
        'ColumnHeader64
        '
        Me.ColumnHeader64.Text = "메모"
        Me.ColumnHeader64.Width = 200
        '
        'ColumnHeader66
        '
        Me.ColumnHeader66.Text = "환불자"
        Me.ColumnHeader66.Width = 80
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Gainsboro
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label8.Location = New System.Drawing.Point(1060, 89)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(1, 460)
        Me.Label8.TabIndex = 3
        '
        'lvRefundStatus
        '
        Me.lvRefundStatus.AllowColumnReorder = True
        Me.lvRefundStatus.AutoNoResult = False
        Me.lvRefundStatus.AutoSort = True
        Me.lvRefundStatus.AutoSortEndUpdate = True
        Me.lvRefundStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvRefundStatus.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader26, Me.ColumnHeader31, Me.ColumnHeader50})
        Me.lvRefundStatus.Dock = System.Windows.Forms.DockStyle.Right
        Me.lvRefundStatus.fnSetColumnSizeSaveTF = True
        Me.lvRefundStatus.fnSetCopyTF = True
        Me.lvRefundStatus.fnSetDelTF = True
        Me.lvRefundStatus.fnUseFilterTF = False
        Me.lvRefundStatus.FullRowSelect = True
        Me.lvRefundStatus.GridLines = True
        Me.lvRefundStatus.HideSelection = False
        Me.lvRefundStatus.Location = New System.Drawing.Point(1061, 89)
        Me.lvRefundStatus.MultiSelect = False
        Me.lvRefundStatus.Name = "lvRefundStatus"
        Me.lvRefundStatus.Size = New System.Drawing.Size(320, 460)
        Me.lvRefundStatus.SmallImageList = Me.imgStatus
        Me.lvRefundStatus.TabIndex = 4
        Me.lvRefundStatus.UseCompatibleStateImageBehavior = False
        Me.lvRefundStatus.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "구분"
        Me.ColumnHeader26.Width = 150
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "수량"
        Me.ColumnHeader31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader50
        '
        Me.ColumnHeader50.Text = "금액"
        Me.ColumnHeader50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader50.Width = 80
        '
        'Panel9
        '
        Me.Panel9.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel9.Controls.Add(Me.btnRefundSearchKeyword)
        Me.Panel9.Controls.Add(Me.txtRefundSearchKeyword)
        Me.Panel9.Controls.Add(Me.dtpRefundDate)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(1, 49)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1380, 40)
        Me.Panel9.TabIndex = 1
        '
        'btnRefundSearchKeyword
        '
        Me.btnRefundSearchKeyword.BackColor = System.Drawing.Color.White
        Me.btnRefundSearchKeyword.ForeColor = System.Drawing.Color.Black
        Me.btnRefundSearchKeyword.Image = My.Resources.Resources.magnifier
        Me.btnRefundSearchKeyword.Location = New System.Drawing.Point(448, 8)
        Me.btnRefundSearchKeyword.Name = "btnRefundSearchKeyword"
        Me.btnRefundSearchKeyword.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.FLAT_SKY
        Me.btnRefundSearchKeyword.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnRefundSearchKeyword.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnRefundSearchKeyword.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnRefundSearchKeyword.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnRefundSearchKeyword.SetFocusMark = True
        Me.btnRefundSearchKeyword.SetImageXGap = 0
        Me.btnRefundSearchKeyword.SetImageYGap = 0
        Me.btnRefundSearchKeyword.SetLeftRounding = True
        Me.btnRefundSearchKeyword.SetOnOff = True
        Me.btnRefundSearchKeyword.SetRightRounding = True
        Me.btnRefundSearchKeyword.SetSubTextMode = False
        Me.btnRefundSearchKeyword.SetXGap = 0
        Me.btnRefundSearchKeyword.SetYGap = 0
        Me.btnRefundSearchKeyword.Size = New System.Drawing.Size(64, 24)
        Me.btnRefundSearchKeyword.TabIndex = 36
        Me.btnRefundSearchKeyword.Text = "찾기"
        Me.btnRefundSearchKeyword.UseVisualStyleBackColor = False
        '
        'txtRefundSearchKeyword
        '
        Me.txtRefundSearchKeyword.BackColor = System.Drawing.Color.White
        Me.txtRefundSearchKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtRefundSearchKeyword.Location = New System.Drawing.Point(312, 9)
        Me.txtRefundSearchKeyword.MaxLength = 40
        Me.txtRefundSearchKeyword.Name = "txtRefundSearchKeyword"
        Me.txtRefundSearchKeyword.SetBackColor = System.Drawing.Color.White
        Me.txtRefundSearchKeyword.SetBackColorChange = True
        Me.txtRefundSearchKeyword.SetEnterToTabTF = False
        Me.txtRefundSearchKeyword.SetForeColor = System.Drawing.Color.Black
        Me.txtRefundSearchKeyword.SetInputAutoComma = False
        Me.txtRefundSearchKeyword.SetInputDecimalPoint = False
        Me.txtRefundSearchKeyword.SetInputMinus = False
        Me.txtRefundSearchKeyword.SetInputNumber = False
        Me.txtRefundSearchKeyword.SetInputPlus = False
        Me.txtRefundSearchKeyword.Size = New System.Drawing.Size(128, 23)
        Me.txtRefundSearchKeyword.TabIndex = 35
        Me.txtRefundSearchKeyword.TextDefault = "검색어"
        '
        'dtpRefundDate
        '
        Me.dtpRefundDate.BackColor = System.Drawing.Color.White
        Me.dtpRefundDate.fnSetFastDateView = True
        Me.dtpRefundDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.Terms
        Me.dtpRefundDate.Location = New System.Drawing.Point(8, 8)
        Me.dtpRefundDate.Name = "dtpRefundDate"
        Me.dtpRefundDate.Size = New System.Drawing.Size(304, 25)
        Me.dtpRefundDate.TabIndex = 34
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel10.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel10.Controls.Add(Me.btnRefundCall)
        Me.Panel10.Controls.Add(Me.btnRefundSms)
        Me.Panel10.Controls.Add(Me.btnMemberInfoPopupRefund)
        Me.Panel10.Controls.Add(Me.btnRefundPrint)
        Me.Panel10.Controls.Add(Me.Label1)
        Me.Panel10.Controls.Add(Me.btnRefundExcel)
        Me.Panel10.Controls.Add(Me.btnRefundRefresh)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(1, 1)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(1380, 48)
        Me.Panel10.TabIndex = 0
        '
        'btnRefundCall
        '
        Me.btnRefundCall.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnRefundCall.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Sky
        Me.btnRefundCall.fnHelpButton = False
        Me.btnRefundCall.fnRightPadding = 0
        Me.btnRefundCall.fnSoftButton = True
        Me.btnRefundCall.Location = New System.Drawing.Point(160, 8)
        Me.btnRefundCall.Name = "btnRefundCall"
        Me.btnRefundCall.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.FLAT
        Me.btnRefundCall.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnRefundCall.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnRefundCall.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnRefundCall.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnRefundCall.SetFocusMark = True
        Me.btnRefundCall.SetImageXGap = 0
        Me.btnRefundCall.SetImageYGap = 0
        Me.btnRefundCall.SetLeftRounding = True
        Me.btnRefundCall.SetOnOff = True
        Me.btnRefundCall.SetRightRounding = True
        Me.btnRefundCall.SetSubTextMode = False
        Me.btnRefundCall.SetXGap = 0
        Me.btnRefundCall.SetYGap = 0
        Me.btnRefundCall.Size = New System.Drawing.Size(72, 32)
        Me.btnRefundCall.TabIndex = 22
        Me.btnRefundCall.Text = "전화걸기"
        Me.btnRefundCall.UseVisualStyleBackColor = False
        '
        'btnRefundSms
        '
        Me.btnRefundSms.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Sky
        Me.btnRefundSms.fnHelpButton = False
        Me.btnRefundSms.fnRightPadding = 0
        Me.btnRefundSms.fnSoftButton = True
        Me.btnRefundSms.Location = New System.Drawing.Point(240, 8)
        Me.btnRefundSms.Name = "btnRefundSms"
        Me.btnRefundSms.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.FLAT
        Me.btnRefundSms.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnRefundSms.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnRefundSms.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnRefundSms.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnRefundSms.SetFocusMark = True
        Me.btnRefundSms.SetImageXGap = 0
        Me.btnRefundSms.SetImageYGap = 0
        Me.btnRefundSms.SetLeftRounding = True
        Me.btnRefundSms.SetOnOff = True
        Me.btnRefundSms.SetRightRounding = True
        Me.btnRefundSms.SetSubTextMode = False
        Me.btnRefundSms.SetXGap = 0
        Me.btnRefundSms.SetYGap = 0
        Me.btnRefundSms.Size = New System.Drawing.Size(72, 32)
        Me.btnRefundSms.TabIndex = 17
        Me.btnRefundSms.Text = "메시지"
        '
        'btnMemberInfoPopupRefund
        '
        Me.btnMemberInfoPopupRefund.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.KakaoBack
        Me.btnMemberInfoPopupRefund.fnHelpButton = False
        Me.btnMemberInfoPopupRefund.fnRightPadding = 0
        Me.btnMemberInfoPopupRefund.fnSoftButton = True
        Me.btnMemberInfoPopupRefund.Image = My.Resources.Resources.application_double
        Me.btnMemberInfoPopupRefund.Location = New System.Drawing.Point(48, 8)
        Me.btnMemberInfoPopupRefund.Name = "btnMemberInfoPopupRefund"
        Me.btnMemberInfoPopupRefund.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.FLAT
        Me.btnMemberInfoPopupRefund.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberInfoPopupRefund.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberInfoPopupRefund.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberInfoPopupRefund.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberInfoPopupRefund.SetFocusMark = True
        Me.btnMemberInfoPopupRefund.SetImageXGap = 0
        Me.btnMemberInfoPopupRefund.SetImageYGap = 0
        Me.btnMemberInfoPopupRefund.SetLeftRounding = True
        Me.btnMemberInfoPopupRefund.SetOnOff = True
        Me.btnMemberInfoPopupRefund.SetRightRounding = True
        Me.btnMemberInfoPopupRefund.SetSubTextMode = False
        Me.btnMemberInfoPopupRefund.SetXGap = 0
        Me.btnMemberInfoPopupRefund.SetYGap = 0
        Me.btnMemberInfoPopupRefund.Size = New System.Drawing.Size(88, 32)
        Me.btnMemberInfoPopupRefund.TabIndex = 1
        Me.btnMemberInfoPopupRefund.Text = "회원정보"
        '
        'btnRefundPrint
        '
        Me.btnRefundPrint.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Sky
        Me.btnRefundPrint.fnHelpButton = False
        Me.btnRefundPrint.fnRightPadding = 0
        Me.btnRefundPrint.fnSoftButton = True
        Me.btnRefundPrint.Location = New System.Drawing.Point(400, 8)
        Me.btnRefundPrint.Name = "btnRefundPrint"
        Me.btnRefundPrint.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.FLAT
        Me.btnRefundPrint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnRefundPrint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnRefundPrint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
    End Sub
End Class
