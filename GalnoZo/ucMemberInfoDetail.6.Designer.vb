Partial Class ucMemberInfoDetail
    Inherits System.Windows.Forms.UserControl

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    'It can be modified using the Windows Form designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucMemberInfoDetail))
        Me.btnMemberSmsPrint.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnMemberSmsPrint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberSmsPrint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberSmsPrint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberSmsPrint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberSmsPrint.SetFocusMark = True
        Me.btnMemberSmsPrint.SetImageXGap = 0
        Me.btnMemberSmsPrint.SetImageYGap = 0
        Me.btnMemberSmsPrint.SetLeftRounding = True
        Me.btnMemberSmsPrint.SetOnOff = True
        Me.btnMemberSmsPrint.SetRightRounding = True
        Me.btnMemberSmsPrint.SetSubTextMode = False
        Me.btnMemberSmsPrint.SetXGap = 0
        Me.btnMemberSmsPrint.SetYGap = 0
        Me.btnMemberSmsPrint.Size = New System.Drawing.Size(32, 24)
        Me.btnMemberSmsPrint.TabIndex = 18
        Me.btnMemberSmsPrint.Text = " "
        Me.btnMemberSmsPrint.UseVisualStyleBackColor = False
        '
        'btnMemberSmsDetail
        '
        Me.btnMemberSmsDetail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberSmsDetail.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberSmsDetail.ForeColor = System.Drawing.Color.Black
        Me.btnMemberSmsDetail.Location = New System.Drawing.Point(828, 8)
        Me.btnMemberSmsDetail.Name = "btnMemberSmsDetail"
        Me.btnMemberSmsDetail.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnMemberSmsDetail.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberSmsDetail.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberSmsDetail.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberSmsDetail.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberSmsDetail.SetFocusMark = True
        Me.btnMemberSmsDetail.SetImageXGap = 0
        Me.btnMemberSmsDetail.SetImageYGap = 0
        Me.btnMemberSmsDetail.SetLeftRounding = True
        Me.btnMemberSmsDetail.SetOnOff = True
        Me.btnMemberSmsDetail.SetRightRounding = True
        Me.btnMemberSmsDetail.SetSubTextMode = False
        Me.btnMemberSmsDetail.SetXGap = 0
        Me.btnMemberSmsDetail.SetYGap = 0
        Me.btnMemberSmsDetail.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberSmsDetail.TabIndex = 33
        Me.btnMemberSmsDetail.Text = "자세히"
        Me.btnMemberSmsDetail.UseVisualStyleBackColor = False
        '
        'btnMemberSmsExcel
        '
        Me.btnMemberSmsExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberSmsExcel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberSmsExcel.ForeColor = System.Drawing.Color.Black
        Me.btnMemberSmsExcel.Image = CType(resources.GetObject("btnMemberSmsExcel.Image"), System.Drawing.Image)
        Me.btnMemberSmsExcel.Location = New System.Drawing.Point(925, 8)
        Me.btnMemberSmsExcel.Name = "btnMemberSmsExcel"
        Me.btnMemberSmsExcel.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnMemberSmsExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberSmsExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberSmsExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberSmsExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberSmsExcel.SetFocusMark = True
        Me.btnMemberSmsExcel.SetImageXGap = 0
        Me.btnMemberSmsExcel.SetImageYGap = 0
        Me.btnMemberSmsExcel.SetLeftRounding = True
        Me.btnMemberSmsExcel.SetOnOff = True
        Me.btnMemberSmsExcel.SetRightRounding = True
        Me.btnMemberSmsExcel.SetSubTextMode = False
        Me.btnMemberSmsExcel.SetXGap = 0
        Me.btnMemberSmsExcel.SetYGap = 0
        Me.btnMemberSmsExcel.Size = New System.Drawing.Size(32, 24)
        Me.btnMemberSmsExcel.TabIndex = 29
        Me.btnMemberSmsExcel.Text = " "
        Me.btnMemberSmsExcel.UseVisualStyleBackColor = False
        '
        'tabMemberTalk
        '
        Me.tabMemberTalk.Controls.Add(Me.RiverPanel12)
        Me.tabMemberTalk.Location = New System.Drawing.Point(4, 32)
        Me.tabMemberTalk.Margin = New System.Windows.Forms.Padding(0)
        Me.tabMemberTalk.Name = "tabMemberTalk"
        Me.tabMemberTalk.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabMemberTalk.Size = New System.Drawing.Size(1020, 294)
        Me.tabMemberTalk.TabIndex = 18
        Me.tabMemberTalk.Text = "카카오톡"
        Me.tabMemberTalk.UseVisualStyleBackColor = True
        '
        'RiverPanel12
        '
        Me.RiverPanel12.Controls.Add(Me.lvMemberInfoTalk)
        Me.RiverPanel12.Controls.Add(Me.stMemberInfoTalk)
        Me.RiverPanel12.Controls.Add(Me.Panel20)
        Me.RiverPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel12.fnSetDiameter = 0
        Me.RiverPanel12.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel12.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel12.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel12.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel12.Name = "RiverPanel12"
        Me.RiverPanel12.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel12.Size = New System.Drawing.Size(1006, 279)
        Me.RiverPanel12.TabIndex = 43
        '
        'lvMemberInfoTalk
        '
        Me.lvMemberInfoTalk.AllowColumnReorder = True
        Me.lvMemberInfoTalk.AutoNoResult = False
        Me.lvMemberInfoTalk.AutoSort = True
        Me.lvMemberInfoTalk.AutoSortEndUpdate = True
        Me.lvMemberInfoTalk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMemberInfoTalk.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader58, Me.ColumnHeader59, Me.ColumnHeader60, Me.ColumnHeader61, Me.ColumnHeader63})
        Me.lvMemberInfoTalk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMemberInfoTalk.fnSetColumnSizeSaveTF = True
        Me.lvMemberInfoTalk.fnSetCopyTF = True
        Me.lvMemberInfoTalk.fnSetDelTF = True
        Me.lvMemberInfoTalk.fnUseFilterTF = False
        Me.lvMemberInfoTalk.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.lvMemberInfoTalk.FullRowSelect = True
        Me.lvMemberInfoTalk.GridLines = True
        Me.lvMemberInfoTalk.HideSelection = False
        Me.lvMemberInfoTalk.Location = New System.Drawing.Point(1, 41)
        Me.lvMemberInfoTalk.MultiSelect = False
        Me.lvMemberInfoTalk.Name = "lvMemberInfoTalk"
        Me.lvMemberInfoTalk.Size = New System.Drawing.Size(1004, 214)
        Me.lvMemberInfoTalk.TabIndex = 1
        Me.lvMemberInfoTalk.UseCompatibleStateImageBehavior = False
        Me.lvMemberInfoTalk.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader58
        '
        Me.ColumnHeader58.Text = "일시"
        Me.ColumnHeader58.Width = 100
        '
        'ColumnHeader59
        '
        Me.ColumnHeader59.Text = "구분"
        '
        'ColumnHeader60
        '
        Me.ColumnHeader60.Text = "전송결과"
        Me.ColumnHeader60.Width = 100
        '
        'ColumnHeader61
        '
        Me.ColumnHeader61.Text = "메시지"
        Me.ColumnHeader61.Width = 400
        '
        'ColumnHeader63
        '
        Me.ColumnHeader63.Text = "비고"
        Me.ColumnHeader63.Width = 100
        '
        'stMemberInfoTalk
        '
        Me.stMemberInfoTalk.BackColor = System.Drawing.Color.Transparent
        Me.stMemberInfoTalk.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.stMemberInfoTalk.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.stMemberInfoTalk.Location = New System.Drawing.Point(1, 255)
        Me.stMemberInfoTalk.Name = "stMemberInfoTalk"
        Me.stMemberInfoTalk.Size = New System.Drawing.Size(1004, 23)
        Me.stMemberInfoTalk.TabIndex = 2
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel20.Controls.Add(Me.dtpMemberInfoTalk)
        Me.Panel20.Controls.Add(Me.btnMemberTalkPrint)
        Me.Panel20.Controls.Add(Me.btnMemberTalkExcel)
        Me.Panel20.Controls.Add(Me.btnMemberTalkDetail)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel20.Location = New System.Drawing.Point(1, 1)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(1004, 40)
        Me.Panel20.TabIndex = 0
        '
        'dtpMemberInfoTalk
        '
        Me.dtpMemberInfoTalk.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dtpMemberInfoTalk.fnSetFastDateView = True
        Me.dtpMemberInfoTalk.fnSetViewMode = CType(2, RiverControl.rcDateTermSearch.ViewMode)
        Me.dtpMemberInfoTalk.Location = New System.Drawing.Point(8, 8)
        Me.dtpMemberInfoTalk.Name = "dtpMemberInfoTalk"
        Me.dtpMemberInfoTalk.Size = New System.Drawing.Size(304, 25)
        Me.dtpMemberInfoTalk.TabIndex = 9
        '
        'btnMemberTalkPrint
        '
        Me.btnMemberTalkPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberTalkPrint.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberTalkPrint.ForeColor = System.Drawing.Color.Black
        Me.btnMemberTalkPrint.Image = Global.GalnoZo.My.Resources.Resources.printer
        Me.btnMemberTalkPrint.Location = New System.Drawing.Point(964, 8)
        Me.btnMemberTalkPrint.Name = "btnMemberTalkPrint"
        Me.btnMemberTalkPrint.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnMemberTalkPrint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberTalkPrint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberTalkPrint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberTalkPrint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberTalkPrint.SetFocusMark = True
        Me.btnMemberTalkPrint.SetImageXGap = 0
        Me.btnMemberTalkPrint.SetImageYGap = 0
        Me.btnMemberTalkPrint.SetLeftRounding = True
        Me.btnMemberTalkPrint.SetOnOff = True
        Me.btnMemberTalkPrint.SetRightRounding = True
        Me.btnMemberTalkPrint.SetSubTextMode = False
        Me.btnMemberTalkPrint.SetXGap = 0
        Me.btnMemberTalkPrint.SetYGap = 0
        Me.btnMemberTalkPrint.Size = New System.Drawing.Size(32, 24)
        Me.btnMemberTalkPrint.TabIndex = 3
        Me.btnMemberTalkPrint.Text = " "
        Me.btnMemberTalkPrint.UseVisualStyleBackColor = False
        '
        'btnMemberTalkExcel
        '
        Me.btnMemberTalkExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberTalkExcel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberTalkExcel.ForeColor = System.Drawing.Color.Black
        Me.btnMemberTalkExcel.Image = Global.GalnoZo.My.Resources.Resources.excel
        Me.btnMemberTalkExcel.Location = New System.Drawing.Point(924, 8)
        Me.btnMemberTalkExcel.Name = "btnMemberTalkExcel"
        Me.btnMemberTalkExcel.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnMemberTalkExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberTalkExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberTalkExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberTalkExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberTalkExcel.SetFocusMark = True
        Me.btnMemberTalkExcel.SetImageXGap = 0
        Me.btnMemberTalkExcel.SetImageYGap = 0
        Me.btnMemberTalkExcel.SetLeftRounding = True
        Me.btnMemberTalkExcel.SetOnOff = True
        Me.btnMemberTalkExcel.SetRightRounding = True
        Me.btnMemberTalkExcel.SetSubTextMode = False
        Me.btnMemberTalkExcel.SetXGap = 0
        Me.btnMemberTalkExcel.SetYGap = 0
        Me.btnMemberTalkExcel.Size = New System.Drawing.Size(32, 24)
        Me.btnMemberTalkExcel.TabIndex = 2
        Me.btnMemberTalkExcel.Text = " "
        Me.btnMemberTalkExcel.UseVisualStyleBackColor = False
        '
        'btnMemberTalkDetail
        '
        Me.btnMemberTalkDetail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberTalkDetail.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberTalkDetail.ForeColor = System.Drawing.Color.Black
        Me.btnMemberTalkDetail.Location = New System.Drawing.Point(836, 8)
        Me.btnMemberTalkDetail.Name = "btnMemberTalkDetail"
        Me.btnMemberTalkDetail.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnMemberTalkDetail.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberTalkDetail.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberTalkDetail.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberTalkDetail.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberTalkDetail.SetFocusMark = True
        Me.btnMemberTalkDetail.SetImageXGap = 0
        Me.btnMemberTalkDetail.SetImageYGap = 0
        Me.btnMemberTalkDetail.SetLeftRounding = True
        Me.btnMemberTalkDetail.SetOnOff = True
        Me.btnMemberTalkDetail.SetRightRounding = True
        Me.btnMemberTalkDetail.SetSubTextMode = False
        Me.btnMemberTalkDetail.SetXGap = 0
        Me.btnMemberTalkDetail.SetYGap = 0
        Me.btnMemberTalkDetail.Size = New System.Drawing.Size(80, 24)
        Me.btnMemberTalkDetail.TabIndex = 1
        Me.btnMemberTalkDetail.Text = "자세히"
        Me.btnMemberTalkDetail.UseVisualStyleBackColor = False
        '
        'tabMemberCall
        '
        Me.tabMemberCall.Controls.Add(Me.RiverPanel13)
        Me.tabMemberCall.Location = New System.Drawing.Point(4, 32)
        Me.tabMemberCall.Margin = New System.Windows.Forms.Padding(0)
        Me.tabMemberCall.Name = "tabMemberCall"
        Me.tabMemberCall.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabMemberCall.Size = New System.Drawing.Size(1020, 294)
        Me.tabMemberCall.TabIndex = 19
        Me.tabMemberCall.Text = "통화"
        Me.tabMemberCall.UseVisualStyleBackColor = True
        '
        'RiverPanel13
        '
        Me.RiverPanel13.Controls.Add(Me.lvMemberInfoCall)
        Me.RiverPanel13.Controls.Add(Me.stMemberInfoCall)
        Me.RiverPanel13.Controls.Add(Me.Panel21)
        Me.RiverPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel13.fnSetDiameter = 0
        Me.RiverPanel13.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel13.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel13.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel13.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel13.Name = "RiverPanel13"
        Me.RiverPanel13.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel13.Size = New System.Drawing.Size(1006, 279)
        Me.RiverPanel13.TabIndex = 42
        '
        'lvMemberInfoCall
        '
        Me.lvMemberInfoCall.AllowColumnReorder = True
        Me.lvMemberInfoCall.AutoNoResult = False
        Me.lvMemberInfoCall.AutoSort = True
        Me.lvMemberInfoCall.AutoSortEndUpdate = True
        Me.lvMemberInfoCall.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMemberInfoCall.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader57, Me.ColumnHeader62, Me.ColumnHeader64, Me.ColumnHeader65, Me.ColumnHeader66, Me.ColumnHeader84, Me.ColumnHeader67})
        Me.lvMemberInfoCall.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMemberInfoCall.fnSetColumnSizeSaveTF = True
        Me.lvMemberInfoCall.fnSetCopyTF = True
        Me.lvMemberInfoCall.fnSetDelTF = True
        Me.lvMemberInfoCall.fnUseFilterTF = False
        Me.lvMemberInfoCall.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.lvMemberInfoCall.FullRowSelect = True
        Me.lvMemberInfoCall.GridLines = True
        Me.lvMemberInfoCall.HideSelection = False
        Me.lvMemberInfoCall.Location = New System.Drawing.Point(1, 41)
        Me.lvMemberInfoCall.MultiSelect = False
        Me.lvMemberInfoCall.Name = "lvMemberInfoCall"
        Me.lvMemberInfoCall.Size = New System.Drawing.Size(1004, 214)
        Me.lvMemberInfoCall.TabIndex = 1
        Me.lvMemberInfoCall.UseCompatibleStateImageBehavior = False
        Me.lvMemberInfoCall.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader57
        '
        Me.ColumnHeader57.Text = "구분"
        '
        'ColumnHeader62
        '
        Me.ColumnHeader62.Text = "통화일자"
        Me.ColumnHeader62.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader62.Width = 80
        '
        'ColumnHeader64
        '
        Me.ColumnHeader64.Text = "시간"
        Me.ColumnHeader64.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader64.Width = 80
        '
        'ColumnHeader65
        '
        Me.ColumnHeader65.Text = "통화 번호"
        Me.ColumnHeader65.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader65.Width = 100
        '
        'ColumnHeader66
        '
        Me.ColumnHeader66.Text = "통화 메모"
        Me.ColumnHeader66.Width = 200
        '
        'ColumnHeader84
        '
        Me.ColumnHeader84.Text = "통화 시간"
        Me.ColumnHeader84.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader84.Width = 80
        '
        'ColumnHeader67
        '
        Me.ColumnHeader67.Text = "기기"
        Me.ColumnHeader67.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader67.Width = 80
        '
        'stMemberInfoCall
        '
        Me.stMemberInfoCall.BackColor = System.Drawing.Color.Transparent
        Me.stMemberInfoCall.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.stMemberInfoCall.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.stMemberInfoCall.Location = New System.Drawing.Point(1, 255)
        Me.stMemberInfoCall.Name = "stMemberInfoCall"
        Me.stMemberInfoCall.Size = New System.Drawing.Size(1004, 23)
        Me.stMemberInfoCall.TabIndex = 2
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel21.Controls.Add(Me.dtpMemberCallDate)
        Me.Panel21.Controls.Add(Me.btnMemberCallPrint)
        Me.Panel21.Controls.Add(Me.btnMemberCallExcel)
        Me.Panel21.Controls.Add(Me.btnMemberCallModify)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel21.Location = New System.Drawing.Point(1, 1)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(1004, 40)
        Me.Panel21.TabIndex = 0
        '
        'dtpMemberCallDate
        '
        Me.dtpMemberCallDate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dtpMemberCallDate.fnSetFastDateView = True
        Me.dtpMemberCallDate.fnSetViewMode = CType(0, RiverControl.rcDateTermSearch.ViewMode)
        Me.dtpMemberCallDate.Location = New System.Drawing.Point(8, 8)
        Me.dtpMemberCallDate.Name = "dtpMemberCallDate"
        Me.dtpMemberCallDate.Size = New System.Drawing.Size(408, 25)
        Me.dtpMemberCallDate.TabIndex = 4
        '
        'btnMemberCallPrint
        '
        Me.btnMemberCallPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberCallPrint.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberCallPrint.ForeColor = System.Drawing.Color.Black
        Me.btnMemberCallPrint.Image = Global.GalnoZo.My.Resources.Resources.printer
        Me.btnMemberCallPrint.Location = New System.Drawing.Point(964, 8)
        Me.btnMemberCallPrint.Name = "btnMemberCallPrint"
        Me.btnMemberCallPrint.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnMemberCallPrint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberCallPrint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberCallPrint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberCallPrint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberCallPrint.SetFocusMark = True
        Me.btnMemberCallPrint.SetImageXGap = 0
        Me.btnMemberCallPrint.SetImageYGap = 0
        Me.btnMemberCallPrint.SetLeftRounding = True
        Me.btnMemberCallPrint.SetOnOff = True
        Me.btnMemberCallPrint.SetRightRounding = True
        Me.btnMemberCallPrint.SetSubTextMode = False
        Me.btnMemberCallPrint.SetXGap = 0
        Me.btnMemberCallPrint.SetYGap = 0
        Me.btnMemberCallPrint.Size = New System.Drawing.Size(32, 24)
        Me.btnMemberCallPrint.TabIndex = 3
        Me.btnMemberCallPrint.Text = " "
        Me.btnMemberCallPrint.UseVisualStyleBackColor = False
        '
        'btnMemberCallExcel
        '
        Me.btnMemberCallExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberCallExcel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberCallExcel.ForeColor = System.Drawing.Color.Black
        Me.btnMemberCallExcel.Image = Global.GalnoZo.My.Resources.Resources.excel
        Me.btnMemberCallExcel.Location = New System.Drawing.Point(924, 8)
        Me.btnMemberCallExcel.Name = "btnMemberCallExcel"
        Me.btnMemberCallExcel.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnMemberCallExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberCallExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberCallExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberCallExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberCallExcel.SetFocusMark = True
        Me.btnMemberCallExcel.SetImageXGap = 0
        Me.btnMemberCallExcel.SetImageYGap = 0
        Me.btnMemberCallExcel.SetLeftRounding = True
        Me.btnMemberCallExcel.SetOnOff = True
        Me.btnMemberCallExcel.SetRightRounding = True
        Me.btnMemberCallExcel.SetSubTextMode = False
        Me.btnMemberCallExcel.SetXGap = 0
        Me.btnMemberCallExcel.SetYGap = 0
        Me.btnMemberCallExcel.Size = New System.Drawing.Size(32, 24)
        Me.btnMemberCallExcel.TabIndex = 2
        Me.btnMemberCallExcel.Text = " "
        Me.btnMemberCallExcel.UseVisualStyleBackColor = False
        '
        'btnMemberCallModify
        '
        Me.btnMemberCallModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberCallModify.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberCallModify.ForeColor = System.Drawing.Color.Black
        Me.btnMemberCallModify.Location = New System.Drawing.Point(836, 8)
        Me.btnMemberCallModify.Name = "btnMemberCallModify"
        Me.btnMemberCallModify.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnMemberCallModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberCallModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberCallModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberCallModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberCallModify.SetFocusMark = True
        Me.btnMemberCallModify.SetImageXGap = 0
        Me.btnMemberCallModify.SetImageYGap = 0
        Me.btnMemberCallModify.SetLeftRounding = True
        Me.btnMemberCallModify.SetOnOff = True
        Me.btnMemberCallModify.SetRightRounding = True
        Me.btnMemberCallModify.SetSubTextMode = False
        Me.btnMemberCallModify.SetXGap = 0
        Me.btnMemberCallModify.SetYGap = 0
        Me.btnMemberCallModify.Size = New System.Drawing.Size(80, 24)
        Me.btnMemberCallModify.TabIndex = 1
        Me.btnMemberCallModify.Text = "수정"
        Me.btnMemberCallModify.UseVisualStyleBackColor = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "이미지 파일|*.jpg;*.png"
        Me.OpenFileDialog1.Title = "파일 선택"
        '
        'pnlDetail
        '
        Me.pnlDetail.Controls.Add(Me.TabControl1)
        Me.pnlDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDetail.Location = New System.Drawing.Point(0, 441)
        Me.pnlDetail.Name = "pnlDetail"
        Me.pnlDetail.Size = New System.Drawing.Size(1024, 327)
        Me.pnlDetail.TabIndex = 3
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(8, 131)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(192, 4)
        Me.ProgressBar1.TabIndex = 76
        Me.ProgressBar1.Visible = False
        '
        'ucMemberInfoDetail
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.pnlDetail)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.pnlBase)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Name = "ucMemberInfoDetail"
        Me.Size = New System.Drawing.Size(1024, 768)
        Me.pnlBase.ResumeLayout(False)
        Me.pnlBase.PerformLayout()
        Me.pnlMemberMemo.ResumeLayout(False)
        Me.pnlMemberMemo.PerformLayout()
        Me.pnlMemberMemoModify.ResumeLayout(False)
        Me.pnlCompanyInfo.ResumeLayout(False)
        Me.pnlCompanyInfo.PerformLayout()
        Me.RiverPanel10.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tabSummary.ResumeLayout(False)
        Me.pnlSummaryProgram.ResumeLayout(False)
        Me.pnlSummaryAttend.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.pnlSummaryCoaching.ResumeLayout(False)
        Me.pnlSummaryCoaching.PerformLayout()
        Me.tabMemberProgram.ResumeLayout(False)
        Me.RiverPanel8.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.tabMemberPayment.ResumeLayout(False)
        Me.RiverPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.tabMemberAttend.ResumeLayout(False)
        Me.RiverPanel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.tabMemberReserve.ResumeLayout(False)
        Me.RiverPanel14.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.tabMemberLocker.ResumeLayout(False)
        Me.RiverPanel3.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.tabMemberWear.ResumeLayout(False)
        Me.RiverPanel4.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.tabMemberCoaching.ResumeLayout(False)
        Me.RiverPanel5.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.tabMemberDelay.ResumeLayout(False)
        Me.RiverPanel6.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.tabMemberBody.ResumeLayout(False)
        Me.RiverPanel7.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.tabMemberPoint.ResumeLayout(False)
        Me.RiverPanel9.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.tabMemberSms.ResumeLayout(False)
        Me.RiverPanel11.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.tabMemberTalk.ResumeLayout(False)
        Me.RiverPanel12.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.tabMemberCall.ResumeLayout(False)
        Me.RiverPanel13.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.pnlDetail.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
