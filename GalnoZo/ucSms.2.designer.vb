Partial Class ucSms
    Inherits GalnoZo.uc00UserControl

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucSms))
        Me.btnSmsRecharge.fnHelpButton = False
        Me.btnSmsRecharge.fnRightPadding = 0
        Me.btnSmsRecharge.fnSoftButton = True
        Me.btnSmsRecharge.Location = New System.Drawing.Point(720, 8)
        Me.btnSmsRecharge.Name = "btnSmsRecharge"
        Me.btnSmsRecharge.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Normal
        Me.btnSmsRecharge.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSmsRecharge.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSmsRecharge.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSmsRecharge.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSmsRecharge.SetFocusMark = True
        Me.btnSmsRecharge.SetImageXGap = 0
        Me.btnSmsRecharge.SetImageYGap = 0
        Me.btnSmsRecharge.SetLeftRounding = True
        Me.btnSmsRecharge.SetOnOff = True
        Me.btnSmsRecharge.SetRightRounding = True
        Me.btnSmsRecharge.SetSubTextMode = False
        Me.btnSmsRecharge.SetXGap = 0
        Me.btnSmsRecharge.SetYGap = 0
        Me.btnSmsRecharge.Size = New System.Drawing.Size(80, 32)
        Me.btnSmsRecharge.TabIndex = 6
        Me.btnSmsRecharge.Text = "충전"
        '
        'btnNoticeRefresh
        '
        Me.btnNoticeRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnRefresh
        Me.btnNoticeRefresh.fnHelpButton = False
        Me.btnNoticeRefresh.fnRightPadding = 0
        Me.btnNoticeRefresh.fnSoftButton = True
        Me.btnNoticeRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnNoticeRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnNoticeRefresh.Name = "btnNoticeRefresh"
        Me.btnNoticeRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Normal
        Me.btnNoticeRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnNoticeRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnNoticeRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnNoticeRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnNoticeRefresh.SetFocusMark = True
        Me.btnNoticeRefresh.SetImageXGap = 0
        Me.btnNoticeRefresh.SetImageYGap = 0
        Me.btnNoticeRefresh.SetLeftRounding = True
        Me.btnNoticeRefresh.SetOnOff = True
        Me.btnNoticeRefresh.SetRightRounding = True
        Me.btnNoticeRefresh.SetSubTextMode = False
        Me.btnNoticeRefresh.SetXGap = 0
        Me.btnNoticeRefresh.SetYGap = 0
        Me.btnNoticeRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnNoticeRefresh.TabIndex = 5
        Me.btnNoticeRefresh.Text = " "
        '
        'slSmsMember
        '
        Me.slSmsMember.BackColor = System.Drawing.Color.Transparent
        Me.slSmsMember.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.slSmsMember.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.slSmsMember.Location = New System.Drawing.Point(1, 586)
        Me.slSmsMember.Name = "slSmsMember"
        Me.slSmsMember.Size = New System.Drawing.Size(1392, 23)
        Me.slSmsMember.TabIndex = 48
        '
        'tabTalk
        '
        Me.tabTalk.Controls.Add(Me.RiverPanel10)
        Me.tabTalk.Location = New System.Drawing.Point(4, 34)
        Me.tabTalk.Margin = New System.Windows.Forms.Padding(0)
        Me.tabTalk.Name = "tabTalk"
        Me.tabTalk.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabTalk.Size = New System.Drawing.Size(1408, 625)
        Me.tabTalk.TabIndex = 4
        Me.tabTalk.Text = "카톡 현황"
        Me.tabTalk.UseVisualStyleBackColor = True
        '
        'RiverPanel10
        '
        Me.RiverPanel10.Controls.Add(Me.lvSmsTalkList)
        Me.RiverPanel10.Controls.Add(Me.statusTalk)
        Me.RiverPanel10.Controls.Add(Me.Panel13)
        Me.RiverPanel10.Controls.Add(Me.Panel14)
        Me.RiverPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel10.fnSetDiameter = 0
        Me.RiverPanel10.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel10.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel10.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel10.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.RiverPanel10.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel10.Name = "RiverPanel10"
        Me.RiverPanel10.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel10.Size = New System.Drawing.Size(1394, 610)
        Me.RiverPanel10.TabIndex = 3
        '
        'lvSmsTalkList
        '
        Me.lvSmsTalkList.AllowColumnReorder = True
        Me.lvSmsTalkList.AutoNoResult = True
        Me.lvSmsTalkList.AutoSort = True
        Me.lvSmsTalkList.AutoSortEndUpdate = True
        Me.lvSmsTalkList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvSmsTalkList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader51, Me.chMemberNameTalk, Me.chMobile1Talk, Me.ColumnHeader60, Me.ColumnHeader55, Me.ColumnHeader56, Me.ColumnHeader57, Me.ColumnHeader54})
        Me.lvSmsTalkList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvSmsTalkList.fnSetColumnSizeSaveTF = True
        Me.lvSmsTalkList.fnSetCopyTF = True
        Me.lvSmsTalkList.fnSetDelTF = True
        Me.lvSmsTalkList.fnUseFilterTF = False
        Me.lvSmsTalkList.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.lvSmsTalkList.FullRowSelect = True
        Me.lvSmsTalkList.GridLines = True
        Me.lvSmsTalkList.HideSelection = False
        Me.lvSmsTalkList.Location = New System.Drawing.Point(1, 89)
        Me.lvSmsTalkList.Name = "lvSmsTalkList"
        Me.lvSmsTalkList.Size = New System.Drawing.Size(1392, 497)
        Me.lvSmsTalkList.TabIndex = 30
        Me.lvSmsTalkList.UseCompatibleStateImageBehavior = False
        Me.lvSmsTalkList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader51
        '
        Me.ColumnHeader51.Text = "시간"
        Me.ColumnHeader51.Width = 100
        '
        'chMemberNameTalk
        '
        Me.chMemberNameTalk.Text = "이름"
        Me.chMemberNameTalk.Width = 80
        '
        'chMobile1Talk
        '
        Me.chMobile1Talk.Text = "전화번호"
        Me.chMobile1Talk.Width = 100
        '
        'ColumnHeader60
        '
        Me.ColumnHeader60.Text = "구분"
        '
        'ColumnHeader55
        '
        Me.ColumnHeader55.Text = "전송결과"
        Me.ColumnHeader55.Width = 100
        '
        'ColumnHeader56
        '
        Me.ColumnHeader56.Text = "메시지"
        Me.ColumnHeader56.Width = 500
        '
        'ColumnHeader57
        '
        Me.ColumnHeader57.Text = "발송번호"
        Me.ColumnHeader57.Width = 100
        '
        'ColumnHeader54
        '
        Me.ColumnHeader54.Text = "비고"
        Me.ColumnHeader54.Width = 100
        '
        'statusTalk
        '
        Me.statusTalk.BackColor = System.Drawing.Color.Transparent
        Me.statusTalk.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.statusTalk.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.statusTalk.Location = New System.Drawing.Point(1, 586)
        Me.statusTalk.Name = "statusTalk"
        Me.statusTalk.Size = New System.Drawing.Size(1392, 23)
        Me.statusTalk.TabIndex = 46
        '
        'Panel13
        '
        Me.Panel13.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel13.Controls.Add(Me.rsTalkShowDivTF)
        Me.Panel13.Controls.Add(Me.chkTalkSendingViewTF)
        Me.Panel13.Controls.Add(Me.dtpTalkDate)
        Me.Panel13.Controls.Add(Me.btnTalkSearch)
        Me.Panel13.Controls.Add(Me.txtTalkKeyword)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Panel13.Location = New System.Drawing.Point(1, 49)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(1392, 40)
        Me.Panel13.TabIndex = 29
        '
        'rsTalkShowDivTF
        '
        Me.rsTalkShowDivTF.BackColor = System.Drawing.Color.Transparent
        Me.rsTalkShowDivTF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.rsTalkShowDivTF.Checked = True
        Me.rsTalkShowDivTF.fn3rdStatus = False
        Me.rsTalkShowDivTF.fnChecked = True
        Me.rsTalkShowDivTF.fnSelected = 0
        Me.rsTalkShowDivTF.fnSet3rdText = "Center"
        Me.rsTalkShowDivTF.fnSet3rdValue = "1"
        Me.rsTalkShowDivTF.fnSetOffText = "월별"
        Me.rsTalkShowDivTF.fnSetOffValue = "2"
        Me.rsTalkShowDivTF.fnSetOnText = "일별"
        Me.rsTalkShowDivTF.fnSetOnValue = "0"
        Me.rsTalkShowDivTF.Location = New System.Drawing.Point(8, 8)
        Me.rsTalkShowDivTF.Name = "rsTalkShowDivTF"
        Me.rsTalkShowDivTF.Selected = 0
        Me.rsTalkShowDivTF.Size = New System.Drawing.Size(128, 24)
        Me.rsTalkShowDivTF.TabIndex = 63
        '
        'chkTalkSendingViewTF
        '
        Me.chkTalkSendingViewTF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkTalkSendingViewTF.BackColor = System.Drawing.Color.Transparent
        Me.chkTalkSendingViewTF.Checked = True
        Me.chkTalkSendingViewTF.EventEnabled = True
        Me.chkTalkSendingViewTF.fnGetText = "예약 현황"
        Me.chkTalkSendingViewTF.Location = New System.Drawing.Point(656, 9)
        Me.chkTalkSendingViewTF.Name = "chkTalkSendingViewTF"
        Me.chkTalkSendingViewTF.Size = New System.Drawing.Size(96, 23)
        Me.chkTalkSendingViewTF.TabIndex = 61
        '
        'dtpTalkDate
        '
        Me.dtpTalkDate.BackColor = System.Drawing.Color.White
        Me.dtpTalkDate.fnSetFastDateView = True
        Me.dtpTalkDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.FastToday
        Me.dtpTalkDate.Location = New System.Drawing.Point(144, 8)
        Me.dtpTalkDate.Name = "dtpTalkDate"
        Me.dtpTalkDate.Size = New System.Drawing.Size(304, 25)
        Me.dtpTalkDate.TabIndex = 29
        '
        'btnTalkSearch
        '
        Me.btnTalkSearch.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnTalkSearch.ForeColor = System.Drawing.Color.Black
        Me.btnTalkSearch.Image = My.Resources.Resources.magnifier
        Me.btnTalkSearch.Location = New System.Drawing.Point(584, 8)
        Me.btnTalkSearch.Name = "btnTalkSearch"
        Me.btnTalkSearch.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.PointColorBlue
        Me.btnTalkSearch.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnTalkSearch.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnTalkSearch.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnTalkSearch.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnTalkSearch.SetFocusMark = True
        Me.btnTalkSearch.SetImageXGap = 0
        Me.btnTalkSearch.SetImageYGap = 0
        Me.btnTalkSearch.SetLeftRounding = True
        Me.btnTalkSearch.SetOnOff = True
        Me.btnTalkSearch.SetRightRounding = True
        Me.btnTalkSearch.SetSubTextMode = False
        Me.btnTalkSearch.SetXGap = 0
        Me.btnTalkSearch.SetYGap = 0
        Me.btnTalkSearch.Size = New System.Drawing.Size(64, 25)
        Me.btnTalkSearch.TabIndex = 4
        Me.btnTalkSearch.Text = "찾기"
        Me.btnTalkSearch.UseVisualStyleBackColor = False
        '
        'txtTalkKeyword
        '
        Me.txtTalkKeyword.BackColor = System.Drawing.Color.White
        Me.txtTalkKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtTalkKeyword.Location = New System.Drawing.Point(448, 8)
        Me.txtTalkKeyword.MaxLength = 40
        Me.txtTalkKeyword.Name = "txtTalkKeyword"
        Me.txtTalkKeyword.SetBackColor = System.Drawing.Color.White
        Me.txtTalkKeyword.SetBackColorChange = True
        Me.txtTalkKeyword.SetEnterToTabTF = False
        Me.txtTalkKeyword.SetForeColor = System.Drawing.Color.Black
        Me.txtTalkKeyword.SetInputAutoComma = False
        Me.txtTalkKeyword.SetInputDecimalPoint = False
        Me.txtTalkKeyword.SetInputMinus = False
        Me.txtTalkKeyword.SetInputNumber = False
        Me.txtTalkKeyword.SetInputPlus = False
        Me.txtTalkKeyword.Size = New System.Drawing.Size(128, 23)
        Me.txtTalkKeyword.TabIndex = 3
        Me.txtTalkKeyword.TextDefault = "검색어"
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.DarkGray
        Me.Panel14.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel14.Controls.Add(Me.Label21)
        Me.Panel14.Controls.Add(Me.btnTalkMemberPopup)
        Me.Panel14.Controls.Add(Me.btnTalkCancel)
        Me.Panel14.Controls.Add(Me.btnMemberModifyTalk)
        Me.Panel14.Controls.Add(Me.Label15)
        Me.Panel14.Controls.Add(Me.btnTalkSendSms)
        Me.Panel14.Controls.Add(Me.btnTalkDetail)
        Me.Panel14.Controls.Add(Me.btnTalkRefresh)
        Me.Panel14.Controls.Add(Me.Label16)
        Me.Panel14.Controls.Add(Me.btnTalkExcel)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Panel14.Location = New System.Drawing.Point(1, 1)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(1392, 48)
        Me.Panel14.TabIndex = 28
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label21.Image = CType(resources.GetObject("Label21.Image"), System.Drawing.Image)
        Me.Label21.Location = New System.Drawing.Point(144, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(8, 32)
        Me.Label21.TabIndex = 28
        '
        'btnTalkMemberPopup
        '
        Me.btnTalkMemberPopup.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnTalkMemberPopup.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnRefresh
        Me.btnTalkMemberPopup.fnHelpButton = False
        Me.btnTalkMemberPopup.fnRightPadding = 0
        Me.btnTalkMemberPopup.fnSoftButton = True
        Me.btnTalkMemberPopup.Image = My.Resources.Resources.application_double
        Me.btnTalkMemberPopup.Location = New System.Drawing.Point(48, 8)
        Me.btnTalkMemberPopup.Name = "btnTalkMemberPopup"
        Me.btnTalkMemberPopup.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Normal
        Me.btnTalkMemberPopup.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnTalkMemberPopup.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnTalkMemberPopup.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnTalkMemberPopup.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnTalkMemberPopup.SetFocusMark = True
        Me.btnTalkMemberPopup.SetImageXGap = 0
        Me.btnTalkMemberPopup.SetImageYGap = 0
        Me.btnTalkMemberPopup.SetLeftRounding = True
        Me.btnTalkMemberPopup.SetOnOff = True
        Me.btnTalkMemberPopup.SetRightRounding = True
        Me.btnTalkMemberPopup.SetSubTextMode = False
        Me.btnTalkMemberPopup.SetXGap = 0
        Me.btnTalkMemberPopup.SetYGap = 0
        Me.btnTalkMemberPopup.Size = New System.Drawing.Size(88, 32)
        Me.btnTalkMemberPopup.TabIndex = 27
        Me.btnTalkMemberPopup.Text = "회원정보"
        Me.btnTalkMemberPopup.UseVisualStyleBackColor = False
        '
        'btnTalkCancel
        '
        Me.btnTalkCancel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnTalkCancel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnTalkCancel.fnHelpButton = False
        Me.btnTalkCancel.fnRightPadding = 0
        Me.btnTalkCancel.fnSoftButton = True
        Me.btnTalkCancel.Location = New System.Drawing.Point(240, 8)
        Me.btnTalkCancel.Name = "btnTalkCancel"
        Me.btnTalkCancel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Normal
        Me.btnTalkCancel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnTalkCancel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnTalkCancel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnTalkCancel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnTalkCancel.SetFocusMark = True
        Me.btnTalkCancel.SetImageXGap = 0
        Me.btnTalkCancel.SetImageYGap = 0
        Me.btnTalkCancel.SetLeftRounding = True
        Me.btnTalkCancel.SetOnOff = True
        Me.btnTalkCancel.SetRightRounding = True
        Me.btnTalkCancel.SetSubTextMode = False
        Me.btnTalkCancel.SetXGap = 0
        Me.btnTalkCancel.SetYGap = 0
        Me.btnTalkCancel.Size = New System.Drawing.Size(104, 32)
        Me.btnTalkCancel.TabIndex = 18
        Me.btnTalkCancel.Text = "예약 전송 취소"
        Me.btnTalkCancel.UseVisualStyleBackColor = False
        '
        'btnMemberModifyTalk
        '
        Me.btnMemberModifyTalk.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberModifyTalk.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnModify
        Me.btnMemberModifyTalk.fnHelpButton = False
        Me.btnMemberModifyTalk.fnRightPadding = 0
        Me.btnMemberModifyTalk.fnSoftButton = True
        Me.btnMemberModifyTalk.Location = New System.Drawing.Point(480, 8)
        Me.btnMemberModifyTalk.Name = "btnMemberModifyTalk"
        Me.btnMemberModifyTalk.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Normal
        Me.btnMemberModifyTalk.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberModifyTalk.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberModifyTalk.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberModifyTalk.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberModifyTalk.SetFocusMark = True
        Me.btnMemberModifyTalk.SetImageXGap = 0
        Me.btnMemberModifyTalk.SetImageYGap = 0
        Me.btnMemberModifyTalk.SetLeftRounding = True
        Me.btnMemberModifyTalk.SetOnOff = True
        Me.btnMemberModifyTalk.SetRightRounding = True
        Me.btnMemberModifyTalk.SetSubTextMode = False
        Me.btnMemberModifyTalk.SetXGap = 0
        Me.btnMemberModifyTalk.SetYGap = 0
        Me.btnMemberModifyTalk.Size = New System.Drawing.Size(72, 32)
        Me.btnMemberModifyTalk.TabIndex = 17
        Me.btnMemberModifyTalk.Text = "번호 수정"
        Me.btnMemberModifyTalk.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label15.Image = CType(resources.GetObject("Label15.Image"), System.Drawing.Image)
        Me.Label15.Location = New System.Drawing.Point(560, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(8, 32)
        Me.Label15.TabIndex = 16
        '
        'btnTalkSendSms
        '
        Me.btnTalkSendSms.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnTalkSendSms.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnTalkSendSms.fnHelpButton = False
        Me.btnTalkSendSms.fnRightPadding = 0
        Me.btnTalkSendSms.fnSoftButton = True
        Me.btnTalkSendSms.Location = New System.Drawing.Point(352, 8)
        Me.btnTalkSendSms.Name = "btnTalkSendSms"
        Me.btnTalkSendSms.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Normal
        Me.btnTalkSendSms.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnTalkSendSms.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnTalkSendSms.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnTalkSendSms.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnTalkSendSms.SetFocusMark = True
        Me.btnTalkSendSms.SetImageXGap = 0
        Me.btnTalkSendSms.SetImageYGap = 0
        Me.btnTalkSendSms.SetLeftRounding = True
        Me.btnTalkSendSms.SetOnOff = True
        Me.btnTalkSendSms.SetRightRounding = True
        Me.btnTalkSendSms.SetSubTextMode = False
        Me.btnTalkSendSms.SetXGap = 0
        Me.btnTalkSendSms.SetYGap = 0
        Me.btnTalkSendSms.Size = New System.Drawing.Size(104, 32)
        Me.btnTalkSendSms.TabIndex = 15
        Me.btnTalkSendSms.Text = "문자로 재전송"
        Me.btnTalkSendSms.UseVisualStyleBackColor = False
        '
        'btnTalkDetail
        '
        Me.btnTalkDetail.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnTalkDetail.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnTalkDetail.fnHelpButton = False
        Me.btnTalkDetail.fnRightPadding = 0
        Me.btnTalkDetail.fnSoftButton = True
        Me.btnTalkDetail.Location = New System.Drawing.Point(160, 8)
        Me.btnTalkDetail.Name = "btnTalkDetail"
        Me.btnTalkDetail.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Normal
        Me.btnTalkDetail.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnTalkDetail.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnTalkDetail.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnTalkDetail.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnTalkDetail.SetFocusMark = True
        Me.btnTalkDetail.SetImageXGap = 0
        Me.btnTalkDetail.SetImageYGap = 0
        Me.btnTalkDetail.SetLeftRounding = True
        Me.btnTalkDetail.SetOnOff = True
        Me.btnTalkDetail.SetRightRounding = True
        Me.btnTalkDetail.SetSubTextMode = False
        Me.btnTalkDetail.SetXGap = 0
        Me.btnTalkDetail.SetYGap = 0
        Me.btnTalkDetail.Size = New System.Drawing.Size(72, 32)
        Me.btnTalkDetail.TabIndex = 14
        Me.btnTalkDetail.Text = "상세 정보"
        Me.btnTalkDetail.UseVisualStyleBackColor = False
        '
        'btnTalkRefresh
        '
        Me.btnTalkRefresh.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnTalkRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnRefresh
        Me.btnTalkRefresh.fnHelpButton = False
        Me.btnTalkRefresh.fnRightPadding = 0
        Me.btnTalkRefresh.fnSoftButton = True
        Me.btnTalkRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnTalkRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnTalkRefresh.Name = "btnTalkRefresh"
        Me.btnTalkRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Normal
        Me.btnTalkRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnTalkRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnTalkRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnTalkRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnTalkRefresh.SetFocusMark = True
        Me.btnTalkRefresh.SetImageXGap = 0
        Me.btnTalkRefresh.SetImageYGap = 0
        Me.btnTalkRefresh.SetLeftRounding = True
        Me.btnTalkRefresh.SetOnOff = True
        Me.btnTalkRefresh.SetRightRounding = True
        Me.btnTalkRefresh.SetSubTextMode = False
        Me.btnTalkRefresh.SetXGap = 0
        Me.btnTalkRefresh.SetYGap = 0
        Me.btnTalkRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnTalkRefresh.TabIndex = 5
        Me.btnTalkRefresh.Text = " "
        Me.btnTalkRefresh.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label16.Image = CType(resources.GetObject("Label16.Image"), System.Drawing.Image)
        Me.Label16.Location = New System.Drawing.Point(464, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(8, 32)
        Me.Label16.TabIndex = 1
        '
        'btnTalkExcel
        '
        Me.btnTalkExcel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnTalkExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnExcel
        Me.btnTalkExcel.fnHelpButton = False
        Me.btnTalkExcel.fnRightPadding = 0
        Me.btnTalkExcel.fnSoftButton = True
        Me.btnTalkExcel.Location = New System.Drawing.Point(576, 8)
        Me.btnTalkExcel.Name = "btnTalkExcel"
        Me.btnTalkExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Normal
        Me.btnTalkExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnTalkExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnTalkExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnTalkExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnTalkExcel.SetFocusMark = True
        Me.btnTalkExcel.SetImageXGap = 0
        Me.btnTalkExcel.SetImageYGap = 0
        Me.btnTalkExcel.SetLeftRounding = True
        Me.btnTalkExcel.SetOnOff = True
        Me.btnTalkExcel.SetRightRounding = True
        Me.btnTalkExcel.SetSubTextMode = False
        Me.btnTalkExcel.SetXGap = 0
        Me.btnTalkExcel.SetYGap = 0
        Me.btnTalkExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnTalkExcel.TabIndex = 3
        Me.btnTalkExcel.Text = "엑셀"
        Me.btnTalkExcel.UseVisualStyleBackColor = False
        '
        'tabCallList
        '
        Me.tabCallList.BackColor = System.Drawing.Color.White
        Me.tabCallList.Controls.Add(Me.RiverPanel6)
        Me.tabCallList.Location = New System.Drawing.Point(4, 34)
        Me.tabCallList.Margin = New System.Windows.Forms.Padding(0)
        Me.tabCallList.Name = "tabCallList"
        Me.tabCallList.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabCallList.Size = New System.Drawing.Size(1408, 625)
        Me.tabCallList.TabIndex = 2
        Me.tabCallList.Text = "통화 목록"
        '
        'RiverPanel6
        '
        Me.RiverPanel6.Controls.Add(Me.lvSmsCallList)
        Me.RiverPanel6.Controls.Add(Me.statusCall)
        Me.RiverPanel6.Controls.Add(Me.Panel5)
        Me.RiverPanel6.Controls.Add(Me.Panel8)
        Me.RiverPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel6.fnSetDiameter = 0
        Me.RiverPanel6.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel6.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel6.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel6.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel6.Name = "RiverPanel6"
        Me.RiverPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel6.Size = New System.Drawing.Size(1394, 610)
        Me.RiverPanel6.TabIndex = 4
        '
        'lvSmsCallList
        '
        Me.lvSmsCallList.AllowColumnReorder = True
        Me.lvSmsCallList.AutoNoResult = True
        Me.lvSmsCallList.AutoSort = False
        Me.lvSmsCallList.AutoSortEndUpdate = False
        Me.lvSmsCallList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvSmsCallList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader20, Me.ColumnHeader5, Me.ColumnHeader21, Me.ColumnHeader25, Me.ColumnHeader32, Me.chMemberNameCall, Me.chNickNameCall, Me.chMemberGroupCall, Me.ColumnHeader61, Me.ColumnHeader62, Me.ColumnHeader4, Me.ColumnHeader63, Me.ColumnHeader64, Me.ColumnHeader65})
        Me.lvSmsCallList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvSmsCallList.fnSetColumnSizeSaveTF = False
        Me.lvSmsCallList.fnSetCopyTF = True
        Me.lvSmsCallList.fnSetDelTF = True
        Me.lvSmsCallList.fnUseFilterTF = False
        Me.lvSmsCallList.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.lvSmsCallList.FullRowSelect = True
        Me.lvSmsCallList.GridLines = True
        Me.lvSmsCallList.HideSelection = False
        Me.lvSmsCallList.Location = New System.Drawing.Point(1, 89)
        Me.lvSmsCallList.MultiSelect = False
        Me.lvSmsCallList.Name = "lvSmsCallList"
        Me.lvSmsCallList.Size = New System.Drawing.Size(1392, 497)
        Me.lvSmsCallList.TabIndex = 49
        Me.lvSmsCallList.UseCompatibleStateImageBehavior = False
        Me.lvSmsCallList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "구분"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "수신번호"
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "통화일자"
        Me.ColumnHeader21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader21.Width = 100
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "시간"
        Me.ColumnHeader25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader25.Width = 100
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "발신번호"
        Me.ColumnHeader32.Width = 100
        '
        'chMemberNameCall
        '
        Me.chMemberNameCall.Text = "이름"
        Me.chMemberNameCall.Width = 100
        '
        'chNickNameCall
        '
        Me.chNickNameCall.Text = "별명"
        Me.chNickNameCall.Width = 100
        '
        'chMemberGroupCall
        '
        Me.chMemberGroupCall.Text = "그룹"
        Me.chMemberGroupCall.Width = 100
        '
        'ColumnHeader61
        '
        Me.ColumnHeader61.Text = "전화요청"
        Me.ColumnHeader61.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader61.Width = 80
        '
        'ColumnHeader62
        '
        Me.ColumnHeader62.Text = "스팸통화"
        Me.ColumnHeader62.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader62.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "담당자"
        Me.ColumnHeader4.Width = 80
        '
        'ColumnHeader63
        '
        Me.ColumnHeader63.Text = "통화메모"
        Me.ColumnHeader63.Width = 200
        '
        'ColumnHeader64
        '
        Me.ColumnHeader64.Text = "통화시간"
        Me.ColumnHeader64.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader64.Width = 100
        '
        'ColumnHeader65
        '
        Me.ColumnHeader65.Text = "기기"
        Me.ColumnHeader65.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'statusCall
        '
        Me.statusCall.BackColor = System.Drawing.Color.Transparent
        Me.statusCall.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.statusCall.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.statusCall.Location = New System.Drawing.Point(1, 586)
        Me.statusCall.Name = "statusCall"
        Me.statusCall.Size = New System.Drawing.Size(1392, 23)
        Me.statusCall.TabIndex = 50
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel5.Controls.Add(Me.cboRcvUserName)
        Me.Panel5.Controls.Add(Me.dtpCallDate)
        Me.Panel5.Controls.Add(Me.btnCallSearch)
        Me.Panel5.Controls.Add(Me.txtCallKeyword)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(1, 49)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1392, 40)
        Me.Panel5.TabIndex = 29
        '
        'cboRcvUserName
        '
        Me.cboRcvUserName.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboRcvUserName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRcvUserName.fnSetDefaultTextColor = True
        Me.cboRcvUserName.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboRcvUserName.ItemHeight = 17
        Me.cboRcvUserName.Location = New System.Drawing.Point(416, 9)
        Me.cboRcvUserName.Name = "cboRcvUserName"
        Me.cboRcvUserName.Size = New System.Drawing.Size(120, 23)
        Me.cboRcvUserName.TabIndex = 33
        '
        'dtpCallDate
        '
        Me.dtpCallDate.BackColor = System.Drawing.Color.White
        Me.dtpCallDate.fnSetFastDateView = True
        Me.dtpCallDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.FastDate
        Me.dtpCallDate.Location = New System.Drawing.Point(8, 8)
        Me.dtpCallDate.Name = "dtpCallDate"
        Me.dtpCallDate.Size = New System.Drawing.Size(408, 25)
        Me.dtpCallDate.TabIndex = 32
        '
        'btnCallSearch
        '
        Me.btnCallSearch.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnCallSearch.ForeColor = System.Drawing.Color.Black
        Me.btnCallSearch.Image = My.Resources.Resources.magnifier
        Me.btnCallSearch.Location = New System.Drawing.Point(680, 8)
        Me.btnCallSearch.Name = "btnCallSearch"
        Me.btnCallSearch.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.PointColorBlue
        Me.btnCallSearch.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCallSearch.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCallSearch.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCallSearch.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCallSearch.SetFocusMark = True
        Me.btnCallSearch.SetImageXGap = 0
        Me.btnCallSearch.SetImageYGap = 0
        Me.btnCallSearch.SetLeftRounding = True
        Me.btnCallSearch.SetOnOff = True
        Me.btnCallSearch.SetRightRounding = True
        Me.btnCallSearch.SetSubTextMode = False
        Me.btnCallSearch.SetXGap = 0
        Me.btnCallSearch.SetYGap = 0
        Me.btnCallSearch.Size = New System.Drawing.Size(64, 24)
        Me.btnCallSearch.TabIndex = 4
        Me.btnCallSearch.Text = "찾기"
        Me.btnCallSearch.UseVisualStyleBackColor = False
        '
        'txtCallKeyword
        '
        Me.txtCallKeyword.BackColor = System.Drawing.Color.White
        Me.txtCallKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtCallKeyword.Location = New System.Drawing.Point(544, 9)
        Me.txtCallKeyword.MaxLength = 40
        Me.txtCallKeyword.Name = "txtCallKeyword"
        Me.txtCallKeyword.SetBackColor = System.Drawing.Color.White
        Me.txtCallKeyword.SetBackColorChange = True
        Me.txtCallKeyword.SetEnterToTabTF = False
        Me.txtCallKeyword.SetForeColor = System.Drawing.Color.Black
        Me.txtCallKeyword.SetInputAutoComma = False
        Me.txtCallKeyword.SetInputDecimalPoint = False
        Me.txtCallKeyword.SetInputMinus = False
        Me.txtCallKeyword.SetInputNumber = False
        Me.txtCallKeyword.SetInputPlus = False
        Me.txtCallKeyword.Size = New System.Drawing.Size(128, 23)
        Me.txtCallKeyword.TabIndex = 3
        Me.txtCallKeyword.TextDefault = "검색어"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel8.Controls.Add(Me.btnCallSms)
        Me.Panel8.Controls.Add(Me.btnCallCall)
        Me.Panel8.Controls.Add(Me.btnUsMemberCallList)
        Me.Panel8.Controls.Add(Me.Label22)
        Me.Panel8.Controls.Add(Me.btnCallMemberPopup)
        Me.Panel8.Controls.Add(Me.btnMemberAdd)
        Me.Panel8.Controls.Add(Me.Label8)
        Me.Panel8.Controls.Add(Me.btnCallModify)
        Me.Panel8.Controls.Add(Me.btnCallRefresh)
        Me.Panel8.Controls.Add(Me.Label7)
        Me.Panel8.Controls.Add(Me.btnCallExcel)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(1, 1)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1392, 48)
        Me.Panel8.TabIndex = 28
        '
        'btnCallSms
        '
        Me.btnCallSms.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnCallSms.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnExcel
        Me.btnCallSms.fnHelpButton = False
        Me.btnCallSms.fnRightPadding = 8
        Me.btnCallSms.fnSoftButton = True
        Me.btnCallSms.Location = New System.Drawing.Point(520, 8)
        Me.btnCallSms.Name = "btnCallSms"
        Me.btnCallSms.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Normal
        Me.btnCallSms.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCallSms.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCallSms.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCallSms.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCallSms.SetFocusMark = True
        Me.btnCallSms.SetImageXGap = 0
        Me.btnCallSms.SetImageYGap = 0
        Me.btnCallSms.SetLeftRounding = True
        Me.btnCallSms.SetOnOff = True
        Me.btnCallSms.SetRightRounding = True
        Me.btnCallSms.SetSubTextMode = False
        Me.btnCallSms.SetXGap = 0
        Me.btnCallSms.SetYGap = 0
        Me.btnCallSms.Size = New System.Drawing.Size(80, 32)
        Me.btnCallSms.TabIndex = 36
        Me.btnCallSms.Text = "메시지"
        Me.btnCallSms.UseVisualStyleBackColor = False
        '
        'btnCallCall
        '
        Me.btnCallCall.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnCallCall.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnExcel
        Me.btnCallCall.fnHelpButton = False
        Me.btnCallCall.fnRightPadding = 8
        Me.btnCallCall.fnSoftButton = True
        Me.btnCallCall.Location = New System.Drawing.Point(440, 8)
        Me.btnCallCall.Name = "btnCallCall"
        Me.btnCallCall.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Normal
        Me.btnCallCall.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCallCall.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCallCall.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCallCall.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCallCall.SetFocusMark = True
        Me.btnCallCall.SetImageXGap = 0
        Me.btnCallCall.SetImageYGap = 0
        Me.btnCallCall.SetLeftRounding = True
        Me.btnCallCall.SetOnOff = True
        Me.btnCallCall.SetRightRounding = True
        Me.btnCallCall.SetSubTextMode = False
        Me.btnCallCall.SetXGap = 0
        Me.btnCallCall.SetYGap = 0
        Me.btnCallCall.Size = New System.Drawing.Size(80, 32)
        Me.btnCallCall.TabIndex = 35
        Me.btnCallCall.Text = "전화걸기"
        Me.btnCallCall.UseVisualStyleBackColor = False
        '
        'btnUsMemberCallList
        '
        Me.btnUsMemberCallList.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnUsMemberCallList.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnUsMemberCallList.fnHelpButton = False
        Me.btnUsMemberCallList.fnRightPadding = 0
        Me.btnUsMemberCallList.fnSoftButton = True
        Me.btnUsMemberCallList.Location = New System.Drawing.Point(240, 8)
        Me.btnUsMemberCallList.Name = "btnUsMemberCallList"
        Me.btnUsMemberCallList.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Normal
        Me.btnUsMemberCallList.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnUsMemberCallList.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnUsMemberCallList.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnUsMemberCallList.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnUsMemberCallList.SetFocusMark = True
        Me.btnUsMemberCallList.SetImageXGap = 0
        Me.btnUsMemberCallList.SetImageYGap = 0
        Me.btnUsMemberCallList.SetLeftRounding = True
        Me.btnUsMemberCallList.SetOnOff = True
        Me.btnUsMemberCallList.SetRightRounding = True
        Me.btnUsMemberCallList.SetSubTextMode = False
        Me.btnUsMemberCallList.SetXGap = 0
        Me.btnUsMemberCallList.SetYGap = 0
        Me.btnUsMemberCallList.Size = New System.Drawing.Size(80, 32)
        Me.btnUsMemberCallList.TabIndex = 34
        Me.btnUsMemberCallList.Text = "통화 이력"
        Me.btnUsMemberCallList.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.Image = CType(resources.GetObject("Label22.Image"), System.Drawing.Image)
        Me.Label22.Location = New System.Drawing.Point(144, 8)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(8, 32)
        Me.Label22.TabIndex = 28
        '
        'btnCallMemberPopup
        '
        Me.btnCallMemberPopup.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnRefresh
        Me.btnCallMemberPopup.fnHelpButton = False
        Me.btnCallMemberPopup.fnRightPadding = 0
        Me.btnCallMemberPopup.fnSoftButton = True
        Me.btnCallMemberPopup.Image = My.Resources.Resources.application_double
        Me.btnCallMemberPopup.Location = New System.Drawing.Point(48, 8)
        Me.btnCallMemberPopup.Name = "btnCallMemberPopup"
        Me.btnCallMemberPopup.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Normal
        Me.btnCallMemberPopup.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCallMemberPopup.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCallMemberPopup.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCallMemberPopup.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCallMemberPopup.SetFocusMark = True
        Me.btnCallMemberPopup.SetImageXGap = 0
        Me.btnCallMemberPopup.SetImageYGap = 0
        Me.btnCallMemberPopup.SetLeftRounding = True
        Me.btnCallMemberPopup.SetOnOff = True
        Me.btnCallMemberPopup.SetRightRounding = True
        Me.btnCallMemberPopup.SetSubTextMode = False
        Me.btnCallMemberPopup.SetXGap = 0
        Me.btnCallMemberPopup.SetYGap = 0
        Me.btnCallMemberPopup.Size = New System.Drawing.Size(88, 32)
        Me.btnCallMemberPopup.TabIndex = 27
        Me.btnCallMemberPopup.Text = "회원정보"
        '
        'btnMemberAdd
        '
        Me.btnMemberAdd.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnModify
        Me.btnMemberAdd.fnHelpButton = False
        Me.btnMemberAdd.fnRightPadding = 0
        Me.btnMemberAdd.fnSoftButton = True
        Me.btnMemberAdd.Location = New System.Drawing.Point(344, 8)
        Me.btnMemberAdd.Name = "btnMemberAdd"
        Me.btnMemberAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Normal
        Me.btnMemberAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberAdd.SetFocusMark = True
        Me.btnMemberAdd.SetImageXGap = 0
        Me.btnMemberAdd.SetImageYGap = 0
        Me.btnMemberAdd.SetLeftRounding = True
        Me.btnMemberAdd.SetOnOff = True
        Me.btnMemberAdd.SetRightRounding = True
        Me.btnMemberAdd.SetSubTextMode = False
        Me.btnMemberAdd.SetXGap = 0
        Me.btnMemberAdd.SetYGap = 0
        Me.btnMemberAdd.Size = New System.Drawing.Size(72, 32)
        Me.btnMemberAdd.TabIndex = 8
        Me.btnMemberAdd.Text = "회원 등록"
        '
        'Label8
        '
        Me.Label8.Image = CType(resources.GetObject("Label8.Image"), System.Drawing.Image)
        Me.Label8.Location = New System.Drawing.Point(424, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(8, 32)
        Me.Label8.TabIndex = 7
        '
        'btnCallModify
        '
        Me.btnCallModify.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnDefault
        Me.btnCallModify.fnHelpButton = False
        Me.btnCallModify.fnRightPadding = 0
        Me.btnCallModify.fnSoftButton = True
        Me.btnCallModify.Location = New System.Drawing.Point(160, 8)
        Me.btnCallModify.Name = "btnCallModify"
        Me.btnCallModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Normal
        Me.btnCallModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCallModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCallModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCallModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCallModify.SetFocusMark = True
        Me.btnCallModify.SetImageXGap = 0
        Me.btnCallModify.SetImageYGap = 0
        Me.btnCallModify.SetLeftRounding = True
        Me.btnCallModify.SetOnOff = True
        Me.btnCallModify.SetRightRounding = True
        Me.btnCallModify.SetSubTextMode = False
        Me.btnCallModify.SetXGap = 0
        Me.btnCallModify.SetYGap = 0
        Me.btnCallModify.Size = New System.Drawing.Size(72, 32)
        Me.btnCallModify.TabIndex = 6
        Me.btnCallModify.Text = "수정"
        '
        'btnCallRefresh
        '
        Me.btnCallRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.btnRefresh
        Me.btnCallRefresh.fnHelpButton = False
        Me.btnCallRefresh.fnRightPadding = 0
        Me.btnCallRefresh.fnSoftButton = True
        Me.btnCallRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnCallRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnCallRefresh.Name = "btnCallRefresh"
        Me.btnCallRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Normal
    End Sub

End Class
