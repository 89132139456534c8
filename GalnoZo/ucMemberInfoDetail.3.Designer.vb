Partial Class ucMemberInfoDetail
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucMemberInfoDetail))
        Me.btnMemberProgramPrint.Name = "btnMemberProgramPrint"
        Me.btnMemberProgramPrint.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Vience
        Me.btnMemberProgramPrint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberProgramPrint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberProgramPrint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberProgramPrint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberProgramPrint.SetFocusMark = True
        Me.btnMemberProgramPrint.SetImageXGap = 0
        Me.btnMemberProgramPrint.SetImageYGap = 0
        Me.btnMemberProgramPrint.SetLeftRounding = True
        Me.btnMemberProgramPrint.SetOnOff = True
        Me.btnMemberProgramPrint.SetRightRounding = True
        Me.btnMemberProgramPrint.SetSubTextMode = False
        Me.btnMemberProgramPrint.SetXGap = 0
        Me.btnMemberProgramPrint.SetYGap = 0
        Me.btnMemberProgramPrint.Size = New System.Drawing.Size(32, 24)
        Me.btnMemberProgramPrint.TabIndex = 18
        Me.btnMemberProgramPrint.Text = " "
        Me.btnMemberProgramPrint.UseVisualStyleBackColor = False
        '
        'chkMemberInfoProgram
        '
        Me.chkMemberInfoProgram.BackColor = System.Drawing.Color.Transparent
        Me.chkMemberInfoProgram.Checked = True
        Me.chkMemberInfoProgram.EventEnabled = True
        Me.chkMemberInfoProgram.fnGetText = " "
        Me.chkMemberInfoProgram.Location = New System.Drawing.Point(8, 9)
        Me.chkMemberInfoProgram.Name = "chkMemberInfoProgram"
        Me.chkMemberInfoProgram.Size = New System.Drawing.Size(24, 23)
        Me.chkMemberInfoProgram.TabIndex = 0
        '
        'btnMemberProgramExcel
        '
        Me.btnMemberProgramExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberProgramExcel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberProgramExcel.ForeColor = System.Drawing.Color.Black
        Me.btnMemberProgramExcel.Image = CType(resources.GetObject("btnMemberProgramExcel.Image"), System.Drawing.Image)
        Me.btnMemberProgramExcel.Location = New System.Drawing.Point(924, 8)
        Me.btnMemberProgramExcel.Name = "btnMemberProgramExcel"
        Me.btnMemberProgramExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Vience
        Me.btnMemberProgramExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberProgramExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberProgramExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberProgramExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberProgramExcel.SetFocusMark = True
        Me.btnMemberProgramExcel.SetImageXGap = 0
        Me.btnMemberProgramExcel.SetImageYGap = 0
        Me.btnMemberProgramExcel.SetLeftRounding = True
        Me.btnMemberProgramExcel.SetOnOff = True
        Me.btnMemberProgramExcel.SetRightRounding = True
        Me.btnMemberProgramExcel.SetSubTextMode = False
        Me.btnMemberProgramExcel.SetXGap = 0
        Me.btnMemberProgramExcel.SetYGap = 0
        Me.btnMemberProgramExcel.Size = New System.Drawing.Size(32, 24)
        Me.btnMemberProgramExcel.TabIndex = 17
        Me.btnMemberProgramExcel.Text = " "
        Me.btnMemberProgramExcel.UseVisualStyleBackColor = False
        '
        'btnMemberProgramRemove
        '
        Me.btnMemberProgramRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberProgramRemove.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberProgramRemove.ForeColor = System.Drawing.Color.Black
        Me.btnMemberProgramRemove.Image = Global.GalnoZo.My.Resources.Resources.delete
        Me.btnMemberProgramRemove.Location = New System.Drawing.Point(828, 8)
        Me.btnMemberProgramRemove.Name = "btnMemberProgramRemove"
        Me.btnMemberProgramRemove.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Vience
        Me.btnMemberProgramRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberProgramRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberProgramRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberProgramRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberProgramRemove.SetFocusMark = True
        Me.btnMemberProgramRemove.SetImageXGap = 0
        Me.btnMemberProgramRemove.SetImageYGap = 0
        Me.btnMemberProgramRemove.SetLeftRounding = True
        Me.btnMemberProgramRemove.SetOnOff = True
        Me.btnMemberProgramRemove.SetRightRounding = True
        Me.btnMemberProgramRemove.SetSubTextMode = False
        Me.btnMemberProgramRemove.SetXGap = 0
        Me.btnMemberProgramRemove.SetYGap = 0
        Me.btnMemberProgramRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberProgramRemove.TabIndex = 11
        Me.btnMemberProgramRemove.Text = "삭제"
        Me.btnMemberProgramRemove.UseVisualStyleBackColor = False
        '
        'btnMemberProgramModify
        '
        Me.btnMemberProgramModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberProgramModify.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberProgramModify.ForeColor = System.Drawing.Color.Black
        Me.btnMemberProgramModify.Image = Global.GalnoZo.My.Resources.Resources.pencil
        Me.btnMemberProgramModify.Location = New System.Drawing.Point(636, 8)
        Me.btnMemberProgramModify.Name = "btnMemberProgramModify"
        Me.btnMemberProgramModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Vience
        Me.btnMemberProgramModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberProgramModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberProgramModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberProgramModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberProgramModify.SetFocusMark = True
        Me.btnMemberProgramModify.SetImageXGap = 0
        Me.btnMemberProgramModify.SetImageYGap = 0
        Me.btnMemberProgramModify.SetLeftRounding = True
        Me.btnMemberProgramModify.SetOnOff = True
        Me.btnMemberProgramModify.SetRightRounding = True
        Me.btnMemberProgramModify.SetSubTextMode = False
        Me.btnMemberProgramModify.SetXGap = 0
        Me.btnMemberProgramModify.SetYGap = 0
        Me.btnMemberProgramModify.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberProgramModify.TabIndex = 10
        Me.btnMemberProgramModify.Text = "수정"
        Me.btnMemberProgramModify.UseVisualStyleBackColor = False
        '
        'tabMemberPayment
        '
        Me.tabMemberPayment.BackColor = System.Drawing.Color.White
        Me.tabMemberPayment.Controls.Add(Me.RiverPanel1)
        Me.tabMemberPayment.Location = New System.Drawing.Point(4, 32)
        Me.tabMemberPayment.Margin = New System.Windows.Forms.Padding(0)
        Me.tabMemberPayment.Name = "tabMemberPayment"
        Me.tabMemberPayment.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabMemberPayment.Size = New System.Drawing.Size(1020, 294)
        Me.tabMemberPayment.TabIndex = 14
        Me.tabMemberPayment.Text = "납부"
        '
        'RiverPanel1
        '
        Me.RiverPanel1.Controls.Add(Me.lvMemberInfoPayment)
        Me.RiverPanel1.Controls.Add(Me.stMemberInfoPayment)
        Me.RiverPanel1.Controls.Add(Me.Panel1)
        Me.RiverPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel1.fnSetDiameter = 0
        Me.RiverPanel1.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel1.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel1.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel1.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel1.Name = "RiverPanel1"
        Me.RiverPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel1.Size = New System.Drawing.Size(1006, 279)
        Me.RiverPanel1.TabIndex = 42
        '
        'lvMemberInfoPayment
        '
        Me.lvMemberInfoPayment.AllowColumnReorder = True
        Me.lvMemberInfoPayment.AutoNoResult = False
        Me.lvMemberInfoPayment.AutoSort = True
        Me.lvMemberInfoPayment.AutoSortEndUpdate = True
        Me.lvMemberInfoPayment.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMemberInfoPayment.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader15, Me.ColumnHeader19, Me.ColumnHeader23, Me.ColumnHeader18})
        Me.lvMemberInfoPayment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMemberInfoPayment.fnSetColumnSizeSaveTF = True
        Me.lvMemberInfoPayment.fnSetCopyTF = True
        Me.lvMemberInfoPayment.fnSetDelTF = True
        Me.lvMemberInfoPayment.fnUseFilterTF = False
        Me.lvMemberInfoPayment.FullRowSelect = True
        Me.lvMemberInfoPayment.GridLines = True
        Me.lvMemberInfoPayment.HideSelection = False
        Me.lvMemberInfoPayment.Location = New System.Drawing.Point(1, 41)
        Me.lvMemberInfoPayment.MultiSelect = False
        Me.lvMemberInfoPayment.Name = "lvMemberInfoPayment"
        Me.lvMemberInfoPayment.Size = New System.Drawing.Size(1004, 214)
        Me.lvMemberInfoPayment.TabIndex = 18
        Me.lvMemberInfoPayment.UseCompatibleStateImageBehavior = False
        Me.lvMemberInfoPayment.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "납부일자"
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "납부내역"
        Me.ColumnHeader7.Width = 80
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "할인"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader8.Width = 80
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "납부"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader9.Width = 80
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "미납"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader10.Width = 80
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "납부방법"
        Me.ColumnHeader15.Width = 80
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "금융기관"
        Me.ColumnHeader19.Width = 80
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "수납자"
        Me.ColumnHeader23.Width = 80
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "납부메모"
        Me.ColumnHeader18.Width = 200
        '
        'stMemberInfoPayment
        '
        Me.stMemberInfoPayment.BackColor = System.Drawing.Color.Transparent
        Me.stMemberInfoPayment.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.stMemberInfoPayment.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.stMemberInfoPayment.Location = New System.Drawing.Point(1, 255)
        Me.stMemberInfoPayment.Name = "stMemberInfoPayment"
        Me.stMemberInfoPayment.Size = New System.Drawing.Size(1004, 23)
        Me.stMemberInfoPayment.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.Controls.Add(Me.dtpMemberPaymentDate)
        Me.Panel1.Controls.Add(Me.btnMemberPaymentAdd)
        Me.Panel1.Controls.Add(Me.btnMemberPaymentPrint)
        Me.Panel1.Controls.Add(Me.btnMemberPaymentExcel)
        Me.Panel1.Controls.Add(Me.chkMemberPaymentDate)
        Me.Panel1.Controls.Add(Me.btnMemberPaymentRemove)
        Me.Panel1.Controls.Add(Me.btnMemberPaymentModify)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(1, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1004, 40)
        Me.Panel1.TabIndex = 0
        '
        'dtpMemberPaymentDate
        '
        Me.dtpMemberPaymentDate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dtpMemberPaymentDate.fnSetFastDateView = False
        Me.dtpMemberPaymentDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.One
        Me.dtpMemberPaymentDate.Location = New System.Drawing.Point(32, 8)
        Me.dtpMemberPaymentDate.Name = "dtpMemberPaymentDate"
        Me.dtpMemberPaymentDate.Size = New System.Drawing.Size(304, 25)
        Me.dtpMemberPaymentDate.TabIndex = 39
        '
        'btnMemberPaymentAdd
        '
        Me.btnMemberPaymentAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberPaymentAdd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberPaymentAdd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnMemberPaymentAdd.ForeColor = System.Drawing.Color.SteelBlue
        Me.btnMemberPaymentAdd.Image = Global.GalnoZo.My.Resources.Resources.add
        Me.btnMemberPaymentAdd.Location = New System.Drawing.Point(636, 8)
        Me.btnMemberPaymentAdd.Name = "btnMemberPaymentAdd"
        Me.btnMemberPaymentAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Vience
        Me.btnMemberPaymentAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberPaymentAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberPaymentAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberPaymentAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberPaymentAdd.SetFocusMark = True
        Me.btnMemberPaymentAdd.SetImageXGap = 0
        Me.btnMemberPaymentAdd.SetImageYGap = 0
        Me.btnMemberPaymentAdd.SetLeftRounding = True
        Me.btnMemberPaymentAdd.SetOnOff = True
        Me.btnMemberPaymentAdd.SetRightRounding = True
        Me.btnMemberPaymentAdd.SetSubTextMode = False
        Me.btnMemberPaymentAdd.SetXGap = 0
        Me.btnMemberPaymentAdd.SetYGap = 0
        Me.btnMemberPaymentAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberPaymentAdd.TabIndex = 24
        Me.btnMemberPaymentAdd.Text = "등록"
        Me.btnMemberPaymentAdd.UseVisualStyleBackColor = False
        '
        'btnMemberPaymentPrint
        '
        Me.btnMemberPaymentPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberPaymentPrint.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberPaymentPrint.ForeColor = System.Drawing.Color.Black
        Me.btnMemberPaymentPrint.Image = Global.GalnoZo.My.Resources.Resources.printer
        Me.btnMemberPaymentPrint.Location = New System.Drawing.Point(964, 8)
        Me.btnMemberPaymentPrint.Name = "btnMemberPaymentPrint"
        Me.btnMemberPaymentPrint.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Vience
        Me.btnMemberPaymentPrint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberPaymentPrint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberPaymentPrint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberPaymentPrint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberPaymentPrint.SetFocusMark = True
        Me.btnMemberPaymentPrint.SetImageXGap = 0
        Me.btnMemberPaymentPrint.SetImageYGap = 0
        Me.btnMemberPaymentPrint.SetLeftRounding = True
        Me.btnMemberPaymentPrint.SetOnOff = True
        Me.btnMemberPaymentPrint.SetRightRounding = True
        Me.btnMemberPaymentPrint.SetSubTextMode = False
        Me.btnMemberPaymentPrint.SetXGap = 0
        Me.btnMemberPaymentPrint.SetYGap = 0
        Me.btnMemberPaymentPrint.Size = New System.Drawing.Size(32, 24)
        Me.btnMemberPaymentPrint.TabIndex = 18
        Me.btnMemberPaymentPrint.Text = " "
        Me.btnMemberPaymentPrint.UseVisualStyleBackColor = False
        '
        'btnMemberPaymentExcel
        '
        Me.btnMemberPaymentExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberPaymentExcel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberPaymentExcel.ForeColor = System.Drawing.Color.Black
        Me.btnMemberPaymentExcel.Image = Global.GalnoZo.My.Resources.Resources.excel
        Me.btnMemberPaymentExcel.Location = New System.Drawing.Point(924, 8)
        Me.btnMemberPaymentExcel.Name = "btnMemberPaymentExcel"
        Me.btnMemberPaymentExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Vience
        Me.btnMemberPaymentExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberPaymentExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberPaymentExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberPaymentExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberPaymentExcel.SetFocusMark = True
        Me.btnMemberPaymentExcel.SetImageXGap = 0
        Me.btnMemberPaymentExcel.SetImageYGap = 0
        Me.btnMemberPaymentExcel.SetLeftRounding = True
        Me.btnMemberPaymentExcel.SetOnOff = True
        Me.btnMemberPaymentExcel.SetRightRounding = True
        Me.btnMemberPaymentExcel.SetSubTextMode = False
        Me.btnMemberPaymentExcel.SetXGap = 0
        Me.btnMemberPaymentExcel.SetYGap = 0
        Me.btnMemberPaymentExcel.Size = New System.Drawing.Size(31, 24)
        Me.btnMemberPaymentExcel.TabIndex = 22
        Me.btnMemberPaymentExcel.Text = " "
        Me.btnMemberPaymentExcel.UseVisualStyleBackColor = False
        '
        'chkMemberPaymentDate
        '
        Me.chkMemberPaymentDate.BackColor = System.Drawing.Color.Transparent
        Me.chkMemberPaymentDate.Checked = True
        Me.chkMemberPaymentDate.EventEnabled = True
        Me.chkMemberPaymentDate.fnGetText = " "
        Me.chkMemberPaymentDate.Location = New System.Drawing.Point(8, 9)
        Me.chkMemberPaymentDate.Name = "chkMemberPaymentDate"
        Me.chkMemberPaymentDate.Size = New System.Drawing.Size(24, 23)
        Me.chkMemberPaymentDate.TabIndex = 0
        '
        'btnMemberPaymentRemove
        '
        Me.btnMemberPaymentRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberPaymentRemove.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberPaymentRemove.ForeColor = System.Drawing.Color.Black
        Me.btnMemberPaymentRemove.Image = Global.GalnoZo.My.Resources.Resources.delete
        Me.btnMemberPaymentRemove.Location = New System.Drawing.Point(828, 8)
        Me.btnMemberPaymentRemove.Name = "btnMemberPaymentRemove"
        Me.btnMemberPaymentRemove.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Vience
        Me.btnMemberPaymentRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberPaymentRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberPaymentRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberPaymentRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberPaymentRemove.SetFocusMark = True
        Me.btnMemberPaymentRemove.SetImageXGap = 0
        Me.btnMemberPaymentRemove.SetImageYGap = 0
        Me.btnMemberPaymentRemove.SetLeftRounding = True
        Me.btnMemberPaymentRemove.SetOnOff = True
        Me.btnMemberPaymentRemove.SetRightRounding = True
        Me.btnMemberPaymentRemove.SetSubTextMode = False
        Me.btnMemberPaymentRemove.SetXGap = 0
        Me.btnMemberPaymentRemove.SetYGap = 0
        Me.btnMemberPaymentRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberPaymentRemove.TabIndex = 20
        Me.btnMemberPaymentRemove.Text = "삭제"
        Me.btnMemberPaymentRemove.UseVisualStyleBackColor = False
        '
        'btnMemberPaymentModify
        '
        Me.btnMemberPaymentModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberPaymentModify.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberPaymentModify.ForeColor = System.Drawing.Color.Black
        Me.btnMemberPaymentModify.Image = Global.GalnoZo.My.Resources.Resources.pencil
        Me.btnMemberPaymentModify.Location = New System.Drawing.Point(732, 8)
        Me.btnMemberPaymentModify.Name = "btnMemberPaymentModify"
        Me.btnMemberPaymentModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Vience
        Me.btnMemberPaymentModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberPaymentModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberPaymentModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberPaymentModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberPaymentModify.SetFocusMark = True
        Me.btnMemberPaymentModify.SetImageXGap = 0
        Me.btnMemberPaymentModify.SetImageYGap = 0
        Me.btnMemberPaymentModify.SetLeftRounding = True
        Me.btnMemberPaymentModify.SetOnOff = True
        Me.btnMemberPaymentModify.SetRightRounding = True
        Me.btnMemberPaymentModify.SetSubTextMode = False
        Me.btnMemberPaymentModify.SetXGap = 0
        Me.btnMemberPaymentModify.SetYGap = 0
        Me.btnMemberPaymentModify.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberPaymentModify.TabIndex = 19
        Me.btnMemberPaymentModify.Text = "수정"
        Me.btnMemberPaymentModify.UseVisualStyleBackColor = False
        '
        'tabMemberAttend
        '
        Me.tabMemberAttend.BackColor = System.Drawing.Color.White
        Me.tabMemberAttend.Controls.Add(Me.RiverPanel2)
        Me.tabMemberAttend.Location = New System.Drawing.Point(4, 32)
        Me.tabMemberAttend.Margin = New System.Windows.Forms.Padding(0)
        Me.tabMemberAttend.Name = "tabMemberAttend"
        Me.tabMemberAttend.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabMemberAttend.Size = New System.Drawing.Size(1020, 294)
        Me.tabMemberAttend.TabIndex = 10
        Me.tabMemberAttend.Text = "출입"
        '
        'RiverPanel2
        '
        Me.RiverPanel2.Controls.Add(Me.lvMemberInfoAttend)
        Me.RiverPanel2.Controls.Add(Me.calMemberAttend)
        Me.RiverPanel2.Controls.Add(Me.stMemberInfoAttend)
        Me.RiverPanel2.Controls.Add(Me.Panel4)
        Me.RiverPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel2.fnSetDiameter = 0
        Me.RiverPanel2.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel2.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel2.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel2.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel2.Name = "RiverPanel2"
        Me.RiverPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel2.Size = New System.Drawing.Size(1006, 279)
        Me.RiverPanel2.TabIndex = 43
        '
        'lvMemberInfoAttend
        '
        Me.lvMemberInfoAttend.AllowColumnReorder = True
        Me.lvMemberInfoAttend.AutoNoResult = False
        Me.lvMemberInfoAttend.AutoSort = True
        Me.lvMemberInfoAttend.AutoSortEndUpdate = True
        Me.lvMemberInfoAttend.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMemberInfoAttend.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader35, Me.ColumnHeader38, Me.ColumnHeader39, Me.ColumnHeader40, Me.ColumnHeader55, Me.ColumnHeader56, Me.ColumnHeader75, Me.ColumnHeader76, Me.ColumnHeader77, Me.ColumnHeader78, Me.ColumnHeader79})
        Me.lvMemberInfoAttend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMemberInfoAttend.fnSetColumnSizeSaveTF = True
        Me.lvMemberInfoAttend.fnSetCopyTF = True
        Me.lvMemberInfoAttend.fnSetDelTF = True
        Me.lvMemberInfoAttend.fnUseFilterTF = False
        Me.lvMemberInfoAttend.FullRowSelect = True
        Me.lvMemberInfoAttend.GridLines = True
        Me.lvMemberInfoAttend.HideSelection = False
        Me.lvMemberInfoAttend.Location = New System.Drawing.Point(1, 41)
        Me.lvMemberInfoAttend.MultiSelect = False
        Me.lvMemberInfoAttend.Name = "lvMemberInfoAttend"
        Me.lvMemberInfoAttend.Size = New System.Drawing.Size(1004, 214)
        Me.lvMemberInfoAttend.SmallImageList = Me.imgAttend
        Me.lvMemberInfoAttend.TabIndex = 4
        Me.lvMemberInfoAttend.UseCompatibleStateImageBehavior = False
        Me.lvMemberInfoAttend.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "일자"
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "시간"
        Me.ColumnHeader38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Text = "구분"
        Me.ColumnHeader39.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader39.Width = 80
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = "메모"
        Me.ColumnHeader40.Width = 300
        '
        'ColumnHeader55
        '
        Me.ColumnHeader55.Text = "프로그램"
        Me.ColumnHeader55.Width = 200
        '
        'ColumnHeader56
        '
        Me.ColumnHeader56.Text = "차감"
        Me.ColumnHeader56.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader56.Width = 80
        '
        'ColumnHeader75
        '
        Me.ColumnHeader75.Text = "체온"
        Me.ColumnHeader75.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader75.Width = 80
        '
        'ColumnHeader76
        '
        Me.ColumnHeader76.Text = "문진여부"
        Me.ColumnHeader76.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader76.Width = 80
        '
        'ColumnHeader77
        '
        Me.ColumnHeader77.Text = "확진자접촉"
        Me.ColumnHeader77.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader77.Width = 80
        '
        'ColumnHeader78
        '
        Me.ColumnHeader78.Text = "해외방문"
        Me.ColumnHeader78.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader78.Width = 80
        '
        'ColumnHeader79
        '
        Me.ColumnHeader79.Text = "집단발생"
        Me.ColumnHeader79.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader79.Width = 80
        '
        'calMemberAttend
        '
        Me.calMemberAttend.BackColor = System.Drawing.SystemColors.ControlDark
        Me.calMemberAttend.Cursor = System.Windows.Forms.Cursors.Default
        Me.calMemberAttend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.calMemberAttend.fnPopMenuCell = Nothing
        Me.calMemberAttend.fnPopMenuCellitem = Nothing
        Me.calMemberAttend.fnSetBorder = False
        Me.calMemberAttend.fnSetDate = New Date(2014, 2, 13, 12, 35, 18, 406)
        Me.calMemberAttend.fnSetImageList = Me.imgAttend
        Me.calMemberAttend.fnSetItemEventEnableTF = True
        Me.calMemberAttend.fnSetSimpleInput = False
        Me.calMemberAttend.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.calMemberAttend.Location = New System.Drawing.Point(1, 41)
        Me.calMemberAttend.Margin = New System.Windows.Forms.Padding(0)
        Me.calMemberAttend.Name = "calMemberAttend"
        Me.calMemberAttend.Size = New System.Drawing.Size(1004, 214)
        Me.calMemberAttend.TabIndex = 5
        '
        'stMemberInfoAttend
        '
        Me.stMemberInfoAttend.BackColor = System.Drawing.Color.Transparent
        Me.stMemberInfoAttend.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.stMemberInfoAttend.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.stMemberInfoAttend.Location = New System.Drawing.Point(1, 255)
        Me.stMemberInfoAttend.Name = "stMemberInfoAttend"
        Me.stMemberInfoAttend.Size = New System.Drawing.Size(1004, 23)
        Me.stMemberInfoAttend.TabIndex = 2
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.BackgroundImage = CType(resources.GetObject("Panel4.BackgroundImage"), System.Drawing.Image)
        Me.Panel4.Controls.Add(Me.dtpAttendDate)
        Me.Panel4.Controls.Add(Me.btnMemberAttendAdd)
        Me.Panel4.Controls.Add(Me.btnMemberAttendPrint)
        Me.Panel4.Controls.Add(Me.btnMemberAttendRemove)
        Me.Panel4.Controls.Add(Me.btnMemberAttendModify)
        Me.Panel4.Controls.Add(Me.btnMemberAttendExcel)
        Me.Panel4.Controls.Add(Me.rsAttendView)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(1, 1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1004, 40)
        Me.Panel4.TabIndex = 0
        '
        'dtpAttendDate
        '
        Me.dtpAttendDate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dtpAttendDate.fnSetFastDateView = True
        Me.dtpAttendDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.Term
        Me.dtpAttendDate.Location = New System.Drawing.Point(8, 8)
        Me.dtpAttendDate.Name = "dtpAttendDate"
        Me.dtpAttendDate.Size = New System.Drawing.Size(304, 25)
        Me.dtpAttendDate.TabIndex = 25
        '
        'btnMemberAttendAdd
        '
        Me.btnMemberAttendAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberAttendAdd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberAttendAdd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnMemberAttendAdd.ForeColor = System.Drawing.Color.SteelBlue
        Me.btnMemberAttendAdd.Image = Global.GalnoZo.My.Resources.Resources.add
        Me.btnMemberAttendAdd.Location = New System.Drawing.Point(636, 8)
        Me.btnMemberAttendAdd.Name = "btnMemberAttendAdd"
        Me.btnMemberAttendAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Vience
        Me.btnMemberAttendAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberAttendAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberAttendAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberAttendAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberAttendAdd.SetFocusMark = True
        Me.btnMemberAttendAdd.SetImageXGap = 0
        Me.btnMemberAttendAdd.SetImageYGap = 0
        Me.btnMemberAttendAdd.SetLeftRounding = True
        Me.btnMemberAttendAdd.SetOnOff = True
        Me.btnMemberAttendAdd.SetRightRounding = True
        Me.btnMemberAttendAdd.SetSubTextMode = False
        Me.btnMemberAttendAdd.SetXGap = 0
        Me.btnMemberAttendAdd.SetYGap = 0
        Me.btnMemberAttendAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberAttendAdd.TabIndex = 24
        Me.btnMemberAttendAdd.Text = "등록"
        Me.btnMemberAttendAdd.UseVisualStyleBackColor = False
        '
        'btnMemberAttendPrint
        '
        Me.btnMemberAttendPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberAttendPrint.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberAttendPrint.ForeColor = System.Drawing.Color.Black
        Me.btnMemberAttendPrint.Image = Global.GalnoZo.My.Resources.Resources.printer
        Me.btnMemberAttendPrint.Location = New System.Drawing.Point(964, 8)
        Me.btnMemberAttendPrint.Name = "btnMemberAttendPrint"
        Me.btnMemberAttendPrint.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Vience
        Me.btnMemberAttendPrint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberAttendPrint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberAttendPrint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberAttendPrint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberAttendPrint.SetFocusMark = True
        Me.btnMemberAttendPrint.SetImageXGap = 0
        Me.btnMemberAttendPrint.SetImageYGap = 0
        Me.btnMemberAttendPrint.SetLeftRounding = True
        Me.btnMemberAttendPrint.SetOnOff = True
        Me.btnMemberAttendPrint.SetRightRounding = True
        Me.btnMemberAttendPrint.SetSubTextMode = False
        Me.btnMemberAttendPrint.SetXGap = 0
        Me.btnMemberAttendPrint.SetYGap = 0
        Me.btnMemberAttendPrint.Size = New System.Drawing.Size(32, 24)
        Me.btnMemberAttendPrint.TabIndex = 18
        Me.btnMemberAttendPrint.Text = " "
        Me.btnMemberAttendPrint.UseVisualStyleBackColor = False
        '
        'btnMemberAttendRemove
        '
        Me.btnMemberAttendRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberAttendRemove.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberAttendRemove.ForeColor = System.Drawing.Color.Black
        Me.btnMemberAttendRemove.Image = Global.GalnoZo.My.Resources.Resources.delete
        Me.btnMemberAttendRemove.Location = New System.Drawing.Point(828, 8)
        Me.btnMemberAttendRemove.Name = "btnMemberAttendRemove"
        Me.btnMemberAttendRemove.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Vience
        Me.btnMemberAttendRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberAttendRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberAttendRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberAttendRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberAttendRemove.SetFocusMark = True
        Me.btnMemberAttendRemove.SetImageXGap = 0
        Me.btnMemberAttendRemove.SetImageYGap = 0
        Me.btnMemberAttendRemove.SetLeftRounding = True
        Me.btnMemberAttendRemove.SetOnOff = True
        Me.btnMemberAttendRemove.SetRightRounding = True
        Me.btnMemberAttendRemove.SetSubTextMode = False
        Me.btnMemberAttendRemove.SetXGap = 0
        Me.btnMemberAttendRemove.SetYGap = 0
        Me.btnMemberAttendRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberAttendRemove.TabIndex = 3
        Me.btnMemberAttendRemove.Text = "삭제"
        Me.btnMemberAttendRemove.UseVisualStyleBackColor = False
        '
        'btnMemberAttendModify
        '
        Me.btnMemberAttendModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberAttendModify.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberAttendModify.ForeColor = System.Drawing.Color.Black
        Me.btnMemberAttendModify.Image = Global.GalnoZo.My.Resources.Resources.pencil
        Me.btnMemberAttendModify.Location = New System.Drawing.Point(732, 8)
        Me.btnMemberAttendModify.Name = "btnMemberAttendModify"
        Me.btnMemberAttendModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Vience
        Me.btnMemberAttendModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberAttendModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberAttendModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberAttendModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberAttendModify.SetFocusMark = True
        Me.btnMemberAttendModify.SetImageXGap = 0
        Me.btnMemberAttendModify.SetImageYGap = 0
        Me.btnMemberAttendModify.SetLeftRounding = True
        Me.btnMemberAttendModify.SetOnOff = True
        Me.btnMemberAttendModify.SetRightRounding = True
        Me.btnMemberAttendModify.SetSubTextMode = False
        Me.btnMemberAttendModify.SetXGap = 0
        Me.btnMemberAttendModify.SetYGap = 0
        Me.btnMemberAttendModify.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberAttendModify.TabIndex = 2
        Me.btnMemberAttendModify.Text = "수정"
        Me.btnMemberAttendModify.UseVisualStyleBackColor = False
        '
        'btnMemberAttendExcel
        '
        Me.btnMemberAttendExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberAttendExcel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberAttendExcel.ForeColor = System.Drawing.Color.Black
        Me.btnMemberAttendExcel.Image = Global.GalnoZo.My.Resources.Resources.excel
        Me.btnMemberAttendExcel.Location = New System.Drawing.Point(924, 8)
        Me.btnMemberAttendExcel.Name = "btnMemberAttendExcel"
        Me.btnMemberAttendExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Vience
        Me.btnMemberAttendExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberAttendExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberAttendExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberAttendExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberAttendExcel.SetFocusMark = True
        Me.btnMemberAttendExcel.SetImageXGap = 0
        Me.btnMemberAttendExcel.SetImageYGap = 0
        Me.btnMemberAttendExcel.SetLeftRounding = True
        Me.btnMemberAttendExcel.SetOnOff = True
        Me.btnMemberAttendExcel.SetRightRounding = True
        Me.btnMemberAttendExcel.SetSubTextMode = False
        Me.btnMemberAttendExcel.SetXGap = 0
        Me.btnMemberAttendExcel.SetYGap = 0
        Me.btnMemberAttendExcel.Size = New System.Drawing.Size(31, 24)
        Me.btnMemberAttendExcel.TabIndex = 22
        Me.btnMemberAttendExcel.Text = " "
        Me.btnMemberAttendExcel.UseVisualStyleBackColor = False
        '
        'rsAttendView
        '
        Me.rsAttendView.BackColor = System.Drawing.Color.Transparent
        Me.rsAttendView.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.rsAttendView.Checked = True
        Me.rsAttendView.fn3rdStatus = False
        Me.rsAttendView.fnChecked = True
        Me.rsAttendView.fnSelected = 0
        Me.rsAttendView.fnSet3rdText = "Center"
        Me.rsAttendView.fnSet3rdValue = "1"
        Me.rsAttendView.fnSetOffText = "달력"
        Me.rsAttendView.fnSetOffValue = "2"
        Me.rsAttendView.fnSetOnText = "목록"
        Me.rsAttendView.fnSetOnValue = "0"
        Me.rsAttendView.Location = New System.Drawing.Point(312, 8)
        Me.rsAttendView.Name = "rsAttendView"
        Me.rsAttendView.Selected = 0
        Me.rsAttendView.Size = New System.Drawing.Size(128, 24)
        Me.rsAttendView.TabIndex = 1
        '
        'tabMemberReserve
        '
        Me.tabMemberReserve.Controls.Add(Me.RiverPanel14)
        Me.tabMemberReserve.Location = New System.Drawing.Point(4, 32)
        Me.tabMemberReserve.Margin = New System.Windows.Forms.Padding(0)
        Me.tabMemberReserve.Name = "tabMemberReserve"
        Me.tabMemberReserve.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabMemberReserve.Size = New System.Drawing.Size(1020, 294)
        Me.tabMemberReserve.TabIndex = 20
        Me.tabMemberReserve.Text = "예약"
        Me.tabMemberReserve.UseVisualStyleBackColor = True
        '
        'RiverPanel14
        '
        Me.RiverPanel14.Controls.Add(Me.lvMemberInfoReserve)
        Me.RiverPanel14.Controls.Add(Me.stMemberInfoReserve)
        Me.RiverPanel14.Controls.Add(Me.Panel19)
        Me.RiverPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel14.fnSetDiameter = 0
        Me.RiverPanel14.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel14.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel14.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel14.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel14.Name = "RiverPanel14"
        Me.RiverPanel14.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel14.Size = New System.Drawing.Size(1006, 279)
        Me.RiverPanel14.TabIndex = 43
        '
        'lvMemberInfoReserve
        '
        Me.lvMemberInfoReserve.AllowColumnReorder = True
        Me.lvMemberInfoReserve.AutoNoResult = False
        Me.lvMemberInfoReserve.AutoSort = True
        Me.lvMemberInfoReserve.AutoSortEndUpdate = True
        Me.lvMemberInfoReserve.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMemberInfoReserve.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader69, Me.ColumnHeader70, Me.ColumnHeader71, Me.ColumnHeader72, Me.ColumnHeader73, Me.ColumnHeader74})
        Me.lvMemberInfoReserve.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMemberInfoReserve.fnSetColumnSizeSaveTF = True
        Me.lvMemberInfoReserve.fnSetCopyTF = True
        Me.lvMemberInfoReserve.fnSetDelTF = True
        Me.lvMemberInfoReserve.fnUseFilterTF = False
        Me.lvMemberInfoReserve.FullRowSelect = True
        Me.lvMemberInfoReserve.GridLines = True
        Me.lvMemberInfoReserve.HideSelection = False
        Me.lvMemberInfoReserve.Location = New System.Drawing.Point(1, 41)
        Me.lvMemberInfoReserve.MultiSelect = False
        Me.lvMemberInfoReserve.Name = "lvMemberInfoReserve"
        Me.lvMemberInfoReserve.Size = New System.Drawing.Size(1004, 214)
        Me.lvMemberInfoReserve.TabIndex = 18
        Me.lvMemberInfoReserve.UseCompatibleStateImageBehavior = False
        Me.lvMemberInfoReserve.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader69
        '
        Me.ColumnHeader69.Text = "상태"
        Me.ColumnHeader69.Width = 80
        '
        'ColumnHeader70
        '
        Me.ColumnHeader70.Text = "예약일자"
        Me.ColumnHeader70.Width = 100
        '
        'ColumnHeader71
        '
        Me.ColumnHeader71.Text = "시간"
        Me.ColumnHeader71.Width = 140
        '
        'ColumnHeader72
        '
        Me.ColumnHeader72.Text = "호실"
        Me.ColumnHeader72.Width = 80
        '
        'ColumnHeader73
        '
        Me.ColumnHeader73.Text = "코치"
        Me.ColumnHeader73.Width = 80
        '
        'ColumnHeader74
        '
        Me.ColumnHeader74.Text = "기타 메모"
        Me.ColumnHeader74.Width = 300
        '
        'stMemberInfoReserve
        '
        Me.stMemberInfoReserve.BackColor = System.Drawing.Color.Transparent
        Me.stMemberInfoReserve.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.stMemberInfoReserve.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.stMemberInfoReserve.Location = New System.Drawing.Point(1, 255)
        Me.stMemberInfoReserve.Name = "stMemberInfoReserve"
        Me.stMemberInfoReserve.Size = New System.Drawing.Size(1004, 23)
        Me.stMemberInfoReserve.TabIndex = 2
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel19.BackgroundImage = CType(resources.GetObject("Panel19.BackgroundImage"), System.Drawing.Image)
        Me.Panel19.Controls.Add(Me.dtpMemberReserveDate)
        Me.Panel19.Controls.Add(Me.btnMemberReserveAdd)
        Me.Panel19.Controls.Add(Me.btnMemberReservePrint)
        Me.Panel19.Controls.Add(Me.btnMemberReserveExcel)
        Me.Panel19.Controls.Add(Me.chkMemberReserveDate)
        Me.Panel19.Controls.Add(Me.btnMemberReserveRemove)
        Me.Panel19.Controls.Add(Me.btnMemberReserveModify)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel19.Location = New System.Drawing.Point(1, 1)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(1004, 40)
        Me.Panel19.TabIndex = 0
        '
        'dtpMemberReserveDate
        '
        Me.dtpMemberReserveDate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dtpMemberReserveDate.fnSetFastDateView = False
        Me.dtpMemberReserveDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.One
        Me.dtpMemberReserveDate.Location = New System.Drawing.Point(32, 8)
        Me.dtpMemberReserveDate.Name = "dtpMemberReserveDate"
        Me.dtpMemberReserveDate.Size = New System.Drawing.Size(304, 25)
        Me.dtpMemberReserveDate.TabIndex = 39
        '
        'btnMemberReserveAdd
        '
        Me.btnMemberReserveAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberReserveAdd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberReserveAdd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnMemberReserveAdd.ForeColor = System.Drawing.Color.SteelBlue
        Me.btnMemberReserveAdd.Image = Global.GalnoZo.My.Resources.Resources.add
        Me.btnMemberReserveAdd.Location = New System.Drawing.Point(636, 8)
        Me.btnMemberReserveAdd.Name = "btnMemberReserveAdd"
        Me.btnMemberReserveAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Vience
        Me.btnMemberReserveAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberReserveAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberReserveAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberReserveAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberReserveAdd.SetFocusMark = True
        Me.btnMemberReserveAdd.SetImageXGap = 0
        Me.btnMemberReserveAdd.SetImageYGap = 0
        Me.btnMemberReserveAdd.SetLeftRounding = True
        Me.btnMemberReserveAdd.SetOnOff = True
        Me.btnMemberReserveAdd.SetRightRounding = True
        Me.btnMemberReserveAdd.SetSubTextMode = False
        Me.btnMemberReserveAdd.SetXGap = 0
        Me.btnMemberReserveAdd.SetYGap = 0
        Me.btnMemberReserveAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberReserveAdd.TabIndex = 24
        Me.btnMemberReserveAdd.Text = "등록"
        Me.btnMemberReserveAdd.UseVisualStyleBackColor = False
        '
        'btnMemberReservePrint
        '
        Me.btnMemberReservePrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberReservePrint.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberReservePrint.ForeColor = System.Drawing.Color.Black
        Me.btnMemberReservePrint.Image = Global.GalnoZo.My.Resources.Resources.printer
        Me.btnMemberReservePrint.Location = New System.Drawing.Point(964, 8)
        Me.btnMemberReservePrint.Name = "btnMemberReservePrint"
        Me.btnMemberReservePrint.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Vience
        Me.btnMemberReservePrint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberReservePrint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberReservePrint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberReservePrint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberReservePrint.SetFocusMark = True
        Me.btnMemberReservePrint.SetImageXGap = 0
        Me.btnMemberReservePrint.SetImageYGap = 0
        Me.btnMemberReservePrint.SetLeftRounding = True
        Me.btnMemberReservePrint.SetOnOff = True
        Me.btnMemberReservePrint.SetRightRounding = True
        Me.btnMemberReservePrint.SetSubTextMode = False
        Me.btnMemberReservePrint.SetXGap = 0
        Me.btnMemberReservePrint.SetYGap = 0
        Me.btnMemberReservePrint.Size = New System.Drawing.Size(32, 24)
        Me.btnMemberReservePrint.TabIndex = 18
        Me.btnMemberReservePrint.Text = " "
        Me.btnMemberReservePrint.UseVisualStyleBackColor = False
        '
        'btnMemberReserveExcel
        '
        Me.btnMemberReserveExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberReserveExcel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberReserveExcel.ForeColor = System.Drawing.Color.Black
        Me.btnMemberReserveExcel.Image = Global.GalnoZo.My.Resources.Resources.excel
        Me.btnMemberReserveExcel.Location = New System.Drawing.Point(924, 8)
        Me.btnMemberReserveExcel.Name = "btnMemberReserveExcel"
        Me.btnMemberReserveExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Vience
        Me.btnMemberReserveExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberReserveExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberReserveExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberReserveExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberReserveExcel.SetFocusMark = True
        Me.btnMemberReserveExcel.SetImageXGap = 0
        Me.btnMemberReserveExcel.SetImageYGap = 0
        Me.btnMemberReserveExcel.SetLeftRounding = True
        Me.btnMemberReserveExcel.SetOnOff = True
        Me.btnMemberReserveExcel.SetRightRounding = True
        Me.btnMemberReserveExcel.SetSubTextMode = False
        Me.btnMemberReserveExcel.SetXGap = 0
        Me.btnMemberReserveExcel.SetYGap = 0
        Me.btnMemberReserveExcel.Size = New System.Drawing.Size(31, 24)
        Me.btnMemberReserveExcel.TabIndex = 22
        Me.btnMemberReserveExcel.Text = " "
        Me.btnMemberReserveExcel.UseVisualStyleBackColor = False
        '
        'chkMemberReserveDate
        '
        Me.chkMemberReserveDate.BackColor = System.Drawing.Color.Transparent
        Me.chkMemberReserveDate.Checked = True
        Me.chkMemberReserveDate.EventEnabled = True
        Me.chkMemberReserveDate.fnGetText = " "
        Me.chkMemberReserveDate.Location = New System.Drawing.Point(8, 9)
    End Sub

End Class
