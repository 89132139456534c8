Partial Public Class ucMemberInfoDetail
    Inherits System.Windows.Forms.UserControl

    ' 참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucMemberInfoDetail))
        Me.btnMemberCoachingRemove.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberCoachingRemove.ForeColor = System.Drawing.Color.Black
        Me.btnMemberCoachingRemove.Image = My.Resources.Resources.delete
        Me.btnMemberCoachingRemove.Location = New System.Drawing.Point(733, 8)
        Me.btnMemberCoachingRemove.Name = "btnMemberCoachingRemove"
        Me.btnMemberCoachingRemove.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ButtonCircle
        Me.btnMemberCoachingRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberCoachingRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberCoachingRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberCoachingRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberCoachingRemove.SetFocusMark = True
        Me.btnMemberCoachingRemove.SetImageXGap = 0
        Me.btnMemberCoachingRemove.SetImageYGap = 0
        Me.btnMemberCoachingRemove.SetLeftRounding = True
        Me.btnMemberCoachingRemove.SetOnOff = True
        Me.btnMemberCoachingRemove.SetRightRounding = True
        Me.btnMemberCoachingRemove.SetSubTextMode = False
        Me.btnMemberCoachingRemove.SetXGap = 0
        Me.btnMemberCoachingRemove.SetYGap = 0
        Me.btnMemberCoachingRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberCoachingRemove.TabIndex = 8
        Me.btnMemberCoachingRemove.Text = "삭제"
        Me.btnMemberCoachingRemove.UseVisualStyleBackColor = False
        '
        'tabMemberDelay
        '
        Me.tabMemberDelay.BackColor = System.Drawing.Color.White
        Me.tabMemberDelay.Controls.Add(Me.RiverPanel6)
        Me.tabMemberDelay.Location = New System.Drawing.Point(4, 32)
        Me.tabMemberDelay.Margin = New System.Windows.Forms.Padding(0)
        Me.tabMemberDelay.Name = "tabMemberDelay"
        Me.tabMemberDelay.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabMemberDelay.Size = New System.Drawing.Size(1020, 294)
        Me.tabMemberDelay.TabIndex = 16
        Me.tabMemberDelay.Text = "연기"
        '
        'RiverPanel6
        '
        Me.RiverPanel6.Controls.Add(Me.lvMemberInfoDelay)
        Me.RiverPanel6.Controls.Add(Me.stMemberInfoDelay)
        Me.RiverPanel6.Controls.Add(Me.Panel15)
        Me.RiverPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel6.fnSetDiameter = 0
        Me.RiverPanel6.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel6.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel6.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel6.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel6.Name = "RiverPanel6"
        Me.RiverPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel6.Size = New System.Drawing.Size(1006, 279)
        Me.RiverPanel6.TabIndex = 43
        '
        'lvMemberInfoDelay
        '
        Me.lvMemberInfoDelay.AllowColumnReorder = True
        Me.lvMemberInfoDelay.AutoNoResult = False
        Me.lvMemberInfoDelay.AutoSort = True
        Me.lvMemberInfoDelay.AutoSortEndUpdate = True
        Me.lvMemberInfoDelay.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMemberInfoDelay.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader43, Me.ColumnHeader44, Me.ColumnHeader48, Me.ColumnHeader45, Me.ColumnHeader46, Me.ColumnHeader49})
        Me.lvMemberInfoDelay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMemberInfoDelay.fnSetColumnSizeSaveTF = True
        Me.lvMemberInfoDelay.fnSetCopyTF = True
        Me.lvMemberInfoDelay.fnSetDelTF = True
        Me.lvMemberInfoDelay.fnUseFilterTF = False
        Me.lvMemberInfoDelay.FullRowSelect = True
        Me.lvMemberInfoDelay.GridLines = True
        Me.lvMemberInfoDelay.HideSelection = False
        Me.lvMemberInfoDelay.Location = New System.Drawing.Point(1, 41)
        Me.lvMemberInfoDelay.MultiSelect = False
        Me.lvMemberInfoDelay.Name = "lvMemberInfoDelay"
        Me.lvMemberInfoDelay.Size = New System.Drawing.Size(1004, 214)
        Me.lvMemberInfoDelay.TabIndex = 27
        Me.lvMemberInfoDelay.UseCompatibleStateImageBehavior = False
        Me.lvMemberInfoDelay.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader43
        '
        Me.ColumnHeader43.Text = "신청일자"
        Me.ColumnHeader43.Width = 100
        '
        'ColumnHeader44
        '
        Me.ColumnHeader44.Text = "프로그램"
        Me.ColumnHeader44.Width = 150
        '
        'ColumnHeader48
        '
        Me.ColumnHeader48.Text = "구분"
        Me.ColumnHeader48.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader45
        '
        Me.ColumnHeader45.Text = "사유"
        Me.ColumnHeader45.Width = 150
        '
        'ColumnHeader46
        '
        Me.ColumnHeader46.Text = "기간"
        Me.ColumnHeader46.Width = 80
        '
        'ColumnHeader49
        '
        Me.ColumnHeader49.Text = "메모"
        Me.ColumnHeader49.Width = 200
        '
        'stMemberInfoDelay
        '
        Me.stMemberInfoDelay.BackColor = System.Drawing.Color.Transparent
        Me.stMemberInfoDelay.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.stMemberInfoDelay.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.stMemberInfoDelay.Location = New System.Drawing.Point(1, 255)
        Me.stMemberInfoDelay.Name = "stMemberInfoDelay"
        Me.stMemberInfoDelay.Size = New System.Drawing.Size(1004, 23)
        Me.stMemberInfoDelay.TabIndex = 2
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel15.BackgroundImage = CType(resources.GetObject("Panel15.BackgroundImage"), System.Drawing.Image)
        Me.Panel15.Controls.Add(Me.dtpMemberDelayDate)
        Me.Panel15.Controls.Add(Me.btnMemberDelayAdd)
        Me.Panel15.Controls.Add(Me.btnMemberDelayPrint)
        Me.Panel15.Controls.Add(Me.btnMemberDelayExcel)
        Me.Panel15.Controls.Add(Me.btnMemberDelayRemove)
        Me.Panel15.Controls.Add(Me.chkMemberDelayDate)
        Me.Panel15.Controls.Add(Me.btnMemberDelayModify)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(1, 1)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(1004, 40)
        Me.Panel15.TabIndex = 0
        '
        'dtpMemberDelayDate
        '
        Me.dtpMemberDelayDate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dtpMemberDelayDate.fnSetFastDateView = True
        Me.dtpMemberDelayDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.eDay
        Me.dtpMemberDelayDate.Location = New System.Drawing.Point(32, 8)
        Me.dtpMemberDelayDate.Name = "dtpMemberDelayDate"
        Me.dtpMemberDelayDate.Size = New System.Drawing.Size(304, 25)
        Me.dtpMemberDelayDate.TabIndex = 33
        '
        'btnMemberDelayAdd
        '
        Me.btnMemberDelayAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberDelayAdd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberDelayAdd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnMemberDelayAdd.ForeColor = System.Drawing.Color.SteelBlue
        Me.btnMemberDelayAdd.Image = My.Resources.Resources.add
        Me.btnMemberDelayAdd.Location = New System.Drawing.Point(636, 8)
        Me.btnMemberDelayAdd.Name = "btnMemberDelayAdd"
        Me.btnMemberDelayAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ButtonCircle
        Me.btnMemberDelayAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberDelayAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberDelayAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberDelayAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberDelayAdd.SetFocusMark = True
        Me.btnMemberDelayAdd.SetImageXGap = 0
        Me.btnMemberDelayAdd.SetImageYGap = 0
        Me.btnMemberDelayAdd.SetLeftRounding = True
        Me.btnMemberDelayAdd.SetOnOff = True
        Me.btnMemberDelayAdd.SetRightRounding = True
        Me.btnMemberDelayAdd.SetSubTextMode = False
        Me.btnMemberDelayAdd.SetXGap = 0
        Me.btnMemberDelayAdd.SetYGap = 0
        Me.btnMemberDelayAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberDelayAdd.TabIndex = 32
        Me.btnMemberDelayAdd.Text = "등록"
        Me.btnMemberDelayAdd.UseVisualStyleBackColor = False
        '
        'btnMemberDelayPrint
        '
        Me.btnMemberDelayPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberDelayPrint.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberDelayPrint.ForeColor = System.Drawing.Color.Black
        Me.btnMemberDelayPrint.Image = My.Resources.Resources.printer
        Me.btnMemberDelayPrint.Location = New System.Drawing.Point(964, 8)
        Me.btnMemberDelayPrint.Name = "btnMemberDelayPrint"
        Me.btnMemberDelayPrint.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ButtonCircle
        Me.btnMemberDelayPrint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberDelayPrint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberDelayPrint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberDelayPrint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberDelayPrint.SetFocusMark = True
        Me.btnMemberDelayPrint.SetImageXGap = 0
        Me.btnMemberDelayPrint.SetImageYGap = 0
        Me.btnMemberDelayPrint.SetLeftRounding = True
        Me.btnMemberDelayPrint.SetOnOff = True
        Me.btnMemberDelayPrint.SetRightRounding = True
        Me.btnMemberDelayPrint.SetSubTextMode = False
        Me.btnMemberDelayPrint.SetXGap = 0
        Me.btnMemberDelayPrint.SetYGap = 0
        Me.btnMemberDelayPrint.Size = New System.Drawing.Size(32, 24)
        Me.btnMemberDelayPrint.TabIndex = 18
        Me.btnMemberDelayPrint.Text = " "
        Me.btnMemberDelayPrint.UseVisualStyleBackColor = False
        '
        'btnMemberDelayExcel
        '
        Me.btnMemberDelayExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberDelayExcel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberDelayExcel.ForeColor = System.Drawing.Color.Black
        Me.btnMemberDelayExcel.Image = CType(resources.GetObject("btnMemberDelayExcel.Image"), System.Drawing.Image)
        Me.btnMemberDelayExcel.Location = New System.Drawing.Point(925, 8)
        Me.btnMemberDelayExcel.Name = "btnMemberDelayExcel"
        Me.btnMemberDelayExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ButtonCircle
        Me.btnMemberDelayExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberDelayExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberDelayExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberDelayExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberDelayExcel.SetFocusMark = True
        Me.btnMemberDelayExcel.SetImageXGap = 0
        Me.btnMemberDelayExcel.SetImageYGap = 0
        Me.btnMemberDelayExcel.SetLeftRounding = True
        Me.btnMemberDelayExcel.SetOnOff = True
        Me.btnMemberDelayExcel.SetRightRounding = True
        Me.btnMemberDelayExcel.SetSubTextMode = False
        Me.btnMemberDelayExcel.SetXGap = 0
        Me.btnMemberDelayExcel.SetYGap = 0
        Me.btnMemberDelayExcel.Size = New System.Drawing.Size(32, 24)
        Me.btnMemberDelayExcel.TabIndex = 31
        Me.btnMemberDelayExcel.Text = " "
        Me.btnMemberDelayExcel.UseVisualStyleBackColor = False
        '
        'btnMemberDelayRemove
        '
        Me.btnMemberDelayRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberDelayRemove.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberDelayRemove.ForeColor = System.Drawing.Color.Black
        Me.btnMemberDelayRemove.Image = My.Resources.Resources.delete
        Me.btnMemberDelayRemove.Location = New System.Drawing.Point(829, 8)
        Me.btnMemberDelayRemove.Name = "btnMemberDelayRemove"
        Me.btnMemberDelayRemove.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ButtonCircle
        Me.btnMemberDelayRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberDelayRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberDelayRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberDelayRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberDelayRemove.SetFocusMark = True
        Me.btnMemberDelayRemove.SetImageXGap = 0
        Me.btnMemberDelayRemove.SetImageYGap = 0
        Me.btnMemberDelayRemove.SetLeftRounding = True
        Me.btnMemberDelayRemove.SetOnOff = True
        Me.btnMemberDelayRemove.SetRightRounding = True
        Me.btnMemberDelayRemove.SetSubTextMode = False
        Me.btnMemberDelayRemove.SetXGap = 0
        Me.btnMemberDelayRemove.SetYGap = 0
        Me.btnMemberDelayRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberDelayRemove.TabIndex = 30
        Me.btnMemberDelayRemove.Text = "삭제"
        Me.btnMemberDelayRemove.UseVisualStyleBackColor = False
        '
        'chkMemberDelayDate
        '
        Me.chkMemberDelayDate.BackColor = System.Drawing.Color.Transparent
        Me.chkMemberDelayDate.Checked = True
        Me.chkMemberDelayDate.EventEnabled = True
        Me.chkMemberDelayDate.fnGetText = " "
        Me.chkMemberDelayDate.Location = New System.Drawing.Point(8, 9)
        Me.chkMemberDelayDate.Name = "chkMemberDelayDate"
        Me.chkMemberDelayDate.Size = New System.Drawing.Size(24, 23)
        Me.chkMemberDelayDate.TabIndex = 0
        '
        'btnMemberDelayModify
        '
        Me.btnMemberDelayModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberDelayModify.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberDelayModify.ForeColor = System.Drawing.Color.Black
        Me.btnMemberDelayModify.Image = My.Resources.Resources.pencil
        Me.btnMemberDelayModify.Location = New System.Drawing.Point(733, 8)
        Me.btnMemberDelayModify.Name = "btnMemberDelayModify"
        Me.btnMemberDelayModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ButtonCircle
        Me.btnMemberDelayModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberDelayModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberDelayModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberDelayModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberDelayModify.SetFocusMark = True
        Me.btnMemberDelayModify.SetImageXGap = 0
        Me.btnMemberDelayModify.SetImageYGap = 0
        Me.btnMemberDelayModify.SetLeftRounding = True
        Me.btnMemberDelayModify.SetOnOff = True
        Me.btnMemberDelayModify.SetRightRounding = True
        Me.btnMemberDelayModify.SetSubTextMode = False
        Me.btnMemberDelayModify.SetXGap = 0
        Me.btnMemberDelayModify.SetYGap = 0
        Me.btnMemberDelayModify.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberDelayModify.TabIndex = 29
        Me.btnMemberDelayModify.Text = "수정"
        Me.btnMemberDelayModify.UseVisualStyleBackColor = False
        '
        'tabMemberBody
        '
        Me.tabMemberBody.BackColor = System.Drawing.Color.White
        Me.tabMemberBody.Controls.Add(Me.RiverPanel7)
        Me.tabMemberBody.Location = New System.Drawing.Point(4, 32)
        Me.tabMemberBody.Margin = New System.Windows.Forms.Padding(0)
        Me.tabMemberBody.Name = "tabMemberBody"
        Me.tabMemberBody.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabMemberBody.Size = New System.Drawing.Size(1020, 294)
        Me.tabMemberBody.TabIndex = 11
        Me.tabMemberBody.Text = "인바디"
        '
        'RiverPanel7
        '
        Me.RiverPanel7.Controls.Add(Me.lvMemberInfoBody)
        Me.RiverPanel7.Controls.Add(Me.stMemberInfoBody)
        Me.RiverPanel7.Controls.Add(Me.Panel16)
        Me.RiverPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel7.fnSetDiameter = 0
        Me.RiverPanel7.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel7.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel7.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel7.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel7.Name = "RiverPanel7"
        Me.RiverPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel7.Size = New System.Drawing.Size(1006, 279)
        Me.RiverPanel7.TabIndex = 44
        '
        'lvMemberInfoBody
        '
        Me.lvMemberInfoBody.AllowColumnReorder = True
        Me.lvMemberInfoBody.AutoNoResult = False
        Me.lvMemberInfoBody.AutoSort = True
        Me.lvMemberInfoBody.AutoSortEndUpdate = True
        Me.lvMemberInfoBody.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMemberInfoBody.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader50, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader47})
        Me.lvMemberInfoBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMemberInfoBody.fnSetColumnSizeSaveTF = True
        Me.lvMemberInfoBody.fnSetCopyTF = True
        Me.lvMemberInfoBody.fnSetDelTF = True
        Me.lvMemberInfoBody.fnUseFilterTF = False
        Me.lvMemberInfoBody.FullRowSelect = True
        Me.lvMemberInfoBody.GridLines = True
        Me.lvMemberInfoBody.HideSelection = False
        Me.lvMemberInfoBody.Location = New System.Drawing.Point(1, 41)
        Me.lvMemberInfoBody.MultiSelect = False
        Me.lvMemberInfoBody.Name = "lvMemberInfoBody"
        Me.lvMemberInfoBody.Size = New System.Drawing.Size(1004, 214)
        Me.lvMemberInfoBody.TabIndex = 20
        Me.lvMemberInfoBody.UseCompatibleStateImageBehavior = False
        Me.lvMemberInfoBody.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader50
        '
        Me.ColumnHeader50.Text = "측정 일자"
        Me.ColumnHeader50.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "트레이닝"
        Me.ColumnHeader3.Width = 300
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "메모"
        Me.ColumnHeader4.Width = 200
        '
        'ColumnHeader47
        '
        Me.ColumnHeader47.Text = "코치"
        Me.ColumnHeader47.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader47.Width = 80
        '
        'stMemberInfoBody
        '
        Me.stMemberInfoBody.BackColor = System.Drawing.Color.Transparent
        Me.stMemberInfoBody.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.stMemberInfoBody.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.stMemberInfoBody.Location = New System.Drawing.Point(1, 255)
        Me.stMemberInfoBody.Name = "stMemberInfoBody"
        Me.stMemberInfoBody.Size = New System.Drawing.Size(1004, 23)
        Me.stMemberInfoBody.TabIndex = 2
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel16.BackgroundImage = CType(resources.GetObject("Panel16.BackgroundImage"), System.Drawing.Image)
        Me.Panel16.Controls.Add(Me.dtpMemberBodyDate)
        Me.Panel16.Controls.Add(Me.btnMemberBodyAdd)
        Me.Panel16.Controls.Add(Me.btnMemberBodyPrint)
        Me.Panel16.Controls.Add(Me.btnMemberBodyExcel)
        Me.Panel16.Controls.Add(Me.chkMemberBodyDate)
        Me.Panel16.Controls.Add(Me.btnMemberBodyRemove)
        Me.Panel16.Controls.Add(Me.btnMemberBodyModify)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel16.Location = New System.Drawing.Point(1, 1)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(1004, 40)
        Me.Panel16.TabIndex = 0
        '
        'dtpMemberBodyDate
        '
        Me.dtpMemberBodyDate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dtpMemberBodyDate.fnSetFastDateView = True
        Me.dtpMemberBodyDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.eDay
        Me.dtpMemberBodyDate.Location = New System.Drawing.Point(32, 8)
        Me.dtpMemberBodyDate.Name = "dtpMemberBodyDate"
        Me.dtpMemberBodyDate.Size = New System.Drawing.Size(304, 25)
        Me.dtpMemberBodyDate.TabIndex = 34
        '
        'btnMemberBodyAdd
        '
        Me.btnMemberBodyAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberBodyAdd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberBodyAdd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnMemberBodyAdd.ForeColor = System.Drawing.Color.SteelBlue
        Me.btnMemberBodyAdd.Image = My.Resources.Resources.add
        Me.btnMemberBodyAdd.Location = New System.Drawing.Point(636, 8)
        Me.btnMemberBodyAdd.Name = "btnMemberBodyAdd"
        Me.btnMemberBodyAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ButtonCircle
        Me.btnMemberBodyAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberBodyAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberBodyAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberBodyAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberBodyAdd.SetFocusMark = True
        Me.btnMemberBodyAdd.SetImageXGap = 0
        Me.btnMemberBodyAdd.SetImageYGap = 0
        Me.btnMemberBodyAdd.SetLeftRounding = True
        Me.btnMemberBodyAdd.SetOnOff = True
        Me.btnMemberBodyAdd.SetRightRounding = True
        Me.btnMemberBodyAdd.SetSubTextMode = False
        Me.btnMemberBodyAdd.SetXGap = 0
        Me.btnMemberBodyAdd.SetYGap = 0
        Me.btnMemberBodyAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberBodyAdd.TabIndex = 27
        Me.btnMemberBodyAdd.Text = "등록"
        Me.btnMemberBodyAdd.UseVisualStyleBackColor = False
        '
        'btnMemberBodyPrint
        '
        Me.btnMemberBodyPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberBodyPrint.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberBodyPrint.ForeColor = System.Drawing.Color.Black
        Me.btnMemberBodyPrint.Image = My.Resources.Resources.printer
        Me.btnMemberBodyPrint.Location = New System.Drawing.Point(964, 8)
        Me.btnMemberBodyPrint.Name = "btnMemberBodyPrint"
        Me.btnMemberBodyPrint.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ButtonCircle
        Me.btnMemberBodyPrint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberBodyPrint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberBodyPrint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberBodyPrint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberBodyPrint.SetFocusMark = True
        Me.btnMemberBodyPrint.SetImageXGap = 0
        Me.btnMemberBodyPrint.SetImageYGap = 0
        Me.btnMemberBodyPrint.SetLeftRounding = True
        Me.btnMemberBodyPrint.SetOnOff = True
        Me.btnMemberBodyPrint.SetRightRounding = True
        Me.btnMemberBodyPrint.SetSubTextMode = False
        Me.btnMemberBodyPrint.SetXGap = 0
        Me.btnMemberBodyPrint.SetYGap = 0
        Me.btnMemberBodyPrint.Size = New System.Drawing.Size(32, 24)
        Me.btnMemberBodyPrint.TabIndex = 18
        Me.btnMemberBodyPrint.Text = " "
        Me.btnMemberBodyPrint.UseVisualStyleBackColor = False
        '
        'btnMemberBodyExcel
        '
        Me.btnMemberBodyExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberBodyExcel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberBodyExcel.ForeColor = System.Drawing.Color.Black
        Me.btnMemberBodyExcel.Image = CType(resources.GetObject("btnMemberBodyExcel.Image"), System.Drawing.Image)
        Me.btnMemberBodyExcel.Location = New System.Drawing.Point(925, 8)
        Me.btnMemberBodyExcel.Name = "btnMemberBodyExcel"
        Me.btnMemberBodyExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ButtonCircle
        Me.btnMemberBodyExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberBodyExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberBodyExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberBodyExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberBodyExcel.SetFocusMark = True
        Me.btnMemberBodyExcel.SetImageXGap = 0
        Me.btnMemberBodyExcel.SetImageYGap = 0
        Me.btnMemberBodyExcel.SetLeftRounding = True
        Me.btnMemberBodyExcel.SetOnOff = True
        Me.btnMemberBodyExcel.SetRightRounding = True
        Me.btnMemberBodyExcel.SetSubTextMode = False
        Me.btnMemberBodyExcel.SetXGap = 0
        Me.btnMemberBodyExcel.SetYGap = 0
        Me.btnMemberBodyExcel.Size = New System.Drawing.Size(32, 24)
        Me.btnMemberBodyExcel.TabIndex = 26
        Me.btnMemberBodyExcel.Text = " "
        Me.btnMemberBodyExcel.UseVisualStyleBackColor = False
        '
        'chkMemberBodyDate
        '
        Me.chkMemberBodyDate.BackColor = System.Drawing.Color.Transparent
        Me.chkMemberBodyDate.Checked = True
        Me.chkMemberBodyDate.EventEnabled = True
        Me.chkMemberBodyDate.fnGetText = " "
        Me.chkMemberBodyDate.Location = New System.Drawing.Point(8, 9)
        Me.chkMemberBodyDate.Name = "chkMemberBodyDate"
        Me.chkMemberBodyDate.Size = New System.Drawing.Size(24, 23)
        Me.chkMemberBodyDate.TabIndex = 0
        '
        'btnMemberBodyRemove
        '
        Me.btnMemberBodyRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberBodyRemove.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberBodyRemove.ForeColor = System.Drawing.Color.Black
        Me.btnMemberBodyRemove.Image = My.Resources.Resources.delete
        Me.btnMemberBodyRemove.Location = New System.Drawing.Point(829, 8)
        Me.btnMemberBodyRemove.Name = "btnMemberBodyRemove"
        Me.btnMemberBodyRemove.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ButtonCircle
        Me.btnMemberBodyRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberBodyRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberBodyRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberBodyRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberBodyRemove.SetFocusMark = True
        Me.btnMemberBodyRemove.SetImageXGap = 0
        Me.btnMemberBodyRemove.SetImageYGap = 0
        Me.btnMemberBodyRemove.SetLeftRounding = True
        Me.btnMemberBodyRemove.SetOnOff = True
        Me.btnMemberBodyRemove.SetRightRounding = True
        Me.btnMemberBodyRemove.SetSubTextMode = False
        Me.btnMemberBodyRemove.SetXGap = 0
        Me.btnMemberBodyRemove.SetYGap = 0
        Me.btnMemberBodyRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberBodyRemove.TabIndex = 25
        Me.btnMemberBodyRemove.Text = "삭제"
        Me.btnMemberBodyRemove.UseVisualStyleBackColor = False
        '
        'btnMemberBodyModify
        '
        Me.btnMemberBodyModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberBodyModify.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberBodyModify.ForeColor = System.Drawing.Color.Black
        Me.btnMemberBodyModify.Image = My.Resources.Resources.pencil
        Me.btnMemberBodyModify.Location = New System.Drawing.Point(733, 8)
        Me.btnMemberBodyModify.Name = "btnMemberBodyModify"
        Me.btnMemberBodyModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ButtonCircle
        Me.btnMemberBodyModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberBodyModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberBodyModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberBodyModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberBodyModify.SetFocusMark = True
        Me.btnMemberBodyModify.SetImageXGap = 0
        Me.btnMemberBodyModify.SetImageYGap = 0
        Me.btnMemberBodyModify.SetLeftRounding = True
        Me.btnMemberBodyModify.SetOnOff = True
        Me.btnMemberBodyModify.SetRightRounding = True
        Me.btnMemberBodyModify.SetSubTextMode = False
        Me.btnMemberBodyModify.SetXGap = 0
        Me.btnMemberBodyModify.SetYGap = 0
        Me.btnMemberBodyModify.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberBodyModify.TabIndex = 24
        Me.btnMemberBodyModify.Text = "수정"
        Me.btnMemberBodyModify.UseVisualStyleBackColor = False
        '
        'tabMemberPoint
        '
        Me.tabMemberPoint.BackColor = System.Drawing.Color.White
        Me.tabMemberPoint.Controls.Add(Me.RiverPanel9)
        Me.tabMemberPoint.Location = New System.Drawing.Point(4, 32)
        Me.tabMemberPoint.Margin = New System.Windows.Forms.Padding(0)
        Me.tabMemberPoint.Name = "tabMemberPoint"
        Me.tabMemberPoint.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabMemberPoint.Size = New System.Drawing.Size(1020, 294)
        Me.tabMemberPoint.TabIndex = 9
        Me.tabMemberPoint.Text = "포인트"
        '
        'RiverPanel9
        '
        Me.RiverPanel9.Controls.Add(Me.lvMemberInfoPoint)
        Me.RiverPanel9.Controls.Add(Me.stMemberInfoPoint)
        Me.RiverPanel9.Controls.Add(Me.Panel17)
        Me.RiverPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel9.fnSetDiameter = 0
        Me.RiverPanel9.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel9.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel9.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel9.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel9.Name = "RiverPanel9"
        Me.RiverPanel9.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel9.Size = New System.Drawing.Size(1006, 279)
        Me.RiverPanel9.TabIndex = 45
        '
        'lvMemberInfoPoint
        '
        Me.lvMemberInfoPoint.AllowColumnReorder = True
        Me.lvMemberInfoPoint.AutoNoResult = False
        Me.lvMemberInfoPoint.AutoSort = True
        Me.lvMemberInfoPoint.AutoSortEndUpdate = True
        Me.lvMemberInfoPoint.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMemberInfoPoint.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader34, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader32, Me.ColumnHeader68})
        Me.lvMemberInfoPoint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMemberInfoPoint.fnSetColumnSizeSaveTF = True
        Me.lvMemberInfoPoint.fnSetCopyTF = True
        Me.lvMemberInfoPoint.fnSetDelTF = True
        Me.lvMemberInfoPoint.fnUseFilterTF = False
        Me.lvMemberInfoPoint.FullRowSelect = True
        Me.lvMemberInfoPoint.GridLines = True
        Me.lvMemberInfoPoint.HideSelection = False
        Me.lvMemberInfoPoint.Location = New System.Drawing.Point(1, 41)
        Me.lvMemberInfoPoint.MultiSelect = False
        Me.lvMemberInfoPoint.Name = "lvMemberInfoPoint"
        Me.lvMemberInfoPoint.Size = New System.Drawing.Size(1004, 214)
        Me.lvMemberInfoPoint.TabIndex = 25
        Me.lvMemberInfoPoint.UseCompatibleStateImageBehavior = False
        Me.lvMemberInfoPoint.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "등록일자"
        Me.ColumnHeader34.Width = 100
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "구분"
        Me.ColumnHeader30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader30.Width = 80
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "포인트내역"
        Me.ColumnHeader31.Width = 150
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "포인트"
        Me.ColumnHeader32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader32.Width = 100
        '
        'ColumnHeader68
        '
        Me.ColumnHeader68.Text = "기타메모"
        Me.ColumnHeader68.Width = 200
        '
        'stMemberInfoPoint
        '
        Me.stMemberInfoPoint.BackColor = System.Drawing.Color.Transparent
        Me.stMemberInfoPoint.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.stMemberInfoPoint.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.stMemberInfoPoint.Location = New System.Drawing.Point(1, 255)
        Me.stMemberInfoPoint.Name = "stMemberInfoPoint"
        Me.stMemberInfoPoint.Size = New System.Drawing.Size(1004, 23)
        Me.stMemberInfoPoint.TabIndex = 2
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel17.BackgroundImage = CType(resources.GetObject("Panel17.BackgroundImage"), System.Drawing.Image)
        Me.Panel17.Controls.Add(Me.dtpMemberInfoPoint)
        Me.Panel17.Controls.Add(Me.btnMemberPointAdd2)
        Me.Panel17.Controls.Add(Me.btnMemberPointPrint)
        Me.Panel17.Controls.Add(Me.btnMemberPointExcel)
        Me.Panel17.Controls.Add(Me.btnMemberPointRemove)
        Me.Panel17.Controls.Add(Me.chkMemberInfoPoint)
        Me.Panel17.Controls.Add(Me.btnMemberPointModify)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel17.Location = New System.Drawing.Point(1, 1)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(1004, 40)
        Me.Panel17.TabIndex = 0
        '
        'dtpMemberInfoPoint
        '
        Me.dtpMemberInfoPoint.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dtpMemberInfoPoint.fnSetFastDateView = False
        Me.dtpMemberInfoPoint.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.eMonth
        Me.dtpMemberInfoPoint.Location = New System.Drawing.Point(32, 8)
        Me.dtpMemberInfoPoint.Name = "dtpMemberInfoPoint"
        Me.dtpMemberInfoPoint.Size = New System.Drawing.Size(304, 25)
        Me.dtpMemberInfoPoint.TabIndex = 40
        '
        'btnMemberPointAdd2
        '
        Me.btnMemberPointAdd2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberPointAdd2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberPointAdd2.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnMemberPointAdd2.ForeColor = System.Drawing.Color.SteelBlue
        Me.btnMemberPointAdd2.Image = My.Resources.Resources.add
        Me.btnMemberPointAdd2.Location = New System.Drawing.Point(636, 8)
        Me.btnMemberPointAdd2.Name = "btnMemberPointAdd2"
        Me.btnMemberPointAdd2.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ButtonCircle
        Me.btnMemberPointAdd2.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberPointAdd2.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberPointAdd2.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberPointAdd2.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberPointAdd2.SetFocusMark = True
        Me.btnMemberPointAdd2.SetImageXGap = 0
        Me.btnMemberPointAdd2.SetImageYGap = 0
        Me.btnMemberPointAdd2.SetLeftRounding = True
        Me.btnMemberPointAdd2.SetOnOff = True
        Me.btnMemberPointAdd2.SetRightRounding = True
        Me.btnMemberPointAdd2.SetSubTextMode = False
        Me.btnMemberPointAdd2.SetXGap = 0
        Me.btnMemberPointAdd2.SetYGap = 0
        Me.btnMemberPointAdd2.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberPointAdd2.TabIndex = 30
        Me.btnMemberPointAdd2.Text = "등록"
        Me.btnMemberPointAdd2.UseVisualStyleBackColor = False
        '
        'btnMemberPointPrint
        '
        Me.btnMemberPointPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberPointPrint.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberPointPrint.ForeColor = System.Drawing.Color.Black
        Me.btnMemberPointPrint.Image = My.Resources.Resources.printer
        Me.btnMemberPointPrint.Location = New System.Drawing.Point(964, 8)
        Me.btnMemberPointPrint.Name = "btnMemberPointPrint"
        Me.btnMemberPointPrint.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ButtonCircle
        Me.btnMemberPointPrint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberPointPrint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberPointPrint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberPointPrint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberPointPrint.SetFocusMark = True
        Me.btnMemberPointPrint.SetImageXGap = 0
        Me.btnMemberPointPrint.SetImageYGap = 0
        Me.btnMemberPointPrint.SetLeftRounding = True
        Me.btnMemberPointPrint.SetOnOff = True
        Me.btnMemberPointPrint.SetRightRounding = True
        Me.btnMemberPointPrint.SetSubTextMode = False
        Me.btnMemberPointPrint.SetXGap = 0
        Me.btnMemberPointPrint.SetYGap = 0
        Me.btnMemberPointPrint.Size = New System.Drawing.Size(32, 24)
        Me.btnMemberPointPrint.TabIndex = 18
        Me.btnMemberPointPrint.Text = " "
        Me.btnMemberPointPrint.UseVisualStyleBackColor = False
        '
        'btnMemberPointExcel
        '
        Me.btnMemberPointExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberPointExcel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberPointExcel.ForeColor = System.Drawing.Color.Black
        Me.btnMemberPointExcel.Image = CType(resources.GetObject("btnMemberPointExcel.Image"), System.Drawing.Image)
        Me.btnMemberPointExcel.Location = New System.Drawing.Point(925, 8)
        Me.btnMemberPointExcel.Name = "btnMemberPointExcel"
        Me.btnMemberPointExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ButtonCircle
        Me.btnMemberPointExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberPointExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberPointExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberPointExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberPointExcel.SetFocusMark = True
        Me.btnMemberPointExcel.SetImageXGap = 0
        Me.btnMemberPointExcel.SetImageYGap = 0
        Me.btnMemberPointExcel.SetLeftRounding = True
        Me.btnMemberPointExcel.SetOnOff = True
        Me.btnMemberPointExcel.SetRightRounding = True
        Me.btnMemberPointExcel.SetSubTextMode = False
        Me.btnMemberPointExcel.SetXGap = 0
        Me.btnMemberPointExcel.SetYGap = 0
        Me.btnMemberPointExcel.Size = New System.Drawing.Size(32, 24)
        Me.btnMemberPointExcel.TabIndex = 29
        Me.btnMemberPointExcel.Text = " "
        Me.btnMemberPointExcel.UseVisualStyleBackColor = False
        '
        'btnMemberPointRemove
        '
        Me.btnMemberPointRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberPointRemove.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberPointRemove.ForeColor = System.Drawing.Color.Black
        Me.btnMemberPointRemove.Image = My.Resources.Resources.delete
        Me.btnMemberPointRemove.Location = New System.Drawing.Point(829, 8)
        Me.btnMemberPointRemove.Name = "btnMemberPointRemove"
        Me.btnMemberPointRemove.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ButtonCircle
        Me.btnMemberPointRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberPointRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberPointRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberPointRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberPointRemove.SetFocusMark = True
        Me.btnMemberPointRemove.SetImageXGap = 0
        Me.btnMemberPointRemove.SetImageYGap = 0
        Me.btnMemberPointRemove.SetLeftRounding = True
        Me.btnMemberPointRemove.SetOnOff = True
        Me.btnMemberPointRemove.SetRightRounding = True
        Me.btnMemberPointRemove.SetSubTextMode = False
        Me.btnMemberPointRemove.SetXGap = 0
        Me.btnMemberPointRemove.SetYGap = 0
        Me.btnMemberPointRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberPointRemove.TabIndex = 28
        Me.btnMemberPointRemove.Text = "삭제"
        Me.btnMemberPointRemove.UseVisualStyleBackColor = False
        '
        'chkMemberInfoPoint
        '
        Me.chkMemberInfoPoint.BackColor = System.Drawing.Color.Transparent
        Me.chkMemberInfoPoint.Checked = True
        Me.chkMemberInfoPoint.EventEnabled = True
        Me.chkMemberInfoPoint.fnGetText = " "
        Me.chkMemberInfoPoint.Location = New System.Drawing.Point(8, 9)
        Me.chkMemberInfoPoint.Name = "chkMemberInfoPoint"
        Me.chkMemberInfoPoint.Size = New System.Drawing.Size(24, 23)
        Me.chkMemberInfoPoint.TabIndex = 0
        '
        'btnMemberPointModify
        '
        Me.btnMemberPointModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberPointModify.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberPointModify.ForeColor = System.Drawing.Color.Black
        Me.btnMemberPointModify.Image = My.Resources.Resources.pencil
        Me.btnMemberPointModify.Location = New System.Drawing.Point(733, 8)
        Me.btnMemberPointModify.Name = "btnMemberPointModify"
        Me.btnMemberPointModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ButtonCircle
        Me.btnMemberPointModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberPointModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberPointModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberPointModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberPointModify.SetFocusMark = True
        Me.btnMemberPointModify.SetImageXGap = 0
        Me.btnMemberPointModify.SetImageYGap = 0
        Me.btnMemberPointModify.SetLeftRounding = True
        Me.btnMemberPointModify.SetOnOff = True
        Me.btnMemberPointModify.SetRightRounding = True
        Me.btnMemberPointModify.SetSubTextMode = False
        Me.btnMemberPointModify.SetXGap = 0
        Me.btnMemberPointModify.SetYGap = 0
        Me.btnMemberPointModify.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberPointModify.TabIndex = 27
        Me.btnMemberPointModify.Text = "수정"
        Me.btnMemberPointModify.UseVisualStyleBackColor = False
        '
        'tabMemberSms
        '
        Me.tabMemberSms.BackColor = System.Drawing.Color.White
        Me.tabMemberSms.Controls.Add(Me.RiverPanel11)
        Me.tabMemberSms.Location = New System.Drawing.Point(4, 32)
        Me.tabMemberSms.Margin = New System.Windows.Forms.Padding(0)
        Me.tabMemberSms.Name = "tabMemberSms"
        Me.tabMemberSms.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabMemberSms.Size = New System.Drawing.Size(1020, 294)
        Me.tabMemberSms.TabIndex = 5
        Me.tabMemberSms.Text = "문자"
        '
        'RiverPanel11
        '
        Me.RiverPanel11.Controls.Add(Me.lvMemberInfoSms)
        Me.RiverPanel11.Controls.Add(Me.stMemberInfoSms)
        Me.RiverPanel11.Controls.Add(Me.Panel18)
        Me.RiverPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel11.fnSetDiameter = 0
        Me.RiverPanel11.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel11.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel11.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel11.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel11.Name = "RiverPanel11"
        Me.RiverPanel11.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel11.Size = New System.Drawing.Size(1006, 279)
        Me.RiverPanel11.TabIndex = 46
        '
        'lvMemberInfoSms
        '
        Me.lvMemberInfoSms.AllowColumnReorder = True
        Me.lvMemberInfoSms.AutoNoResult = False
        Me.lvMemberInfoSms.AutoSort = True
        Me.lvMemberInfoSms.AutoSortEndUpdate = True
        Me.lvMemberInfoSms.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMemberInfoSms.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader33, Me.ColumnHeader1, Me.ColumnHeader36, Me.ColumnHeader37})
        Me.lvMemberInfoSms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMemberInfoSms.fnSetColumnSizeSaveTF = True
        Me.lvMemberInfoSms.fnSetCopyTF = True
        Me.lvMemberInfoSms.fnSetDelTF = True
        Me.lvMemberInfoSms.fnUseFilterTF = False
        Me.lvMemberInfoSms.FullRowSelect = True
        Me.lvMemberInfoSms.GridLines = True
        Me.lvMemberInfoSms.HideSelection = False
        Me.lvMemberInfoSms.Location = New System.Drawing.Point(1, 41)
        Me.lvMemberInfoSms.MultiSelect = False
        Me.lvMemberInfoSms.Name = "lvMemberInfoSms"
        Me.lvMemberInfoSms.Size = New System.Drawing.Size(1004, 214)
        Me.lvMemberInfoSms.TabIndex = 31
        Me.lvMemberInfoSms.UseCompatibleStateImageBehavior = False
        Me.lvMemberInfoSms.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "일시"
        Me.ColumnHeader33.Width = 100
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "구분"
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "전송결과"
        Me.ColumnHeader36.Width = 100
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "메시지"
        Me.ColumnHeader37.Width = 400
        '
        'stMemberInfoSms
        '
        Me.stMemberInfoSms.BackColor = System.Drawing.Color.Transparent
        Me.stMemberInfoSms.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.stMemberInfoSms.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.stMemberInfoSms.Location = New System.Drawing.Point(1, 255)
        Me.stMemberInfoSms.Name = "stMemberInfoSms"
        Me.stMemberInfoSms.Size = New System.Drawing.Size(1004, 23)
        Me.stMemberInfoSms.TabIndex = 2
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel18.BackgroundImage = CType(resources.GetObject("Panel18.BackgroundImage"), System.Drawing.Image)
        Me.Panel18.Controls.Add(Me.dtpMemberSmsDate)
        Me.Panel18.Controls.Add(Me.btnMemberSmsPrint)
        Me.Panel18.Controls.Add(Me.btnMemberSmsDetail)
        Me.Panel18.Controls.Add(Me.btnMemberSmsExcel)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel18.Location = New System.Drawing.Point(1, 1)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(1004, 40)
        Me.Panel18.TabIndex = 0
        '
        'dtpMemberSmsDate
        '
        Me.dtpMemberSmsDate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dtpMemberSmsDate.fnSetFastDateView = True
        Me.dtpMemberSmsDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.ePeriod
        Me.dtpMemberSmsDate.Location = New System.Drawing.Point(8, 8)
        Me.dtpMemberSmsDate.Name = "dtpMemberSmsDate"
        Me.dtpMemberSmsDate.Size = New System.Drawing.Size(304, 25)
        Me.dtpMemberSmsDate.TabIndex = 34
        '
        'btnMemberSmsPrint
        '
        Me.btnMemberSmsPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberSmsPrint.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberSmsPrint.ForeColor = System.Drawing.Color.Black
        Me.btnMemberSmsPrint.Image = My.Resources.Resources.printer
        Me.btnMemberSmsPrint.Location = New System.Drawing.Point(964, 8)
        Me.btnMemberSmsPrint.Name = "btnMemberSmsPrint"
    End Sub

End Class
