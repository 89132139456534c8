Partial Class ucMemberInfoDetail
    Inherits System.Windows.Forms.UserControl

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    'Windows Form 디자이너에서 수정하는 데는 코드 편집기를 사용하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucMemberInfoDetail))
        Me.chkMemberReserveDate.Name = "chkMemberReserveDate"
        Me.chkMemberReserveDate.Size = New System.Drawing.Size(24, 23)
        Me.chkMemberReserveDate.TabIndex = 0
        Me.btnMemberReserveRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberReserveRemove.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberReserveRemove.ForeColor = System.Drawing.Color.Black
        Me.btnMemberReserveRemove.Image = My.Resources.Resources.delete
        Me.btnMemberReserveRemove.Location = New System.Drawing.Point(828, 8)
        Me.btnMemberReserveRemove.Name = "btnMemberReserveRemove"
        Me.btnMemberReserveRemove.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ColorType2
        Me.btnMemberReserveRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberReserveRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberReserveRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberReserveRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberReserveRemove.SetFocusMark = True
        Me.btnMemberReserveRemove.SetImageXGap = 0
        Me.btnMemberReserveRemove.SetImageYGap = 0
        Me.btnMemberReserveRemove.SetLeftRounding = True
        Me.btnMemberReserveRemove.SetOnOff = True
        Me.btnMemberReserveRemove.SetRightRounding = True
        Me.btnMemberReserveRemove.SetSubTextMode = False
        Me.btnMemberReserveRemove.SetXGap = 0
        Me.btnMemberReserveRemove.SetYGap = 0
        Me.btnMemberReserveRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberReserveRemove.TabIndex = 20
        Me.btnMemberReserveRemove.Text = "삭제"
        Me.btnMemberReserveRemove.UseVisualStyleBackColor = False
        Me.btnMemberReserveModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberReserveModify.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberReserveModify.ForeColor = System.Drawing.Color.Black
        Me.btnMemberReserveModify.Image = My.Resources.Resources.pencil
        Me.btnMemberReserveModify.Location = New System.Drawing.Point(732, 8)
        Me.btnMemberReserveModify.Name = "btnMemberReserveModify"
        Me.btnMemberReserveModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ColorType2
        Me.btnMemberReserveModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberReserveModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberReserveModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberReserveModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberReserveModify.SetFocusMark = True
        Me.btnMemberReserveModify.SetImageXGap = 0
        Me.btnMemberReserveModify.SetImageYGap = 0
        Me.btnMemberReserveModify.SetLeftRounding = True
        Me.btnMemberReserveModify.SetOnOff = True
        Me.btnMemberReserveModify.SetRightRounding = True
        Me.btnMemberReserveModify.SetSubTextMode = False
        Me.btnMemberReserveModify.SetXGap = 0
        Me.btnMemberReserveModify.SetYGap = 0
        Me.btnMemberReserveModify.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberReserveModify.TabIndex = 19
        Me.btnMemberReserveModify.Text = "수정"
        Me.btnMemberReserveModify.UseVisualStyleBackColor = False
        'tabMemberLocker
        Me.tabMemberLocker.BackColor = System.Drawing.Color.White
        Me.tabMemberLocker.Controls.Add(Me.RiverPanel3)
        Me.tabMemberLocker.Location = New System.Drawing.Point(4, 32)
        Me.tabMemberLocker.Margin = New System.Windows.Forms.Padding(0)
        Me.tabMemberLocker.Name = "tabMemberLocker"
        Me.tabMemberLocker.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabMemberLocker.Size = New System.Drawing.Size(1020, 294)
        Me.tabMemberLocker.TabIndex = 12
        Me.tabMemberLocker.Text = "사물함"
        Me.RiverPanel3.Controls.Add(Me.lvMemberInfoLocker)
        Me.RiverPanel3.Controls.Add(Me.stMemberInfoLocker)
        Me.RiverPanel3.Controls.Add(Me.Panel12)
        Me.RiverPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel3.fnSetDiameter = 0
        Me.RiverPanel3.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel3.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel3.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel3.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel3.Name = "RiverPanel3"
        Me.RiverPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel3.Size = New System.Drawing.Size(1006, 279)
        Me.RiverPanel3.TabIndex = 43
        'lvMemberInfoLocker
        Me.lvMemberInfoLocker.AllowColumnReorder = True
        Me.lvMemberInfoLocker.AutoNoResult = False
        Me.lvMemberInfoLocker.AutoSort = True
        Me.lvMemberInfoLocker.AutoSortEndUpdate = True
        Me.lvMemberInfoLocker.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMemberInfoLocker.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader22, Me.ColumnHeader24, Me.ColumnHeader25, Me.ColumnHeader20, Me.ColumnHeader26})
        Me.lvMemberInfoLocker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMemberInfoLocker.fnSetColumnSizeSaveTF = True
        Me.lvMemberInfoLocker.fnSetCopyTF = True
        Me.lvMemberInfoLocker.fnSetDelTF = True
        Me.lvMemberInfoLocker.fnUseFilterTF = False
        Me.lvMemberInfoLocker.FullRowSelect = True
        Me.lvMemberInfoLocker.GridLines = True
        Me.lvMemberInfoLocker.HideSelection = False
        Me.lvMemberInfoLocker.Location = New System.Drawing.Point(1, 41)
        Me.lvMemberInfoLocker.MultiSelect = False
        Me.lvMemberInfoLocker.Name = "lvMemberInfoLocker"
        Me.lvMemberInfoLocker.Size = New System.Drawing.Size(1004, 214)
        Me.lvMemberInfoLocker.TabIndex = 18
        Me.lvMemberInfoLocker.UseCompatibleStateImageBehavior = False
        Me.lvMemberInfoLocker.View = System.Windows.Forms.View.Details
        'ColumnHeader11
        Me.ColumnHeader11.Text = "구분"
        Me.ColumnHeader11.Width = 150
        'ColumnHeader12
        Me.ColumnHeader12.Text = "번호"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader12.Width = 80
        'ColumnHeader22
        Me.ColumnHeader22.Text = "이용료"
        Me.ColumnHeader22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader22.Width = 80
        'ColumnHeader24
        Me.ColumnHeader24.Text = "보증금"
        Me.ColumnHeader24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader24.Width = 80
        'ColumnHeader25
        Me.ColumnHeader25.Text = "사용"
        Me.ColumnHeader25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'ColumnHeader20
        Me.ColumnHeader20.Text = "시작일자"
        Me.ColumnHeader20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader20.Width = 100
        'ColumnHeader26
        Me.ColumnHeader26.Text = "종료일자"
        Me.ColumnHeader26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader26.Width = 100
        'stMemberInfoLocker
        Me.stMemberInfoLocker.BackColor = System.Drawing.Color.Transparent
        Me.stMemberInfoLocker.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.stMemberInfoLocker.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.stMemberInfoLocker.Location = New System.Drawing.Point(1, 255)
        Me.stMemberInfoLocker.Name = "stMemberInfoLocker"
        Me.stMemberInfoLocker.Size = New System.Drawing.Size(1004, 23)
        Me.stMemberInfoLocker.TabIndex = 2
        'Panel12
        Me.Panel12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel12.BackgroundImage = CType(resources.GetObject("Panel12.BackgroundImage"), System.Drawing.Image)
        Me.Panel12.Controls.Add(Me.btnMemberLockerPrint)
        Me.Panel12.Controls.Add(Me.btnMemberLockerRefund)
        Me.Panel12.Controls.Add(Me.btnMemberLockerExccel)
        Me.Panel12.Controls.Add(Me.btnMemberLockerAdd)
        Me.Panel12.Controls.Add(Me.btnMemberLockerRemove)
        Me.Panel12.Controls.Add(Me.btnMemberLockerModify)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(1, 1)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(1004, 40)
        Me.Panel12.TabIndex = 0
        'btnMemberLockerPrint
        Me.btnMemberLockerPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberLockerPrint.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberLockerPrint.ForeColor = System.Drawing.Color.Black
        Me.btnMemberLockerPrint.Image = My.Resources.Resources.printer
        Me.btnMemberLockerPrint.Location = New System.Drawing.Point(964, 8)
        Me.btnMemberLockerPrint.Name = "btnMemberLockerPrint"
        Me.btnMemberLockerPrint.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ColorType2
        Me.btnMemberLockerPrint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberLockerPrint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberLockerPrint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberLockerPrint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberLockerPrint.SetFocusMark = True
        Me.btnMemberLockerPrint.SetImageXGap = 0
        Me.btnMemberLockerPrint.SetImageYGap = 0
        Me.btnMemberLockerPrint.SetLeftRounding = True
        Me.btnMemberLockerPrint.SetOnOff = True
        Me.btnMemberLockerPrint.SetRightRounding = True
        Me.btnMemberLockerPrint.SetSubTextMode = False
        Me.btnMemberLockerPrint.SetXGap = 0
        Me.btnMemberLockerPrint.SetYGap = 0
        Me.btnMemberLockerPrint.Size = New System.Drawing.Size(32, 24)
        Me.btnMemberLockerPrint.TabIndex = 18
        Me.btnMemberLockerPrint.Text = " "
        Me.btnMemberLockerPrint.UseVisualStyleBackColor = False
        'btnMemberLockerRefund
        Me.btnMemberLockerRefund.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberLockerRefund.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberLockerRefund.ForeColor = System.Drawing.Color.Black
        Me.btnMemberLockerRefund.Image = My.Resources.Resources.arrow_undo
        Me.btnMemberLockerRefund.Location = New System.Drawing.Point(733, 8)
        Me.btnMemberLockerRefund.Name = "btnMemberLockerRefund"
        Me.btnMemberLockerRefund.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ColorType2
        Me.btnMemberLockerRefund.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberLockerRefund.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberLockerRefund.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberLockerRefund.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberLockerRefund.SetFocusMark = True
        Me.btnMemberLockerRefund.SetImageXGap = 0
        Me.btnMemberLockerRefund.SetImageYGap = 0
        Me.btnMemberLockerRefund.SetLeftRounding = True
        Me.btnMemberLockerRefund.SetOnOff = True
        Me.btnMemberLockerRefund.SetRightRounding = True
        Me.btnMemberLockerRefund.SetSubTextMode = False
        Me.btnMemberLockerRefund.SetXGap = 0
        Me.btnMemberLockerRefund.SetYGap = 0
        Me.btnMemberLockerRefund.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberLockerRefund.TabIndex = 23
        Me.btnMemberLockerRefund.Text = "반납"
        Me.btnMemberLockerRefund.UseVisualStyleBackColor = False
        'btnMemberLockerExccel
        Me.btnMemberLockerExccel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberLockerExccel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberLockerExccel.ForeColor = System.Drawing.Color.Black
        Me.btnMemberLockerExccel.Image = My.Resources.Resources.excel
        Me.btnMemberLockerExccel.Location = New System.Drawing.Point(924, 8)
        Me.btnMemberLockerExccel.Name = "btnMemberLockerExccel"
        Me.btnMemberLockerExccel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ColorType2
        Me.btnMemberLockerExccel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberLockerExccel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberLockerExccel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberLockerExccel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberLockerExccel.SetFocusMark = True
        Me.btnMemberLockerExccel.SetImageXGap = 0
        Me.btnMemberLockerExccel.SetImageYGap = 0
        Me.btnMemberLockerExccel.SetLeftRounding = True
        Me.btnMemberLockerExccel.SetOnOff = True
        Me.btnMemberLockerExccel.SetRightRounding = True
        Me.btnMemberLockerExccel.SetSubTextMode = False
        Me.btnMemberLockerExccel.SetXGap = 0
        Me.btnMemberLockerExccel.SetYGap = 0
        Me.btnMemberLockerExccel.Size = New System.Drawing.Size(31, 24)
        Me.btnMemberLockerExccel.TabIndex = 22
        Me.btnMemberLockerExccel.Text = " "
        Me.btnMemberLockerExccel.UseVisualStyleBackColor = False
        'btnMemberLockerAdd
        Me.btnMemberLockerAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberLockerAdd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberLockerAdd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnMemberLockerAdd.ForeColor = System.Drawing.Color.SteelBlue
        Me.btnMemberLockerAdd.Image = My.Resources.Resources.add
        Me.btnMemberLockerAdd.Location = New System.Drawing.Point(541, 8)
        Me.btnMemberLockerAdd.Name = "btnMemberLockerAdd"
        Me.btnMemberLockerAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ColorType2
        Me.btnMemberLockerAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberLockerAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberLockerAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberLockerAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberLockerAdd.SetFocusMark = True
        Me.btnMemberLockerAdd.SetImageXGap = 0
        Me.btnMemberLockerAdd.SetImageYGap = 0
        Me.btnMemberLockerAdd.SetLeftRounding = True
        Me.btnMemberLockerAdd.SetOnOff = True
        Me.btnMemberLockerAdd.SetRightRounding = True
        Me.btnMemberLockerAdd.SetSubTextMode = False
        Me.btnMemberLockerAdd.SetXGap = 0
        Me.btnMemberLockerAdd.SetYGap = 0
        Me.btnMemberLockerAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberLockerAdd.TabIndex = 22
        Me.btnMemberLockerAdd.Text = "등록"
        Me.btnMemberLockerAdd.UseVisualStyleBackColor = False
        'btnMemberLockerRemove
        Me.btnMemberLockerRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberLockerRemove.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberLockerRemove.ForeColor = System.Drawing.Color.Black
        Me.btnMemberLockerRemove.Image = My.Resources.Resources.delete
        Me.btnMemberLockerRemove.Location = New System.Drawing.Point(829, 8)
        Me.btnMemberLockerRemove.Name = "btnMemberLockerRemove"
        Me.btnMemberLockerRemove.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ColorType2
        Me.btnMemberLockerRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberLockerRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberLockerRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberLockerRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberLockerRemove.SetFocusMark = True
        Me.btnMemberLockerRemove.SetImageXGap = 0
        Me.btnMemberLockerRemove.SetImageYGap = 0
        Me.btnMemberLockerRemove.SetLeftRounding = True
        Me.btnMemberLockerRemove.SetOnOff = True
        Me.btnMemberLockerRemove.SetRightRounding = True
        Me.btnMemberLockerRemove.SetSubTextMode = False
        Me.btnMemberLockerRemove.SetXGap = 0
        Me.btnMemberLockerRemove.SetYGap = 0
        Me.btnMemberLockerRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberLockerRemove.TabIndex = 20
        Me.btnMemberLockerRemove.Text = "삭제"
        Me.btnMemberLockerRemove.UseVisualStyleBackColor = False
        'btnMemberLockerModify
        Me.btnMemberLockerModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberLockerModify.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberLockerModify.ForeColor = System.Drawing.Color.Black
        Me.btnMemberLockerModify.Image = My.Resources.Resources.pencil
        Me.btnMemberLockerModify.Location = New System.Drawing.Point(637, 8)
        Me.btnMemberLockerModify.Name = "btnMemberLockerModify"
        Me.btnMemberLockerModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ColorType2
        Me.btnMemberLockerModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberLockerModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberLockerModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberLockerModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberLockerModify.SetFocusMark = True
        Me.btnMemberLockerModify.SetImageXGap = 0
        Me.btnMemberLockerModify.SetImageYGap = 0
        Me.btnMemberLockerModify.SetLeftRounding = True
        Me.btnMemberLockerModify.SetOnOff = True
        Me.btnMemberLockerModify.SetRightRounding = True
        Me.btnMemberLockerModify.SetSubTextMode = False
        Me.btnMemberLockerModify.SetXGap = 0
        Me.btnMemberLockerModify.SetYGap = 0
        Me.btnMemberLockerModify.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberLockerModify.TabIndex = 19
        Me.btnMemberLockerModify.Text = "수정"
        Me.btnMemberLockerModify.UseVisualStyleBackColor = False
        'tabMemberWear
        Me.tabMemberWear.BackColor = System.Drawing.Color.White
        Me.tabMemberWear.Controls.Add(Me.RiverPanel4)
        Me.tabMemberWear.Location = New System.Drawing.Point(4, 32)
        Me.tabMemberWear.Margin = New System.Windows.Forms.Padding(0)
        Me.tabMemberWear.Name = "tabMemberWear"
        Me.tabMemberWear.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabMemberWear.Size = New System.Drawing.Size(1020, 294)
        Me.tabMemberWear.TabIndex = 13
        Me.tabMemberWear.Text = "운동복"
        Me.RiverPanel4.Controls.Add(Me.lvMemberInfoWear)
        Me.RiverPanel4.Controls.Add(Me.stMemberInfoWear)
        Me.RiverPanel4.Controls.Add(Me.Panel13)
        Me.RiverPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel4.fnSetDiameter = 0
        Me.RiverPanel4.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel4.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel4.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel4.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel4.Name = "RiverPanel4"
        Me.RiverPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel4.Size = New System.Drawing.Size(1006, 279)
        Me.RiverPanel4.TabIndex = 44
        'lvMemberInfoWear
        Me.lvMemberInfoWear.AllowColumnReorder = True
        Me.lvMemberInfoWear.AutoNoResult = False
        Me.lvMemberInfoWear.AutoSort = True
        Me.lvMemberInfoWear.AutoSortEndUpdate = True
        Me.lvMemberInfoWear.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMemberInfoWear.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader21, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader41, Me.ColumnHeader42})
        Me.lvMemberInfoWear.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMemberInfoWear.fnSetColumnSizeSaveTF = True
        Me.lvMemberInfoWear.fnSetCopyTF = True
        Me.lvMemberInfoWear.fnSetDelTF = True
        Me.lvMemberInfoWear.fnUseFilterTF = False
        Me.lvMemberInfoWear.FullRowSelect = True
        Me.lvMemberInfoWear.GridLines = True
        Me.lvMemberInfoWear.HideSelection = False
        Me.lvMemberInfoWear.Location = New System.Drawing.Point(1, 41)
        Me.lvMemberInfoWear.MultiSelect = False
        Me.lvMemberInfoWear.Name = "lvMemberInfoWear"
        Me.lvMemberInfoWear.Size = New System.Drawing.Size(1004, 214)
        Me.lvMemberInfoWear.TabIndex = 4
        Me.lvMemberInfoWear.UseCompatibleStateImageBehavior = False
        Me.lvMemberInfoWear.View = System.Windows.Forms.View.Details
        'ColumnHeader21
        Me.ColumnHeader21.Text = "구분"
        Me.ColumnHeader21.Width = 150
        'ColumnHeader27
        Me.ColumnHeader27.Text = "이용료"
        Me.ColumnHeader27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader27.Width = 80
        'ColumnHeader28
        Me.ColumnHeader28.Text = "보증금"
        Me.ColumnHeader28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader28.Width = 80
        'ColumnHeader29
        Me.ColumnHeader29.Text = "사용"
        Me.ColumnHeader29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'ColumnHeader41
        Me.ColumnHeader41.Text = "시작일자"
        Me.ColumnHeader41.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader41.Width = 100
        'ColumnHeader42
        Me.ColumnHeader42.Text = "종료일자"
        Me.ColumnHeader42.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader42.Width = 100
        'stMemberInfoWear
        Me.stMemberInfoWear.BackColor = System.Drawing.Color.Transparent
        Me.stMemberInfoWear.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.stMemberInfoWear.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.stMemberInfoWear.Location = New System.Drawing.Point(1, 255)
        Me.stMemberInfoWear.Name = "stMemberInfoWear"
        Me.stMemberInfoWear.Size = New System.Drawing.Size(1004, 23)
        Me.stMemberInfoWear.TabIndex = 2
        'Panel13
        Me.Panel13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel13.BackgroundImage = CType(resources.GetObject("Panel13.BackgroundImage"), System.Drawing.Image)
        Me.Panel13.Controls.Add(Me.btnMemberWearPrint)
        Me.Panel13.Controls.Add(Me.btnMemberWearRefund)
        Me.Panel13.Controls.Add(Me.btnMemberWearExcel)
        Me.Panel13.Controls.Add(Me.btnMemberWearAdd)
        Me.Panel13.Controls.Add(Me.btnMemberWearRemove)
        Me.Panel13.Controls.Add(Me.btnMemberWearModify)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(1, 1)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(1004, 40)
        Me.Panel13.TabIndex = 0
        'btnMemberWearPrint
        Me.btnMemberWearPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberWearPrint.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberWearPrint.ForeColor = System.Drawing.Color.Black
        Me.btnMemberWearPrint.Image = My.Resources.Resources.printer
        Me.btnMemberWearPrint.Location = New System.Drawing.Point(964, 8)
        Me.btnMemberWearPrint.Name = "btnMemberWearPrint"
        Me.btnMemberWearPrint.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ColorType2
        Me.btnMemberWearPrint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberWearPrint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberWearPrint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberWearPrint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberWearPrint.SetFocusMark = True
        Me.btnMemberWearPrint.SetImageXGap = 0
        Me.btnMemberWearPrint.SetImageYGap = 0
        Me.btnMemberWearPrint.SetLeftRounding = True
        Me.btnMemberWearPrint.SetOnOff = True
        Me.btnMemberWearPrint.SetRightRounding = True
        Me.btnMemberWearPrint.SetSubTextMode = False
        Me.btnMemberWearPrint.SetXGap = 0
        Me.btnMemberWearPrint.SetYGap = 0
        Me.btnMemberWearPrint.Size = New System.Drawing.Size(32, 24)
        Me.btnMemberWearPrint.TabIndex = 18
        Me.btnMemberWearPrint.Text = " "
        Me.btnMemberWearPrint.UseVisualStyleBackColor = False
        'btnMemberWearRefund
        Me.btnMemberWearRefund.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberWearRefund.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberWearRefund.ForeColor = System.Drawing.Color.Black
        Me.btnMemberWearRefund.Image = My.Resources.Resources.arrow_undo
        Me.btnMemberWearRefund.Location = New System.Drawing.Point(733, 8)
        Me.btnMemberWearRefund.Name = "btnMemberWearRefund"
        Me.btnMemberWearRefund.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ColorType2
        Me.btnMemberWearRefund.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberWearRefund.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberWearRefund.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberWearRefund.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberWearRefund.SetFocusMark = True
        Me.btnMemberWearRefund.SetImageXGap = 0
        Me.btnMemberWearRefund.SetImageYGap = 0
        Me.btnMemberWearRefund.SetLeftRounding = True
        Me.btnMemberWearRefund.SetOnOff = True
        Me.btnMemberWearRefund.SetRightRounding = True
        Me.btnMemberWearRefund.SetSubTextMode = False
        Me.btnMemberWearRefund.SetXGap = 0
        Me.btnMemberWearRefund.SetYGap = 0
        Me.btnMemberWearRefund.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberWearRefund.TabIndex = 2
        Me.btnMemberWearRefund.Text = "종료"
        Me.btnMemberWearRefund.UseVisualStyleBackColor = False
        'btnMemberWearExcel
        Me.btnMemberWearExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberWearExcel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberWearExcel.ForeColor = System.Drawing.Color.Black
        Me.btnMemberWearExcel.Image = My.Resources.Resources.excel
        Me.btnMemberWearExcel.Location = New System.Drawing.Point(924, 8)
        Me.btnMemberWearExcel.Name = "btnMemberWearExcel"
        Me.btnMemberWearExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ColorType2
        Me.btnMemberWearExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberWearExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberWearExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberWearExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberWearExcel.SetFocusMark = True
        Me.btnMemberWearExcel.SetImageXGap = 0
        Me.btnMemberWearExcel.SetImageYGap = 0
        Me.btnMemberWearExcel.SetLeftRounding = True
        Me.btnMemberWearExcel.SetOnOff = True
        Me.btnMemberWearExcel.SetRightRounding = True
        Me.btnMemberWearExcel.SetSubTextMode = False
        Me.btnMemberWearExcel.SetXGap = 0
        Me.btnMemberWearExcel.SetYGap = 0
        Me.btnMemberWearExcel.Size = New System.Drawing.Size(31, 24)
        Me.btnMemberWearExcel.TabIndex = 22
        Me.btnMemberWearExcel.Text = " "
        Me.btnMemberWearExcel.UseVisualStyleBackColor = False
        'btnMemberWearAdd
        Me.btnMemberWearAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberWearAdd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberWearAdd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnMemberWearAdd.ForeColor = System.Drawing.Color.SteelBlue
        Me.btnMemberWearAdd.Image = My.Resources.Resources.add
        Me.btnMemberWearAdd.Location = New System.Drawing.Point(541, 8)
        Me.btnMemberWearAdd.Name = "btnMemberWearAdd"
        Me.btnMemberWearAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ColorType2
        Me.btnMemberWearAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberWearAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberWearAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberWearAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberWearAdd.SetFocusMark = True
        Me.btnMemberWearAdd.SetImageXGap = 0
        Me.btnMemberWearAdd.SetImageYGap = 0
        Me.btnMemberWearAdd.SetLeftRounding = True
        Me.btnMemberWearAdd.SetOnOff = True
        Me.btnMemberWearAdd.SetRightRounding = True
        Me.btnMemberWearAdd.SetSubTextMode = False
        Me.btnMemberWearAdd.SetXGap = 0
        Me.btnMemberWearAdd.SetYGap = 0
        Me.btnMemberWearAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberWearAdd.TabIndex = 0
        Me.btnMemberWearAdd.Text = "등록"
        Me.btnMemberWearAdd.UseVisualStyleBackColor = False
        'btnMemberWearRemove
        Me.btnMemberWearRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberWearRemove.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberWearRemove.ForeColor = System.Drawing.Color.Black
        Me.btnMemberWearRemove.Image = My.Resources.Resources.delete
        Me.btnMemberWearRemove.Location = New System.Drawing.Point(829, 8)
        Me.btnMemberWearRemove.Name = "btnMemberWearRemove"
        Me.btnMemberWearRemove.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ColorType2
        Me.btnMemberWearRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberWearRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberWearRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberWearRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberWearRemove.SetFocusMark = True
        Me.btnMemberWearRemove.SetImageXGap = 0
        Me.btnMemberWearRemove.SetImageYGap = 0
        Me.btnMemberWearRemove.SetLeftRounding = True
        Me.btnMemberWearRemove.SetOnOff = True
        Me.btnMemberWearRemove.SetRightRounding = True
        Me.btnMemberWearRemove.SetSubTextMode = False
        Me.btnMemberWearRemove.SetXGap = 0
        Me.btnMemberWearRemove.SetYGap = 0
        Me.btnMemberWearRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberWearRemove.TabIndex = 3
        Me.btnMemberWearRemove.Text = "삭제"
        Me.btnMemberWearRemove.UseVisualStyleBackColor = False
        'btnMemberWearModify
        Me.btnMemberWearModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberWearModify.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberWearModify.ForeColor = System.Drawing.Color.Black
        Me.btnMemberWearModify.Image = My.Resources.Resources.pencil
        Me.btnMemberWearModify.Location = New System.Drawing.Point(637, 8)
        Me.btnMemberWearModify.Name = "btnMemberWearModify"
        Me.btnMemberWearModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ColorType2
        Me.btnMemberWearModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberWearModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberWearModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberWearModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberWearModify.SetFocusMark = True
        Me.btnMemberWearModify.SetImageXGap = 0
        Me.btnMemberWearModify.SetImageYGap = 0
        Me.btnMemberWearModify.SetLeftRounding = True
        Me.btnMemberWearModify.SetOnOff = True
        Me.btnMemberWearModify.SetRightRounding = True
        Me.btnMemberWearModify.SetSubTextMode = False
        Me.btnMemberWearModify.SetXGap = 0
        Me.btnMemberWearModify.SetYGap = 0
        Me.btnMemberWearModify.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberWearModify.TabIndex = 1
        Me.btnMemberWearModify.Text = "수정"
        Me.btnMemberWearModify.UseVisualStyleBackColor = False
        'tabMemberCoaching
        Me.tabMemberCoaching.BackColor = System.Drawing.Color.White
        Me.tabMemberCoaching.Controls.Add(Me.RiverPanel5)
        Me.tabMemberCoaching.Location = New System.Drawing.Point(4, 32)
        Me.tabMemberCoaching.Margin = New System.Windows.Forms.Padding(0)
        Me.tabMemberCoaching.Name = "tabMemberCoaching"
        Me.tabMemberCoaching.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabMemberCoaching.Size = New System.Drawing.Size(1020, 294)
        Me.tabMemberCoaching.TabIndex = 17
        Me.tabMemberCoaching.Text = "코칭"
        Me.RiverPanel5.Controls.Add(Me.lvMemberInfoCoaching)
        Me.RiverPanel5.Controls.Add(Me.stMemberInfoCoaching)
        Me.RiverPanel5.Controls.Add(Me.Panel14)
        Me.RiverPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel5.fnSetDiameter = 0
        Me.RiverPanel5.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel5.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel5.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel5.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel5.Name = "RiverPanel5"
        Me.RiverPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel5.Size = New System.Drawing.Size(1006, 279)
        Me.RiverPanel5.TabIndex = 45
        'lvMemberInfoCoaching
        Me.lvMemberInfoCoaching.AllowColumnReorder = True
        Me.lvMemberInfoCoaching.AutoNoResult = False
        Me.lvMemberInfoCoaching.AutoSort = True
        Me.lvMemberInfoCoaching.AutoSortEndUpdate = True
        Me.lvMemberInfoCoaching.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMemberInfoCoaching.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader51, Me.ColumnHeader52, Me.ColumnHeader53, Me.ColumnHeader54})
        Me.lvMemberInfoCoaching.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMemberInfoCoaching.fnSetColumnSizeSaveTF = True
        Me.lvMemberInfoCoaching.fnSetCopyTF = True
        Me.lvMemberInfoCoaching.fnSetDelTF = True
        Me.lvMemberInfoCoaching.fnUseFilterTF = False
        Me.lvMemberInfoCoaching.FullRowSelect = True
        Me.lvMemberInfoCoaching.GridLines = True
        Me.lvMemberInfoCoaching.HideSelection = False
        Me.lvMemberInfoCoaching.Location = New System.Drawing.Point(1, 41)
        Me.lvMemberInfoCoaching.MultiSelect = False
        Me.lvMemberInfoCoaching.Name = "lvMemberInfoCoaching"
        Me.lvMemberInfoCoaching.Size = New System.Drawing.Size(1004, 214)
        Me.lvMemberInfoCoaching.TabIndex = 9
        Me.lvMemberInfoCoaching.UseCompatibleStateImageBehavior = False
        Me.lvMemberInfoCoaching.View = System.Windows.Forms.View.Details
        'ColumnHeader51
        Me.ColumnHeader51.Text = "일자"
        'ColumnHeader52
        Me.ColumnHeader52.Text = "단계"
        Me.ColumnHeader52.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'ColumnHeader53
        Me.ColumnHeader53.Text = "운동내용"
        Me.ColumnHeader53.Width = 400
        'ColumnHeader54
        Me.ColumnHeader54.Text = "횟수"
        Me.ColumnHeader54.Width = 150
        'stMemberInfoCoaching
        Me.stMemberInfoCoaching.BackColor = System.Drawing.Color.Transparent
        Me.stMemberInfoCoaching.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.stMemberInfoCoaching.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.stMemberInfoCoaching.Location = New System.Drawing.Point(1, 255)
        Me.stMemberInfoCoaching.Name = "stMemberInfoCoaching"
        Me.stMemberInfoCoaching.Size = New System.Drawing.Size(1004, 23)
        Me.stMemberInfoCoaching.TabIndex = 2
        'Panel14
        Me.Panel14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel14.BackgroundImage = CType(resources.GetObject("Panel14.BackgroundImage"), System.Drawing.Image)
        Me.Panel14.Controls.Add(Me.btnMemberCoachingPrint)
        Me.Panel14.Controls.Add(Me.btnMemberCoachingInit)
        Me.Panel14.Controls.Add(Me.btnMemberCoachingAddAll)
        Me.Panel14.Controls.Add(Me.btnMemberCoachingExcel)
        Me.Panel14.Controls.Add(Me.btnMemberCoachingAdd)
        Me.Panel14.Controls.Add(Me.btnMemberCoachingModify)
        Me.Panel14.Controls.Add(Me.btnMemberCoachingRemove)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(1, 1)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(1004, 40)
        Me.Panel14.TabIndex = 0
        'btnMemberCoachingPrint
        Me.btnMemberCoachingPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberCoachingPrint.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberCoachingPrint.ForeColor = System.Drawing.Color.Black
        Me.btnMemberCoachingPrint.Image = My.Resources.Resources.printer
        Me.btnMemberCoachingPrint.Location = New System.Drawing.Point(964, 8)
        Me.btnMemberCoachingPrint.Name = "btnMemberCoachingPrint"
        Me.btnMemberCoachingPrint.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ColorType2
        Me.btnMemberCoachingPrint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberCoachingPrint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberCoachingPrint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberCoachingPrint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberCoachingPrint.SetFocusMark = True
        Me.btnMemberCoachingPrint.SetImageXGap = 0
        Me.btnMemberCoachingPrint.SetImageYGap = 0
        Me.btnMemberCoachingPrint.SetLeftRounding = True
        Me.btnMemberCoachingPrint.SetOnOff = True
        Me.btnMemberCoachingPrint.SetRightRounding = True
        Me.btnMemberCoachingPrint.SetSubTextMode = False
        Me.btnMemberCoachingPrint.SetXGap = 0
        Me.btnMemberCoachingPrint.SetYGap = 0
        Me.btnMemberCoachingPrint.Size = New System.Drawing.Size(32, 24)
        Me.btnMemberCoachingPrint.TabIndex = 18
        Me.btnMemberCoachingPrint.Text = " "
        Me.btnMemberCoachingPrint.UseVisualStyleBackColor = False
        'btnMemberCoachingInit
        Me.btnMemberCoachingInit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberCoachingInit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberCoachingInit.ForeColor = System.Drawing.Color.Black
        Me.btnMemberCoachingInit.Image = CType(resources.GetObject("btnMemberCoachingInit.Image"), System.Drawing.Image)
        Me.btnMemberCoachingInit.Location = New System.Drawing.Point(829, 8)
        Me.btnMemberCoachingInit.Name = "btnMemberCoachingInit"
        Me.btnMemberCoachingInit.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ColorType2
        Me.btnMemberCoachingInit.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberCoachingInit.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberCoachingInit.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberCoachingInit.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberCoachingInit.SetFocusMark = True
        Me.btnMemberCoachingInit.SetImageXGap = 0
        Me.btnMemberCoachingInit.SetImageYGap = 0
        Me.btnMemberCoachingInit.SetLeftRounding = True
        Me.btnMemberCoachingInit.SetOnOff = True
        Me.btnMemberCoachingInit.SetRightRounding = True
        Me.btnMemberCoachingInit.SetSubTextMode = False
        Me.btnMemberCoachingInit.SetXGap = 0
        Me.btnMemberCoachingInit.SetYGap = 0
        Me.btnMemberCoachingInit.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberCoachingInit.TabIndex = 11
        Me.btnMemberCoachingInit.Text = "초기화"
        Me.btnMemberCoachingInit.UseVisualStyleBackColor = False
        'btnMemberCoachingAddAll
        Me.btnMemberCoachingAddAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberCoachingAddAll.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberCoachingAddAll.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnMemberCoachingAddAll.ForeColor = System.Drawing.Color.SteelBlue
        Me.btnMemberCoachingAddAll.Image = CType(resources.GetObject("btnMemberCoachingAddAll.Image"), System.Drawing.Image)
        Me.btnMemberCoachingAddAll.Location = New System.Drawing.Point(445, 8)
        Me.btnMemberCoachingAddAll.Name = "btnMemberCoachingAddAll"
        Me.btnMemberCoachingAddAll.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ColorType2
        Me.btnMemberCoachingAddAll.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberCoachingAddAll.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberCoachingAddAll.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberCoachingAddAll.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberCoachingAddAll.SetFocusMark = True
        Me.btnMemberCoachingAddAll.SetImageXGap = 0
        Me.btnMemberCoachingAddAll.SetImageYGap = 0
        Me.btnMemberCoachingAddAll.SetLeftRounding = True
        Me.btnMemberCoachingAddAll.SetOnOff = True
        Me.btnMemberCoachingAddAll.SetRightRounding = True
        Me.btnMemberCoachingAddAll.SetSubTextMode = False
        Me.btnMemberCoachingAddAll.SetXGap = 0
        Me.btnMemberCoachingAddAll.SetYGap = 0
        Me.btnMemberCoachingAddAll.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberCoachingAddAll.TabIndex = 10
        Me.btnMemberCoachingAddAll.Text = "일괄 등록"
        Me.btnMemberCoachingAddAll.UseVisualStyleBackColor = False
        'btnMemberCoachingExcel
        Me.btnMemberCoachingExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberCoachingExcel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberCoachingExcel.ForeColor = System.Drawing.Color.Black
        Me.btnMemberCoachingExcel.Image = My.Resources.Resources.excel
        Me.btnMemberCoachingExcel.Location = New System.Drawing.Point(924, 8)
        Me.btnMemberCoachingExcel.Name = "btnMemberCoachingExcel"
        Me.btnMemberCoachingExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ColorType2
        Me.btnMemberCoachingExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberCoachingExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberCoachingExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberCoachingExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberCoachingExcel.SetFocusMark = True
        Me.btnMemberCoachingExcel.SetImageXGap = 0
        Me.btnMemberCoachingExcel.SetImageYGap = 0
        Me.btnMemberCoachingExcel.SetLeftRounding = True
        Me.btnMemberCoachingExcel.SetOnOff = True
        Me.btnMemberCoachingExcel.SetRightRounding = True
        Me.btnMemberCoachingExcel.SetSubTextMode = False
        Me.btnMemberCoachingExcel.SetXGap = 0
        Me.btnMemberCoachingExcel.SetYGap = 0
        Me.btnMemberCoachingExcel.Size = New System.Drawing.Size(31, 24)
        Me.btnMemberCoachingExcel.TabIndex = 22
        Me.btnMemberCoachingExcel.Text = " "
        Me.btnMemberCoachingExcel.UseVisualStyleBackColor = False
        'btnMemberCoachingAdd
        Me.btnMemberCoachingAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberCoachingAdd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberCoachingAdd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnMemberCoachingAdd.ForeColor = System.Drawing.Color.SteelBlue
        Me.btnMemberCoachingAdd.Image = My.Resources.Resources.add
        Me.btnMemberCoachingAdd.Location = New System.Drawing.Point(541, 8)
        Me.btnMemberCoachingAdd.Name = "btnMemberCoachingAdd"
        Me.btnMemberCoachingAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ColorType2
        Me.btnMemberCoachingAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberCoachingAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberCoachingAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberCoachingAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberCoachingAdd.SetFocusMark = True
        Me.btnMemberCoachingAdd.SetImageXGap = 0
        Me.btnMemberCoachingAdd.SetImageYGap = 0
        Me.btnMemberCoachingAdd.SetLeftRounding = True
        Me.btnMemberCoachingAdd.SetOnOff = True
        Me.btnMemberCoachingAdd.SetRightRounding = True
        Me.btnMemberCoachingAdd.SetSubTextMode = False
        Me.btnMemberCoachingAdd.SetXGap = 0
        Me.btnMemberCoachingAdd.SetYGap = 0
        Me.btnMemberCoachingAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberCoachingAdd.TabIndex = 5
        Me.btnMemberCoachingAdd.Text = "등록"
        Me.btnMemberCoachingAdd.UseVisualStyleBackColor = False
        'btnMemberCoachingModify
        Me.btnMemberCoachingModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberCoachingModify.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberCoachingModify.ForeColor = System.Drawing.Color.Black
        Me.btnMemberCoachingModify.Image = My.Resources.Resources.pencil
        Me.btnMemberCoachingModify.Location = New System.Drawing.Point(637, 8)
        Me.btnMemberCoachingModify.Name = "btnMemberCoachingModify"
        Me.btnMemberCoachingModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ColorType2
        Me.btnMemberCoachingModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberCoachingModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberCoachingModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberCoachingModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberCoachingModify.SetFocusMark = True
        Me.btnMemberCoachingModify.SetImageXGap = 0
        Me.btnMemberCoachingModify.SetImageYGap = 0
        Me.btnMemberCoachingModify.SetLeftRounding = True
        Me.btnMemberCoachingModify.SetOnOff = True
        Me.btnMemberCoachingModify.SetRightRounding = True
        Me.btnMemberCoachingModify.SetSubTextMode = False
        Me.btnMemberCoachingModify.SetXGap = 0
        Me.btnMemberCoachingModify.SetYGap = 0
        Me.btnMemberCoachingModify.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberCoachingModify.TabIndex = 6
        Me.btnMemberCoachingModify.Text = "수정"
        Me.btnMemberCoachingModify.UseVisualStyleBackColor = False
        'btnMemberCoachingRemove
        Me.btnMemberCoachingRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    End Sub

End Class
