Partial Class ucSms
    Inherits GalnoZo.uc00UserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucSms))
        Me.Panel12.Controls.Add(Me.btnFaxRefresh)
        Me.Panel12.Controls.Add(Me.btnFaxExcel)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Panel12.Location = New System.Drawing.Point(1, 1)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(1392, 48)
        Me.Panel12.TabIndex = 28
        '
        'btnFaxMemberPopup
        '
        Me.btnFaxMemberPopup.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnFaxMemberPopup.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.PictureOnly
        Me.btnFaxMemberPopup.fnHelpButton = False
        Me.btnFaxMemberPopup.fnRightPadding = 0
        Me.btnFaxMemberPopup.fnSoftButton = True
        Me.btnFaxMemberPopup.Image = My.Resources.Resources.application_double
        Me.btnFaxMemberPopup.Location = New System.Drawing.Point(48, 8)
        Me.btnFaxMemberPopup.Name = "btnFaxMemberPopup"
        Me.btnFaxMemberPopup.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Flat
        Me.btnFaxMemberPopup.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnFaxMemberPopup.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnFaxMemberPopup.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnFaxMemberPopup.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnFaxMemberPopup.SetFocusMark = True
        Me.btnFaxMemberPopup.SetImageXGap = 0
        Me.btnFaxMemberPopup.SetImageYGap = 0
        Me.btnFaxMemberPopup.SetLeftRounding = True
        Me.btnFaxMemberPopup.SetOnOff = True
        Me.btnFaxMemberPopup.SetRightRounding = True
        Me.btnFaxMemberPopup.SetSubTextMode = False
        Me.btnFaxMemberPopup.SetXGap = 0
        Me.btnFaxMemberPopup.SetYGap = 0
        Me.btnFaxMemberPopup.Size = New System.Drawing.Size(88, 32)
        Me.btnFaxMemberPopup.TabIndex = 28
        Me.btnFaxMemberPopup.Text = "회원정보"
        Me.btnFaxMemberPopup.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label24.Image = CType(resources.GetObject("Label24.Image"), System.Drawing.Image)
        Me.Label24.Location = New System.Drawing.Point(384, 8)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(8, 32)
        Me.Label24.TabIndex = 15
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label23.Image = CType(resources.GetObject("Label23.Image"), System.Drawing.Image)
        Me.Label23.Location = New System.Drawing.Point(144, 8)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(8, 32)
        Me.Label23.TabIndex = 14
        '
        'btnFaxDetail
        '
        Me.btnFaxDetail.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnFaxDetail.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.NoMark
        Me.btnFaxDetail.fnHelpButton = False
        Me.btnFaxDetail.fnRightPadding = 0
        Me.btnFaxDetail.fnSoftButton = True
        Me.btnFaxDetail.Location = New System.Drawing.Point(160, 8)
        Me.btnFaxDetail.Name = "btnFaxDetail"
        Me.btnFaxDetail.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Flat
        Me.btnFaxDetail.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnFaxDetail.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnFaxDetail.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnFaxDetail.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnFaxDetail.SetFocusMark = True
        Me.btnFaxDetail.SetImageXGap = 0
        Me.btnFaxDetail.SetImageYGap = 0
        Me.btnFaxDetail.SetLeftRounding = True
        Me.btnFaxDetail.SetOnOff = True
        Me.btnFaxDetail.SetRightRounding = True
        Me.btnFaxDetail.SetSubTextMode = False
        Me.btnFaxDetail.SetXGap = 0
        Me.btnFaxDetail.SetYGap = 0
        Me.btnFaxDetail.Size = New System.Drawing.Size(104, 32)
        Me.btnFaxDetail.TabIndex = 13
        Me.btnFaxDetail.Text = "첨부 파일 확인"
        Me.btnFaxDetail.UseVisualStyleBackColor = False
        '
        'btnFaxCancel
        '
        Me.btnFaxCancel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnFaxCancel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.NoMark
        Me.btnFaxCancel.fnHelpButton = False
        Me.btnFaxCancel.fnRightPadding = 0
        Me.btnFaxCancel.fnSoftButton = True
        Me.btnFaxCancel.Location = New System.Drawing.Point(272, 8)
        Me.btnFaxCancel.Name = "btnFaxCancel"
        Me.btnFaxCancel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Flat
        Me.btnFaxCancel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnFaxCancel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnFaxCancel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnFaxCancel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnFaxCancel.SetFocusMark = True
        Me.btnFaxCancel.SetImageXGap = 0
        Me.btnFaxCancel.SetImageYGap = 0
        Me.btnFaxCancel.SetLeftRounding = True
        Me.btnFaxCancel.SetOnOff = True
        Me.btnFaxCancel.SetRightRounding = True
        Me.btnFaxCancel.SetSubTextMode = False
        Me.btnFaxCancel.SetXGap = 0
        Me.btnFaxCancel.SetYGap = 0
        Me.btnFaxCancel.Size = New System.Drawing.Size(104, 32)
        Me.btnFaxCancel.TabIndex = 10
        Me.btnFaxCancel.Text = "예약 전송 취소"
        Me.btnFaxCancel.UseVisualStyleBackColor = False
        '
        'btnFaxRefresh
        '
        Me.btnFaxRefresh.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnFaxRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.PictureOnly
        Me.btnFaxRefresh.fnHelpButton = False
        Me.btnFaxRefresh.fnRightPadding = 0
        Me.btnFaxRefresh.fnSoftButton = True
        Me.btnFaxRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnFaxRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnFaxRefresh.Name = "btnFaxRefresh"
        Me.btnFaxRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Flat
        Me.btnFaxRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnFaxRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnFaxRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnFaxRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnFaxRefresh.SetFocusMark = True
        Me.btnFaxRefresh.SetImageXGap = 0
        Me.btnFaxRefresh.SetImageYGap = 0
        Me.btnFaxRefresh.SetLeftRounding = True
        Me.btnFaxRefresh.SetOnOff = True
        Me.btnFaxRefresh.SetRightRounding = True
        Me.btnFaxRefresh.SetSubTextMode = False
        Me.btnFaxRefresh.SetXGap = 0
        Me.btnFaxRefresh.SetYGap = 0
        Me.btnFaxRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnFaxRefresh.TabIndex = 5
        Me.btnFaxRefresh.Text = " "
        Me.btnFaxRefresh.UseVisualStyleBackColor = False
        '
        'btnFaxExcel
        '
        Me.btnFaxExcel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnFaxExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.NoPicture
        Me.btnFaxExcel.fnHelpButton = False
        Me.btnFaxExcel.fnRightPadding = 0
        Me.btnFaxExcel.fnSoftButton = True
        Me.btnFaxExcel.Location = New System.Drawing.Point(400, 8)
        Me.btnFaxExcel.Name = "btnFaxExcel"
        Me.btnFaxExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Flat
        Me.btnFaxExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnFaxExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnFaxExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnFaxExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnFaxExcel.SetFocusMark = True
        Me.btnFaxExcel.SetImageXGap = 0
        Me.btnFaxExcel.SetImageYGap = 0
        Me.btnFaxExcel.SetLeftRounding = True
        Me.btnFaxExcel.SetOnOff = True
        Me.btnFaxExcel.SetRightRounding = True
        Me.btnFaxExcel.SetSubTextMode = False
        Me.btnFaxExcel.SetXGap = 0
        Me.btnFaxExcel.SetYGap = 0
        Me.btnFaxExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnFaxExcel.TabIndex = 3
        Me.btnFaxExcel.Text = "엑셀"
        Me.btnFaxExcel.UseVisualStyleBackColor = False
        '
        'tab080Deny
        '
        Me.tab080Deny.Controls.Add(Me.RiverPanel3)
        Me.tab080Deny.Location = New System.Drawing.Point(4, 34)
        Me.tab080Deny.Margin = New System.Windows.Forms.Padding(0)
        Me.tab080Deny.Name = "tab080Deny"
        Me.tab080Deny.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tab080Deny.Size = New System.Drawing.Size(1408, 625)
        Me.tab080Deny.TabIndex = 6
        Me.tab080Deny.Text = "080 거부 현황"
        Me.tab080Deny.UseVisualStyleBackColor = True
        '
        'RiverPanel3
        '
        Me.RiverPanel3.Controls.Add(Me.lvDenyList)
        Me.RiverPanel3.Controls.Add(Me.slDeny)
        Me.RiverPanel3.Controls.Add(Me.Panel16)
        Me.RiverPanel3.Controls.Add(Me.Panel17)
        Me.RiverPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel3.fnSetDiameter = 0
        Me.RiverPanel3.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel3.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel3.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel3.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.RiverPanel3.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel3.Name = "RiverPanel3"
        Me.RiverPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel3.Size = New System.Drawing.Size(1394, 610)
        Me.RiverPanel3.TabIndex = 5
        '
        'lvDenyList
        '
        Me.lvDenyList.AllowColumnReorder = True
        Me.lvDenyList.AutoNoResult = True
        Me.lvDenyList.AutoSort = True
        Me.lvDenyList.AutoSortEndUpdate = True
        Me.lvDenyList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvDenyList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chMemberNoBank, Me.chMemberNameBank, Me.chNickNameBank, Me.chDenyMemberGroup, Me.chGenderBank, Me.chMobile1Bank, Me.ColumnHeader7, Me.ColumnHeader15, Me.ColumnHeader16})
        Me.lvDenyList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvDenyList.fnSetColumnSizeSaveTF = True
        Me.lvDenyList.fnSetCopyTF = True
        Me.lvDenyList.fnSetDelTF = True
        Me.lvDenyList.fnUseFilterTF = False
        Me.lvDenyList.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.lvDenyList.FullRowSelect = True
        Me.lvDenyList.GridLines = True
        Me.lvDenyList.HideSelection = False
        Me.lvDenyList.Location = New System.Drawing.Point(1, 89)
        Me.lvDenyList.MultiSelect = False
        Me.lvDenyList.Name = "lvDenyList"
        Me.lvDenyList.Size = New System.Drawing.Size(1392, 497)
        Me.lvDenyList.TabIndex = 48
        Me.lvDenyList.UseCompatibleStateImageBehavior = False
        Me.lvDenyList.View = System.Windows.Forms.View.Details
        '
        'chMemberNoBank
        '
        Me.chMemberNoBank.Text = "회원번호"
        Me.chMemberNoBank.Width = 100
        '
        'chMemberNameBank
        '
        Me.chMemberNameBank.Text = "이름"
        Me.chMemberNameBank.Width = 80
        '
        'chNickNameBank
        '
        Me.chNickNameBank.Text = "별명"
        Me.chNickNameBank.Width = 100
        '
        'chDenyMemberGroup
        '
        Me.chDenyMemberGroup.Text = "그룹"
        Me.chDenyMemberGroup.Width = 80
        '
        'chGenderBank
        '
        Me.chGenderBank.Text = "성별"
        '
        'chMobile1Bank
        '
        Me.chMobile1Bank.Text = "휴대폰"
        Me.chMobile1Bank.Width = 100
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "메시지"
        Me.ColumnHeader7.Width = 300
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "전송일시"
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader15.Width = 120
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "거부등록일시"
        Me.ColumnHeader16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader16.Width = 120
        '
        'slDeny
        '
        Me.slDeny.BackColor = System.Drawing.Color.Transparent
        Me.slDeny.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.slDeny.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.slDeny.Location = New System.Drawing.Point(1, 586)
        Me.slDeny.Name = "slDeny"
        Me.slDeny.Size = New System.Drawing.Size(1392, 23)
        Me.slDeny.TabIndex = 47
        '
        'Panel16
        '
        Me.Panel16.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel16.Controls.Add(Me.btnDenyKeyword)
        Me.Panel16.Controls.Add(Me.txtDenyKeyword)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel16.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Panel16.Location = New System.Drawing.Point(1, 49)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(1392, 40)
        Me.Panel16.TabIndex = 29
        '
        'btnDenyKeyword
        '
        Me.btnDenyKeyword.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnDenyKeyword.ForeColor = System.Drawing.Color.Black
        Me.btnDenyKeyword.Image = My.Resources.Resources.magnifier
        Me.btnDenyKeyword.Location = New System.Drawing.Point(144, 8)
        Me.btnDenyKeyword.Name = "btnDenyKeyword"
        Me.btnDenyKeyword.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.LossBlue
        Me.btnDenyKeyword.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnDenyKeyword.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnDenyKeyword.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnDenyKeyword.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnDenyKeyword.SetFocusMark = True
        Me.btnDenyKeyword.SetImageXGap = 0
        Me.btnDenyKeyword.SetImageYGap = 0
        Me.btnDenyKeyword.SetLeftRounding = True
        Me.btnDenyKeyword.SetOnOff = True
        Me.btnDenyKeyword.SetRightRounding = True
        Me.btnDenyKeyword.SetSubTextMode = False
        Me.btnDenyKeyword.SetXGap = 0
        Me.btnDenyKeyword.SetYGap = 0
        Me.btnDenyKeyword.Size = New System.Drawing.Size(64, 25)
        Me.btnDenyKeyword.TabIndex = 4
        Me.btnDenyKeyword.Text = "찾기"
        Me.btnDenyKeyword.UseVisualStyleBackColor = False
        '
        'txtDenyKeyword
        '
        Me.txtDenyKeyword.BackColor = System.Drawing.Color.White
        Me.txtDenyKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtDenyKeyword.Location = New System.Drawing.Point(8, 8)
        Me.txtDenyKeyword.MaxLength = 40
        Me.txtDenyKeyword.Name = "txtDenyKeyword"
        Me.txtDenyKeyword.SetBackColor = System.Drawing.Color.White
        Me.txtDenyKeyword.SetBackColorChange = True
        Me.txtDenyKeyword.SetEnterToTabTF = False
        Me.txtDenyKeyword.SetForeColor = System.Drawing.Color.Black
        Me.txtDenyKeyword.SetInputAutoComma = False
        Me.txtDenyKeyword.SetInputDecimalPoint = False
        Me.txtDenyKeyword.SetInputMinus = False
        Me.txtDenyKeyword.SetInputNumber = False
        Me.txtDenyKeyword.SetInputPlus = False
        Me.txtDenyKeyword.Size = New System.Drawing.Size(128, 23)
        Me.txtDenyKeyword.TabIndex = 3
        Me.txtDenyKeyword.TextDefault = "검색어"
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.DarkGray
        Me.Panel17.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel17.Controls.Add(Me.btnDenyMemberModify)
        Me.Panel17.Controls.Add(Me.btnDenyCall)
        Me.Panel17.Controls.Add(Me.btnDenySms)
        Me.Panel17.Controls.Add(Me.Label27)
        Me.Panel17.Controls.Add(Me.btnDenyMemberPopup)
        Me.Panel17.Controls.Add(Me.Label28)
        Me.Panel17.Controls.Add(Me.btnDenyRefresh)
        Me.Panel17.Controls.Add(Me.btnDenyExcel)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel17.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Panel17.Location = New System.Drawing.Point(1, 1)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(1392, 48)
        Me.Panel17.TabIndex = 28
        '
        'btnDenyMemberModify
        '
        Me.btnDenyMemberModify.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnDenyMemberModify.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.NoMark
        Me.btnDenyMemberModify.fnHelpButton = False
        Me.btnDenyMemberModify.fnRightPadding = 0
        Me.btnDenyMemberModify.fnSoftButton = True
        Me.btnDenyMemberModify.Location = New System.Drawing.Point(160, 8)
        Me.btnDenyMemberModify.Name = "btnDenyMemberModify"
        Me.btnDenyMemberModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Flat
        Me.btnDenyMemberModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnDenyMemberModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnDenyMemberModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnDenyMemberModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnDenyMemberModify.SetFocusMark = True
        Me.btnDenyMemberModify.SetImageXGap = 0
        Me.btnDenyMemberModify.SetImageYGap = 0
        Me.btnDenyMemberModify.SetLeftRounding = True
        Me.btnDenyMemberModify.SetOnOff = True
        Me.btnDenyMemberModify.SetRightRounding = True
        Me.btnDenyMemberModify.SetSubTextMode = False
        Me.btnDenyMemberModify.SetXGap = 0
        Me.btnDenyMemberModify.SetYGap = 0
        Me.btnDenyMemberModify.Size = New System.Drawing.Size(72, 32)
        Me.btnDenyMemberModify.TabIndex = 34
        Me.btnDenyMemberModify.Text = "정보 수정"
        Me.btnDenyMemberModify.UseVisualStyleBackColor = False
        '
        'btnDenyCall
        '
        Me.btnDenyCall.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnDenyCall.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.NoPicture
        Me.btnDenyCall.fnHelpButton = False
        Me.btnDenyCall.fnRightPadding = 8
        Me.btnDenyCall.fnSoftButton = True
        Me.btnDenyCall.Location = New System.Drawing.Point(256, 8)
        Me.btnDenyCall.Name = "btnDenyCall"
        Me.btnDenyCall.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Flat
        Me.btnDenyCall.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnDenyCall.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnDenyCall.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnDenyCall.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnDenyCall.SetFocusMark = True
        Me.btnDenyCall.SetImageXGap = 0
        Me.btnDenyCall.SetImageYGap = 0
        Me.btnDenyCall.SetLeftRounding = True
        Me.btnDenyCall.SetOnOff = True
        Me.btnDenyCall.SetRightRounding = True
        Me.btnDenyCall.SetSubTextMode = False
        Me.btnDenyCall.SetXGap = 0
        Me.btnDenyCall.SetYGap = 0
        Me.btnDenyCall.Size = New System.Drawing.Size(80, 32)
        Me.btnDenyCall.TabIndex = 32
        Me.btnDenyCall.Text = "전화걸기"
        Me.btnDenyCall.UseVisualStyleBackColor = False
        '
        'btnDenySms
        '
        Me.btnDenySms.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnDenySms.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.NoPicture
        Me.btnDenySms.fnHelpButton = False
        Me.btnDenySms.fnRightPadding = 8
        Me.btnDenySms.fnSoftButton = True
        Me.btnDenySms.Location = New System.Drawing.Point(336, 8)
        Me.btnDenySms.Name = "btnDenySms"
        Me.btnDenySms.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Flat
        Me.btnDenySms.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnDenySms.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnDenySms.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnDenySms.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnDenySms.SetFocusMark = True
        Me.btnDenySms.SetImageXGap = 0
        Me.btnDenySms.SetImageYGap = 0
        Me.btnDenySms.SetLeftRounding = True
        Me.btnDenySms.SetOnOff = True
        Me.btnDenySms.SetRightRounding = True
        Me.btnDenySms.SetSubTextMode = False
        Me.btnDenySms.SetXGap = 0
        Me.btnDenySms.SetYGap = 0
        Me.btnDenySms.Size = New System.Drawing.Size(80, 32)
        Me.btnDenySms.TabIndex = 31
        Me.btnDenySms.Text = "메시지"
        Me.btnDenySms.UseVisualStyleBackColor = False
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label27.Image = CType(resources.GetObject("Label27.Image"), System.Drawing.Image)
        Me.Label27.Location = New System.Drawing.Point(144, 8)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(8, 32)
        Me.Label27.TabIndex = 28
        '
        'btnDenyMemberPopup
        '
        Me.btnDenyMemberPopup.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnDenyMemberPopup.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.PictureOnly
        Me.btnDenyMemberPopup.fnHelpButton = False
        Me.btnDenyMemberPopup.fnRightPadding = 0
        Me.btnDenyMemberPopup.fnSoftButton = True
        Me.btnDenyMemberPopup.Image = My.Resources.Resources.application_double
        Me.btnDenyMemberPopup.Location = New System.Drawing.Point(48, 8)
        Me.btnDenyMemberPopup.Name = "btnDenyMemberPopup"
        Me.btnDenyMemberPopup.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Flat
        Me.btnDenyMemberPopup.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnDenyMemberPopup.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnDenyMemberPopup.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnDenyMemberPopup.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnDenyMemberPopup.SetFocusMark = True
        Me.btnDenyMemberPopup.SetImageXGap = 0
        Me.btnDenyMemberPopup.SetImageYGap = 0
        Me.btnDenyMemberPopup.SetLeftRounding = True
        Me.btnDenyMemberPopup.SetOnOff = True
        Me.btnDenyMemberPopup.SetRightRounding = True
        Me.btnDenyMemberPopup.SetSubTextMode = False
        Me.btnDenyMemberPopup.SetXGap = 0
        Me.btnDenyMemberPopup.SetYGap = 0
        Me.btnDenyMemberPopup.Size = New System.Drawing.Size(88, 32)
        Me.btnDenyMemberPopup.TabIndex = 27
        Me.btnDenyMemberPopup.Text = "회원정보"
        Me.btnDenyMemberPopup.UseVisualStyleBackColor = False
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label28.Image = CType(resources.GetObject("Label28.Image"), System.Drawing.Image)
        Me.Label28.Location = New System.Drawing.Point(240, 8)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(8, 32)
        Me.Label28.TabIndex = 7
        '
        'btnDenyRefresh
        '
        Me.btnDenyRefresh.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnDenyRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.PictureOnly
        Me.btnDenyRefresh.fnHelpButton = False
        Me.btnDenyRefresh.fnRightPadding = 0
        Me.btnDenyRefresh.fnSoftButton = True
        Me.btnDenyRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnDenyRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnDenyRefresh.Name = "btnDenyRefresh"
        Me.btnDenyRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Flat
        Me.btnDenyRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnDenyRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnDenyRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnDenyRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnDenyRefresh.SetFocusMark = True
        Me.btnDenyRefresh.SetImageXGap = 0
        Me.btnDenyRefresh.SetImageYGap = 0
        Me.btnDenyRefresh.SetLeftRounding = True
        Me.btnDenyRefresh.SetOnOff = True
        Me.btnDenyRefresh.SetRightRounding = True
        Me.btnDenyRefresh.SetSubTextMode = False
        Me.btnDenyRefresh.SetXGap = 0
        Me.btnDenyRefresh.SetYGap = 0
        Me.btnDenyRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnDenyRefresh.TabIndex = 5
        Me.btnDenyRefresh.Text = " "
        Me.btnDenyRefresh.UseVisualStyleBackColor = False
        '
        'btnDenyExcel
        '
        Me.btnDenyExcel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnDenyExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.NoPicture
        Me.btnDenyExcel.fnHelpButton = False
        Me.btnDenyExcel.fnRightPadding = 0
        Me.btnDenyExcel.fnSoftButton = True
        Me.btnDenyExcel.Location = New System.Drawing.Point(416, 8)
        Me.btnDenyExcel.Name = "btnDenyExcel"
        Me.btnDenyExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Flat
        Me.btnDenyExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnDenyExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnDenyExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnDenyExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnDenyExcel.SetFocusMark = True
        Me.btnDenyExcel.SetImageXGap = 0
        Me.btnDenyExcel.SetImageYGap = 0
        Me.btnDenyExcel.SetLeftRounding = True
        Me.btnDenyExcel.SetOnOff = True
        Me.btnDenyExcel.SetRightRounding = True
        Me.btnDenyExcel.SetSubTextMode = False
        Me.btnDenyExcel.SetXGap = 0
        Me.btnDenyExcel.SetYGap = 0
        Me.btnDenyExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnDenyExcel.TabIndex = 3
        Me.btnDenyExcel.Text = "엑셀"
        Me.btnDenyExcel.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "이미지 파일|*.jpg;"
        Me.OpenFileDialog1.Title = "이미지 선택"
        '
        'ucSms
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.TabControl1)
        Me.DoubleBuffered = True
        Me.Name = "ucSms"
        Me.Size = New System.Drawing.Size(1412, 660)
        Me.Controls.SetChildIndex(Me.TabControl1, 0)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSmsList.ResumeLayout(False)
        Me.RiverPanel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tabSmsSend.ResumeLayout(False)
        Me.RiverPanel1.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.RiverPanel5.ResumeLayout(False)
        Me.RiverPanel5.PerformLayout()
        Me.pnlKakaoButton.ResumeLayout(False)
        Me.RiverPanel11.ResumeLayout(False)
        Me.pnlMmsImage.ResumeLayout(False)
        CType(Me.picMmsImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.tabTalk.ResumeLayout(False)
        Me.RiverPanel10.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.tabCallList.ResumeLayout(False)
        Me.RiverPanel6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.tabRecordList.ResumeLayout(False)
        Me.RiverPanel13.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.tabCallStatus.ResumeLayout(False)
        Me.RiverPanel7.ResumeLayout(False)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.tabFaxList.ResumeLayout(False)
        Me.RiverPanel9.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.tab080Deny.ResumeLayout(False)
        Me.RiverPanel3.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
