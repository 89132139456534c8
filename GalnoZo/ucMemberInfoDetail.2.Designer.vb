Partial Class ucMemberInfoDetail
    Inherits System.Windows.Forms.UserControl

    '참고: 다음 프로시저는 Windows 폼 디자이너에 필요합니다.
    '수정하려면 Windows 폼 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucMemberInfoDetail))
        Me.txtNickName.SetInputDecimalPoint = False
        Me.txtNickName.SetInputMinus = False
        Me.txtNickName.SetInputNumber = False
        Me.txtNickName.SetInputPlus = False
        Me.txtNickName.Size = New System.Drawing.Size(136, 23)
        Me.txtNickName.TabIndex = 9
        Me.txtNickName.TextDefault = ""
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(208, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 24)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "별명"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(208, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 24)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "번호"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RiverPanel10.Controls.Add(Me.txtMemberName)
        Me.RiverPanel10.fnSetDiameter = 0
        Me.RiverPanel10.fnSetGradientColor = System.Drawing.Color.White
        Me.RiverPanel10.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel10.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel10.Location = New System.Drawing.Point(8, 135)
        Me.RiverPanel10.Name = "RiverPanel10"
        Me.RiverPanel10.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel10.Size = New System.Drawing.Size(192, 41)
        Me.RiverPanel10.TabIndex = 26
        Me.txtMemberName.BackColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.txtMemberName.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtMemberName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMemberName.Font = New System.Drawing.Font("맑은 고딕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberName.ForeColor = System.Drawing.Color.White
        Me.txtMemberName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMemberName.Location = New System.Drawing.Point(1, 1)
        Me.txtMemberName.Name = "txtMemberName"
        Me.txtMemberName.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.txtMemberName.Size = New System.Drawing.Size(190, 39)
        Me.txtMemberName.TabIndex = 0
        Me.txtMemberName.Text = " "
        Me.txtMemberName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnMemberPhotoRemove.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMemberPhotoRemove.Image = My.Resources.Resources.default_comment_me
        Me.btnMemberPhotoRemove.Location = New System.Drawing.Point(176, 112)
        Me.btnMemberPhotoRemove.Name = "btnMemberPhotoRemove"
        Me.btnMemberPhotoRemove.Size = New System.Drawing.Size(16, 16)
        Me.btnMemberPhotoRemove.TabIndex = 1
        Me.btnMemberPhotoRemove.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnMemberPhotoModify.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMemberPhotoModify.Image = My.Resources.Resources.default_new
        Me.btnMemberPhotoModify.Location = New System.Drawing.Point(152, 112)
        Me.btnMemberPhotoModify.Name = "btnMemberPhotoModify"
        Me.btnMemberPhotoModify.Size = New System.Drawing.Size(16, 16)
        Me.btnMemberPhotoModify.TabIndex = 0
        Me.btnMemberPhotoModify.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label20.ForeColor = System.Drawing.Color.DimGray
        Me.Label20.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label20.Location = New System.Drawing.Point(752, 40)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(64, 24)
        Me.Label20.TabIndex = 43
        Me.Label20.Text = "운동복"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLockerInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLockerInfo.ForeColor = System.Drawing.Color.DimGray
        Me.lblLockerInfo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLockerInfo.Location = New System.Drawing.Point(752, 8)
        Me.lblLockerInfo.Name = "lblLockerInfo"
        Me.lblLockerInfo.Size = New System.Drawing.Size(64, 24)
        Me.lblLockerInfo.TabIndex = 41
        Me.lblLockerInfo.Text = "사물함"
        Me.lblLockerInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCardNumber.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCardNumber.ForeColor = System.Drawing.Color.DimGray
        Me.lblCardNumber.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCardNumber.Location = New System.Drawing.Point(752, 200)
        Me.lblCardNumber.Name = "lblCardNumber"
        Me.lblCardNumber.Size = New System.Drawing.Size(64, 24)
        Me.lblCardNumber.TabIndex = 54
        Me.lblCardNumber.Text = "출입카드"
        Me.lblCardNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label18.ForeColor = System.Drawing.Color.DimGray
        Me.Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label18.Location = New System.Drawing.Point(752, 168)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 24)
        Me.Label18.TabIndex = 51
        Me.Label18.Text = "포인트"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.UcMemberPhoto1.BackColor = System.Drawing.Color.White
        Me.UcMemberPhoto1.Location = New System.Drawing.Point(8, 8)
        Me.UcMemberPhoto1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UcMemberPhoto1.Name = "UcMemberPhoto1"
        Me.UcMemberPhoto1.Size = New System.Drawing.Size(192, 128)
        Me.UcMemberPhoto1.TabIndex = 75
        Me.Splitter2.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(0, 440)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(1024, 1)
        Me.Splitter2.TabIndex = 2
        Me.Splitter2.TabStop = False
        Me.imgAttend.ImageStream = CType(resources.GetObject("imgAttend.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgAttend.TransparentColor = System.Drawing.Color.Transparent
        Me.imgAttend.Images.SetKeyName(0, "default_9right.png")
        Me.imgAttend.Images.SetKeyName(1, "default_8left.png")
        Me.imgIcon.ImageStream = CType(resources.GetObject("imgIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIcon.Images.SetKeyName(0, "icon_pay_cash.png")
        Me.imgIcon.Images.SetKeyName(1, "icon_pay_credit.png")
        Me.imgIcon.Images.SetKeyName(2, "coins_delete.png")
        Me.imgAttendWeek.ImageStream = CType(resources.GetObject("imgAttendWeek.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgAttendWeek.TransparentColor = System.Drawing.Color.Transparent
        Me.imgAttendWeek.Images.SetKeyName(0, "at_cross.png")
        Me.imgAttendWeek.Images.SetKeyName(1, "at_check.png")
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tabSummary)
        Me.TabControl1.Controls.Add(Me.tabMemberProgram)
        Me.TabControl1.Controls.Add(Me.tabMemberPayment)
        Me.TabControl1.Controls.Add(Me.tabMemberAttend)
        Me.TabControl1.Controls.Add(Me.tabMemberReserve)
        Me.TabControl1.Controls.Add(Me.tabMemberLocker)
        Me.TabControl1.Controls.Add(Me.tabMemberWear)
        Me.TabControl1.Controls.Add(Me.tabMemberCoaching)
        Me.TabControl1.Controls.Add(Me.tabMemberDelay)
        Me.TabControl1.Controls.Add(Me.tabMemberBody)
        Me.TabControl1.Controls.Add(Me.tabMemberPoint)
        Me.TabControl1.Controls.Add(Me.tabMemberSms)
        Me.TabControl1.Controls.Add(Me.tabMemberTalk)
        Me.TabControl1.Controls.Add(Me.tabMemberCall)
        Me.TabControl1.Location = New System.Drawing.Point(-1, -1)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(12, 8)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1028, 330)
        Me.TabControl1.TabIndex = 0
        Me.tabSummary.Controls.Add(Me.pnlSummaryProgram)
        Me.tabSummary.Controls.Add(Me.pnlSummaryAttend)
        Me.tabSummary.Controls.Add(Me.pnlSummaryCoaching)
        Me.tabSummary.Location = New System.Drawing.Point(4, 34)
        Me.tabSummary.Margin = New System.Windows.Forms.Padding(0)
        Me.tabSummary.Name = "tabSummary"
        Me.tabSummary.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabSummary.Size = New System.Drawing.Size(1020, 292)
        Me.tabSummary.TabIndex = 15
        Me.tabSummary.Text = "요약 정보"
        Me.tabSummary.UseVisualStyleBackColor = True
        Me.pnlSummaryProgram.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlSummaryProgram.Controls.Add(Me.btnDetail)
        Me.pnlSummaryProgram.Controls.Add(Me.Label39)
        Me.pnlSummaryProgram.Controls.Add(Me.txtSummaryUncollect)
        Me.pnlSummaryProgram.Controls.Add(Me.Label32)
        Me.pnlSummaryProgram.Controls.Add(Me.lblSummaryProgram)
        Me.pnlSummaryProgram.Controls.Add(Me.txtSummaryRecentPay)
        Me.pnlSummaryProgram.Controls.Add(Me.Label23)
        Me.pnlSummaryProgram.Controls.Add(Me.txtSummaryProgramName)
        Me.pnlSummaryProgram.Controls.Add(Me.Label24)
        Me.pnlSummaryProgram.Controls.Add(Me.txtSummaryProgramEndDate)
        Me.pnlSummaryProgram.fnSetDiameter = 0
        Me.pnlSummaryProgram.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlSummaryProgram.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlSummaryProgram.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlSummaryProgram.Location = New System.Drawing.Point(8, 8)
        Me.pnlSummaryProgram.Name = "pnlSummaryProgram"
        Me.pnlSummaryProgram.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlSummaryProgram.Size = New System.Drawing.Size(348, 236)
        Me.pnlSummaryProgram.TabIndex = 0
        Me.btnDetail.BackColor = System.Drawing.Color.White
        Me.btnDetail.ForeColor = System.Drawing.Color.Black
        Me.btnDetail.Image = My.Resources.Resources.application_double
        Me.btnDetail.Location = New System.Drawing.Point(308, 12)
        Me.btnDetail.Name = "btnDetail"
        Me.btnDetail.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ImageChange
        Me.btnDetail.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnDetail.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnDetail.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnDetail.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnDetail.SetFocusMark = True
        Me.btnDetail.SetImageXGap = 0
        Me.btnDetail.SetImageYGap = 0
        Me.btnDetail.SetLeftRounding = True
        Me.btnDetail.SetOnOff = True
        Me.btnDetail.SetRightRounding = True
        Me.btnDetail.SetSubTextMode = False
        Me.btnDetail.SetXGap = 0
        Me.btnDetail.SetYGap = 0
        Me.btnDetail.Size = New System.Drawing.Size(32, 24)
        Me.btnDetail.TabIndex = 18
        Me.btnDetail.Tag = "0"
        Me.btnDetail.Text = " "
        Me.btnDetail.UseVisualStyleBackColor = False
        Me.Label39.ImageIndex = 2
        Me.Label39.ImageList = Me.imgIcon
        Me.Label39.Location = New System.Drawing.Point(72, 152)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(32, 32)
        Me.Label39.TabIndex = 7
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtSummaryUncollect.BackColor = System.Drawing.Color.Transparent
        Me.txtSummaryUncollect.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSummaryUncollect.ForeColor = System.Drawing.Color.Black
        Me.txtSummaryUncollect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtSummaryUncollect.Location = New System.Drawing.Point(112, 152)
        Me.txtSummaryUncollect.Name = "txtSummaryUncollect"
        Me.txtSummaryUncollect.Size = New System.Drawing.Size(232, 32)
        Me.txtSummaryUncollect.TabIndex = 8
        Me.txtSummaryUncollect.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label32.ImageIndex = 0
        Me.Label32.ImageList = Me.imgIcon
        Me.Label32.Location = New System.Drawing.Point(72, 104)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(32, 32)
        Me.Label32.TabIndex = 3
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSummaryProgram.BackColor = System.Drawing.Color.DimGray
        Me.lblSummaryProgram.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSummaryProgram.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSummaryProgram.ForeColor = System.Drawing.Color.White
        Me.lblSummaryProgram.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSummaryProgram.Location = New System.Drawing.Point(1, 1)
        Me.lblSummaryProgram.Name = "lblSummaryProgram"
        Me.lblSummaryProgram.Size = New System.Drawing.Size(63, 234)
        Me.lblSummaryProgram.TabIndex = 0
        Me.lblSummaryProgram.Text = "프로그램"
        Me.lblSummaryProgram.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtSummaryRecentPay.BackColor = System.Drawing.Color.Transparent
        Me.txtSummaryRecentPay.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSummaryRecentPay.ForeColor = System.Drawing.Color.Black
        Me.txtSummaryRecentPay.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtSummaryRecentPay.Location = New System.Drawing.Point(112, 104)
        Me.txtSummaryRecentPay.Name = "txtSummaryRecentPay"
        Me.txtSummaryRecentPay.Size = New System.Drawing.Size(232, 32)
        Me.txtSummaryRecentPay.TabIndex = 4
        Me.txtSummaryRecentPay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label23.Image = CType(resources.GetObject("Label23.Image"), System.Drawing.Image)
        Me.Label23.Location = New System.Drawing.Point(72, 8)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(32, 32)
        Me.Label23.TabIndex = 1
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtSummaryProgramName.BackColor = System.Drawing.Color.Transparent
        Me.txtSummaryProgramName.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSummaryProgramName.ForeColor = System.Drawing.Color.Black
        Me.txtSummaryProgramName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtSummaryProgramName.Location = New System.Drawing.Point(112, 8)
        Me.txtSummaryProgramName.Name = "txtSummaryProgramName"
        Me.txtSummaryProgramName.Size = New System.Drawing.Size(232, 32)
        Me.txtSummaryProgramName.TabIndex = 2
        Me.txtSummaryProgramName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label24.Image = CType(resources.GetObject("Label24.Image"), System.Drawing.Image)
        Me.Label24.Location = New System.Drawing.Point(72, 56)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(32, 32)
        Me.Label24.TabIndex = 5
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtSummaryProgramEndDate.BackColor = System.Drawing.Color.Transparent
        Me.txtSummaryProgramEndDate.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSummaryProgramEndDate.ForeColor = System.Drawing.Color.Black
        Me.txtSummaryProgramEndDate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtSummaryProgramEndDate.Location = New System.Drawing.Point(112, 56)
        Me.txtSummaryProgramEndDate.Name = "txtSummaryProgramEndDate"
        Me.txtSummaryProgramEndDate.Size = New System.Drawing.Size(232, 32)
        Me.txtSummaryProgramEndDate.TabIndex = 6
        Me.txtSummaryProgramEndDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.pnlSummaryAttend.Controls.Add(Me.TableLayoutPanel1)
        Me.pnlSummaryAttend.Controls.Add(Me.lblSummaryAttend)
        Me.pnlSummaryAttend.fnSetDiameter = 0
        Me.pnlSummaryAttend.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlSummaryAttend.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlSummaryAttend.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlSummaryAttend.Location = New System.Drawing.Point(364, 8)
        Me.pnlSummaryAttend.Name = "pnlSummaryAttend"
        Me.pnlSummaryAttend.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlSummaryAttend.Size = New System.Drawing.Size(648, 88)
        Me.pnlSummaryAttend.TabIndex = 1
        Me.TableLayoutPanel1.ColumnCount = 8
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel11, 7, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel10, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel9, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel8, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel7, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel6, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(72, 8)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(568, 72)
        Me.TableLayoutPanel1.TabIndex = 1
        Me.Panel11.BackgroundImage = CType(resources.GetObject("Panel11.BackgroundImage"), System.Drawing.Image)
        Me.Panel11.Controls.Add(Me.Label38)
        Me.Panel11.Controls.Add(Me.imgAttSum)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(499, 2)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(67, 68)
        Me.Panel11.TabIndex = 7
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label38.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label38.Location = New System.Drawing.Point(0, 0)
        Me.Label38.Margin = New System.Windows.Forms.Padding(0)
        Me.Label38.Name = "Label38"
        Me.Label38.Padding = New System.Windows.Forms.Padding(2, 6, 2, 2)
        Me.Label38.Size = New System.Drawing.Size(67, 24)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "총"
        Me.imgAttSum.BackColor = System.Drawing.Color.Transparent
        Me.imgAttSum.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgAttSum.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.imgAttSum.ForeColor = System.Drawing.Color.White
        Me.imgAttSum.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.imgAttSum.Location = New System.Drawing.Point(0, 16)
        Me.imgAttSum.Margin = New System.Windows.Forms.Padding(0)
        Me.imgAttSum.Name = "imgAttSum"
        Me.imgAttSum.Padding = New System.Windows.Forms.Padding(2, 6, 2, 2)
        Me.imgAttSum.Size = New System.Drawing.Size(67, 52)
        Me.imgAttSum.TabIndex = 1
        Me.imgAttSum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Panel10.BackgroundImage = CType(resources.GetObject("Panel10.BackgroundImage"), System.Drawing.Image)
        Me.Panel10.Controls.Add(Me.imgAttSat)
        Me.Panel10.Controls.Add(Me.Label37)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(428, 2)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(67, 68)
        Me.Panel10.TabIndex = 6
        Me.imgAttSat.BackColor = System.Drawing.Color.Transparent
        Me.imgAttSat.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgAttSat.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.imgAttSat.ForeColor = System.Drawing.Color.Black
        Me.imgAttSat.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.imgAttSat.ImageList = Me.imgAttendWeek
        Me.imgAttSat.Location = New System.Drawing.Point(0, 24)
        Me.imgAttSat.Margin = New System.Windows.Forms.Padding(0)
        Me.imgAttSat.Name = "imgAttSat"
        Me.imgAttSat.Padding = New System.Windows.Forms.Padding(2, 6, 2, 2)
        Me.imgAttSat.Size = New System.Drawing.Size(67, 44)
        Me.imgAttSat.TabIndex = 1
        Me.imgAttSat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label37.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label37.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label37.Location = New System.Drawing.Point(0, 0)
        Me.Label37.Margin = New System.Windows.Forms.Padding(0)
        Me.Label37.Name = "Label37"
        Me.Label37.Padding = New System.Windows.Forms.Padding(2, 6, 2, 2)
        Me.Label37.Size = New System.Drawing.Size(67, 24)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "토"
        Me.Panel9.BackgroundImage = CType(resources.GetObject("Panel9.BackgroundImage"), System.Drawing.Image)
        Me.Panel9.Controls.Add(Me.imgAttFri)
        Me.Panel9.Controls.Add(Me.Label36)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(357, 2)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(67, 68)
        Me.Panel9.TabIndex = 5
        Me.imgAttFri.BackColor = System.Drawing.Color.Transparent
        Me.imgAttFri.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgAttFri.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.imgAttFri.ForeColor = System.Drawing.Color.Black
        Me.imgAttFri.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.imgAttFri.ImageList = Me.imgAttendWeek
        Me.imgAttFri.Location = New System.Drawing.Point(0, 24)
        Me.imgAttFri.Margin = New System.Windows.Forms.Padding(0)
        Me.imgAttFri.Name = "imgAttFri"
        Me.imgAttFri.Padding = New System.Windows.Forms.Padding(2, 6, 2, 2)
        Me.imgAttFri.Size = New System.Drawing.Size(67, 44)
        Me.imgAttFri.TabIndex = 1
        Me.imgAttFri.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label36.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label36.Location = New System.Drawing.Point(0, 0)
        Me.Label36.Margin = New System.Windows.Forms.Padding(0)
        Me.Label36.Name = "Label36"
        Me.Label36.Padding = New System.Windows.Forms.Padding(2, 6, 2, 2)
        Me.Label36.Size = New System.Drawing.Size(67, 24)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "금"
        Me.Panel8.BackgroundImage = CType(resources.GetObject("Panel8.BackgroundImage"), System.Drawing.Image)
        Me.Panel8.Controls.Add(Me.imgAttThu)
        Me.Panel8.Controls.Add(Me.Label35)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(286, 2)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(67, 68)
        Me.Panel8.TabIndex = 4
        Me.imgAttThu.BackColor = System.Drawing.Color.Transparent
        Me.imgAttThu.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgAttThu.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.imgAttThu.ForeColor = System.Drawing.Color.Black
        Me.imgAttThu.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.imgAttThu.ImageList = Me.imgAttendWeek
        Me.imgAttThu.Location = New System.Drawing.Point(0, 24)
        Me.imgAttThu.Margin = New System.Windows.Forms.Padding(0)
        Me.imgAttThu.Name = "imgAttThu"
        Me.imgAttThu.Padding = New System.Windows.Forms.Padding(2, 6, 2, 2)
        Me.imgAttThu.Size = New System.Drawing.Size(67, 44)
        Me.imgAttThu.TabIndex = 1
        Me.imgAttThu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label35.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label35.Location = New System.Drawing.Point(0, 0)
        Me.Label35.Margin = New System.Windows.Forms.Padding(0)
        Me.Label35.Name = "Label35"
        Me.Label35.Padding = New System.Windows.Forms.Padding(2, 6, 2, 2)
        Me.Label35.Size = New System.Drawing.Size(67, 24)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "목"
        Me.Panel7.BackgroundImage = CType(resources.GetObject("Panel7.BackgroundImage"), System.Drawing.Image)
        Me.Panel7.Controls.Add(Me.imgAttWed)
        Me.Panel7.Controls.Add(Me.Label34)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(215, 2)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(67, 68)
        Me.Panel7.TabIndex = 3
        Me.imgAttWed.BackColor = System.Drawing.Color.Transparent
        Me.imgAttWed.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgAttWed.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.imgAttWed.ForeColor = System.Drawing.Color.Black
        Me.imgAttWed.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.imgAttWed.ImageList = Me.imgAttendWeek
        Me.imgAttWed.Location = New System.Drawing.Point(0, 24)
        Me.imgAttWed.Margin = New System.Windows.Forms.Padding(0)
        Me.imgAttWed.Name = "imgAttWed"
        Me.imgAttWed.Padding = New System.Windows.Forms.Padding(2, 6, 2, 2)
        Me.imgAttWed.Size = New System.Drawing.Size(67, 44)
        Me.imgAttWed.TabIndex = 1
        Me.imgAttWed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label34.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label34.Location = New System.Drawing.Point(0, 0)
        Me.Label34.Margin = New System.Windows.Forms.Padding(0)
        Me.Label34.Name = "Label34"
        Me.Label34.Padding = New System.Windows.Forms.Padding(2, 6, 2, 2)
        Me.Label34.Size = New System.Drawing.Size(67, 24)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "수"
        Me.Panel6.BackgroundImage = CType(resources.GetObject("Panel6.BackgroundImage"), System.Drawing.Image)
        Me.Panel6.Controls.Add(Me.imgAttTue)
        Me.Panel6.Controls.Add(Me.Label33)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(144, 2)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(67, 68)
        Me.Panel6.TabIndex = 2
        Me.imgAttTue.BackColor = System.Drawing.Color.Transparent
        Me.imgAttTue.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgAttTue.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.imgAttTue.ForeColor = System.Drawing.Color.Black
        Me.imgAttTue.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.imgAttTue.ImageList = Me.imgAttendWeek
        Me.imgAttTue.Location = New System.Drawing.Point(0, 24)
        Me.imgAttTue.Margin = New System.Windows.Forms.Padding(0)
        Me.imgAttTue.Name = "imgAttTue"
        Me.imgAttTue.Padding = New System.Windows.Forms.Padding(2, 6, 2, 2)
        Me.imgAttTue.Size = New System.Drawing.Size(67, 44)
        Me.imgAttTue.TabIndex = 1
        Me.imgAttTue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label33.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label33.Location = New System.Drawing.Point(0, 0)
        Me.Label33.Margin = New System.Windows.Forms.Padding(0)
        Me.Label33.Name = "Label33"
        Me.Label33.Padding = New System.Windows.Forms.Padding(2, 6, 2, 2)
        Me.Label33.Size = New System.Drawing.Size(67, 24)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "화"
        Me.Panel5.BackgroundImage = CType(resources.GetObject("Panel5.BackgroundImage"), System.Drawing.Image)
        Me.Panel5.Controls.Add(Me.imgAttMon)
        Me.Panel5.Controls.Add(Me.Label31)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(73, 2)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(67, 68)
        Me.Panel5.TabIndex = 1
        Me.imgAttMon.BackColor = System.Drawing.Color.Transparent
        Me.imgAttMon.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgAttMon.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.imgAttMon.ForeColor = System.Drawing.Color.Black
        Me.imgAttMon.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.imgAttMon.ImageList = Me.imgAttendWeek
        Me.imgAttMon.Location = New System.Drawing.Point(0, 24)
        Me.imgAttMon.Margin = New System.Windows.Forms.Padding(0)
        Me.imgAttMon.Name = "imgAttMon"
        Me.imgAttMon.Padding = New System.Windows.Forms.Padding(2, 6, 2, 2)
        Me.imgAttMon.Size = New System.Drawing.Size(67, 44)
        Me.imgAttMon.TabIndex = 1
        Me.imgAttMon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label31.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label31.Location = New System.Drawing.Point(0, 0)
        Me.Label31.Margin = New System.Windows.Forms.Padding(0)
        Me.Label31.Name = "Label31"
        Me.Label31.Padding = New System.Windows.Forms.Padding(2, 6, 2, 2)
        Me.Label31.Size = New System.Drawing.Size(67, 24)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "월"
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Controls.Add(Me.imgAttSun)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Location = New System.Drawing.Point(2, 2)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(67, 68)
        Me.Panel2.TabIndex = 0
        Me.imgAttSun.BackColor = System.Drawing.Color.Transparent
        Me.imgAttSun.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgAttSun.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.imgAttSun.ForeColor = System.Drawing.Color.Black
        Me.imgAttSun.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.imgAttSun.ImageList = Me.imgAttendWeek
        Me.imgAttSun.Location = New System.Drawing.Point(0, 24)
        Me.imgAttSun.Margin = New System.Windows.Forms.Padding(0)
        Me.imgAttSun.Name = "imgAttSun"
        Me.imgAttSun.Padding = New System.Windows.Forms.Padding(2, 6, 2, 2)
        Me.imgAttSun.Size = New System.Drawing.Size(67, 44)
        Me.imgAttSun.TabIndex = 1
        Me.imgAttSun.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label29.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label29.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label29.Location = New System.Drawing.Point(0, 0)
        Me.Label29.Margin = New System.Windows.Forms.Padding(0)
        Me.Label29.Name = "Label29"
        Me.Label29.Padding = New System.Windows.Forms.Padding(2, 6, 2, 2)
        Me.Label29.Size = New System.Drawing.Size(67, 24)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "일"
        Me.lblSummaryAttend.BackColor = System.Drawing.Color.DimGray
        Me.lblSummaryAttend.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSummaryAttend.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSummaryAttend.ForeColor = System.Drawing.Color.White
        Me.lblSummaryAttend.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSummaryAttend.Location = New System.Drawing.Point(1, 1)
        Me.lblSummaryAttend.Name = "lblSummaryAttend"
        Me.lblSummaryAttend.Size = New System.Drawing.Size(63, 86)
        Me.lblSummaryAttend.TabIndex = 0
        Me.lblSummaryAttend.Text = "출석"
        Me.lblSummaryAttend.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.pnlSummaryCoaching.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlSummaryCoaching.Controls.Add(Me.Label25)
        Me.pnlSummaryCoaching.Controls.Add(Me.txtTodayHealth)
        Me.pnlSummaryCoaching.Controls.Add(Me.Label26)
        Me.pnlSummaryCoaching.Controls.Add(Me.txtSummaryTodayOut)
        Me.pnlSummaryCoaching.Controls.Add(Me.lblSummaryCoaching)
        Me.pnlSummaryCoaching.Controls.Add(Me.txtSummaryTodayIn)
        Me.pnlSummaryCoaching.fnSetDiameter = 0
        Me.pnlSummaryCoaching.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlSummaryCoaching.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlSummaryCoaching.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlSummaryCoaching.Location = New System.Drawing.Point(364, 104)
        Me.pnlSummaryCoaching.Name = "pnlSummaryCoaching"
        Me.pnlSummaryCoaching.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlSummaryCoaching.Size = New System.Drawing.Size(648, 140)
        Me.pnlSummaryCoaching.TabIndex = 2
        Me.Label25.Image = CType(resources.GetObject("Label25.Image"), System.Drawing.Image)
        Me.Label25.Location = New System.Drawing.Point(368, 8)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(32, 32)
        Me.Label25.TabIndex = 3
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtTodayHealth.AcceptsReturn = True
        Me.txtTodayHealth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTodayHealth.BackColor = System.Drawing.Color.White
        Me.txtTodayHealth.ForeColor = System.Drawing.Color.Black
        Me.txtTodayHealth.Location = New System.Drawing.Point(72, 48)
        Me.txtTodayHealth.MaxLength = 40
        Me.txtTodayHealth.Multiline = True
        Me.txtTodayHealth.Name = "txtTodayHealth"
        Me.txtTodayHealth.ReadOnly = True
        Me.txtTodayHealth.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTodayHealth.SetBackColor = System.Drawing.Color.White
        Me.txtTodayHealth.SetBackColorChange = False
        Me.txtTodayHealth.SetEnterToTabTF = False
        Me.txtTodayHealth.SetForeColor = System.Drawing.Color.Black
        Me.txtTodayHealth.SetInputAutoComma = False
        Me.txtTodayHealth.SetInputDecimalPoint = False
        Me.txtTodayHealth.SetInputMinus = False
        Me.txtTodayHealth.SetInputNumber = False
        Me.txtTodayHealth.SetInputPlus = False
        Me.txtTodayHealth.Size = New System.Drawing.Size(568, 84)
        Me.txtTodayHealth.TabIndex = 5
        Me.txtTodayHealth.TextDefault = ""
        Me.Label26.Image = CType(resources.GetObject("Label26.Image"), System.Drawing.Image)
        Me.Label26.Location = New System.Drawing.Point(72, 8)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(32, 32)
        Me.Label26.TabIndex = 1
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtSummaryTodayOut.BackColor = System.Drawing.Color.Transparent
        Me.txtSummaryTodayOut.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSummaryTodayOut.ForeColor = System.Drawing.Color.Black
        Me.txtSummaryTodayOut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtSummaryTodayOut.Location = New System.Drawing.Point(408, 8)
        Me.txtSummaryTodayOut.Name = "txtSummaryTodayOut"
        Me.txtSummaryTodayOut.Size = New System.Drawing.Size(232, 32)
        Me.txtSummaryTodayOut.TabIndex = 4
        Me.txtSummaryTodayOut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSummaryCoaching.BackColor = System.Drawing.Color.DimGray
        Me.lblSummaryCoaching.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSummaryCoaching.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSummaryCoaching.ForeColor = System.Drawing.Color.White
        Me.lblSummaryCoaching.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSummaryCoaching.Location = New System.Drawing.Point(1, 1)
        Me.lblSummaryCoaching.Name = "lblSummaryCoaching"
        Me.lblSummaryCoaching.Size = New System.Drawing.Size(63, 138)
        Me.lblSummaryCoaching.TabIndex = 0
        Me.lblSummaryCoaching.Text = "오늘"
        Me.lblSummaryCoaching.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtSummaryTodayIn.BackColor = System.Drawing.Color.Transparent
        Me.txtSummaryTodayIn.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSummaryTodayIn.ForeColor = System.Drawing.Color.Black
        Me.txtSummaryTodayIn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtSummaryTodayIn.Location = New System.Drawing.Point(112, 8)
        Me.txtSummaryTodayIn.Name = "txtSummaryTodayIn"
        Me.txtSummaryTodayIn.Size = New System.Drawing.Size(232, 32)
        Me.txtSummaryTodayIn.TabIndex = 2
        Me.txtSummaryTodayIn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tabMemberProgram.BackColor = System.Drawing.Color.White
        Me.tabMemberProgram.Controls.Add(Me.RiverPanel8)
        Me.tabMemberProgram.Location = New System.Drawing.Point(4, 32)
        Me.tabMemberProgram.Margin = New System.Windows.Forms.Padding(0)
        Me.tabMemberProgram.Name = "tabMemberProgram"
        Me.tabMemberProgram.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabMemberProgram.Size = New System.Drawing.Size(1020, 294)
        Me.tabMemberProgram.TabIndex = 1
        Me.tabMemberProgram.Text = "프로그램"
        Me.RiverPanel8.Controls.Add(Me.lvMemberInfoProgram)
        Me.RiverPanel8.Controls.Add(Me.stMemberInfoProgram)
        Me.RiverPanel8.Controls.Add(Me.Panel3)
        Me.RiverPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel8.fnSetDiameter = 0
        Me.RiverPanel8.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel8.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel8.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel8.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel8.Name = "RiverPanel8"
        Me.RiverPanel8.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel8.Size = New System.Drawing.Size(1006, 279)
        Me.RiverPanel8.TabIndex = 41
        Me.lvMemberInfoProgram.AllowColumnReorder = True
        Me.lvMemberInfoProgram.AutoNoResult = False
        Me.lvMemberInfoProgram.AutoSort = True
        Me.lvMemberInfoProgram.AutoSortEndUpdate = True
        Me.lvMemberInfoProgram.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMemberInfoProgram.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader80, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader16, Me.ColumnHeader17})
        Me.lvMemberInfoProgram.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMemberInfoProgram.fnSetColumnSizeSaveTF = True
        Me.lvMemberInfoProgram.fnSetCopyTF = True
        Me.lvMemberInfoProgram.fnSetDelTF = True
        Me.lvMemberInfoProgram.fnUseFilterTF = False
        Me.lvMemberInfoProgram.FullRowSelect = True
        Me.lvMemberInfoProgram.GridLines = True
        Me.lvMemberInfoProgram.HideSelection = False
        Me.lvMemberInfoProgram.Location = New System.Drawing.Point(1, 41)
        Me.lvMemberInfoProgram.MultiSelect = False
        Me.lvMemberInfoProgram.Name = "lvMemberInfoProgram"
        Me.lvMemberInfoProgram.Size = New System.Drawing.Size(1004, 214)
        Me.lvMemberInfoProgram.TabIndex = 9
        Me.lvMemberInfoProgram.UseCompatibleStateImageBehavior = False
        Me.lvMemberInfoProgram.View = System.Windows.Forms.View.Details
        Me.ColumnHeader5.Text = "상태"
        Me.ColumnHeader6.Text = "프로그램"
        Me.ColumnHeader6.Width = 150
        Me.ColumnHeader80.Text = "이용금액"
        Me.ColumnHeader80.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader80.Width = 80
        Me.ColumnHeader13.Text = "시작일자"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader13.Width = 100
        Me.ColumnHeader14.Text = "만기일자"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader14.Width = 100
        Me.ColumnHeader16.Text = "남은횟수"
        Me.ColumnHeader16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader16.Width = 80
        Me.ColumnHeader17.Text = "메모"
        Me.ColumnHeader17.Width = 200
        Me.stMemberInfoProgram.BackColor = System.Drawing.Color.Transparent
        Me.stMemberInfoProgram.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.stMemberInfoProgram.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.stMemberInfoProgram.Location = New System.Drawing.Point(1, 255)
        Me.stMemberInfoProgram.Name = "stMemberInfoProgram"
        Me.stMemberInfoProgram.Size = New System.Drawing.Size(1004, 23)
        Me.stMemberInfoProgram.TabIndex = 2
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.Controls.Add(Me.btnMemberProgramTransfer)
        Me.Panel3.Controls.Add(Me.dtpMemberProgramDate)
        Me.Panel3.Controls.Add(Me.btnMemberProgramAdd)
        Me.Panel3.Controls.Add(Me.btnMemberProgramPrint)
        Me.Panel3.Controls.Add(Me.chkMemberInfoProgram)
        Me.Panel3.Controls.Add(Me.btnMemberProgramExcel)
        Me.Panel3.Controls.Add(Me.btnMemberProgramRemove)
        Me.Panel3.Controls.Add(Me.btnMemberProgramModify)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(1, 1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1004, 40)
        Me.Panel3.TabIndex = 0
        Me.btnMemberProgramTransfer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberProgramTransfer.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberProgramTransfer.ForeColor = System.Drawing.Color.Black
        Me.btnMemberProgramTransfer.Image = My.Resources.Resources.pencil_go
        Me.btnMemberProgramTransfer.Location = New System.Drawing.Point(732, 8)
        Me.btnMemberProgramTransfer.Name = "btnMemberProgramTransfer"
        Me.btnMemberProgramTransfer.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ImageChange
        Me.btnMemberProgramTransfer.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberProgramTransfer.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberProgramTransfer.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberProgramTransfer.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberProgramTransfer.SetFocusMark = True
        Me.btnMemberProgramTransfer.SetImageXGap = 0
        Me.btnMemberProgramTransfer.SetImageYGap = 0
        Me.btnMemberProgramTransfer.SetLeftRounding = True
        Me.btnMemberProgramTransfer.SetOnOff = True
        Me.btnMemberProgramTransfer.SetRightRounding = True
        Me.btnMemberProgramTransfer.SetSubTextMode = False
        Me.btnMemberProgramTransfer.SetXGap = 0
        Me.btnMemberProgramTransfer.SetYGap = 0
        Me.btnMemberProgramTransfer.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberProgramTransfer.TabIndex = 40
        Me.btnMemberProgramTransfer.Text = "양도"
        Me.btnMemberProgramTransfer.UseVisualStyleBackColor = False
        Me.dtpMemberProgramDate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dtpMemberProgramDate.fnSetFastDateView = False
        Me.dtpMemberProgramDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.MonthView
        Me.dtpMemberProgramDate.Location = New System.Drawing.Point(32, 8)
        Me.dtpMemberProgramDate.Name = "dtpMemberProgramDate"
        Me.dtpMemberProgramDate.Size = New System.Drawing.Size(304, 25)
        Me.dtpMemberProgramDate.TabIndex = 39
        Me.btnMemberProgramAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberProgramAdd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberProgramAdd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnMemberProgramAdd.ForeColor = System.Drawing.Color.SteelBlue
        Me.btnMemberProgramAdd.Image = My.Resources.Resources.add
        Me.btnMemberProgramAdd.Location = New System.Drawing.Point(540, 8)
        Me.btnMemberProgramAdd.Name = "btnMemberProgramAdd"
        Me.btnMemberProgramAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ImageChange
        Me.btnMemberProgramAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberProgramAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberProgramAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberProgramAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberProgramAdd.SetFocusMark = True
        Me.btnMemberProgramAdd.SetImageXGap = 0
        Me.btnMemberProgramAdd.SetImageYGap = 0
        Me.btnMemberProgramAdd.SetLeftRounding = True
        Me.btnMemberProgramAdd.SetOnOff = True
        Me.btnMemberProgramAdd.SetRightRounding = True
        Me.btnMemberProgramAdd.SetSubTextMode = False
        Me.btnMemberProgramAdd.SetXGap = 0
        Me.btnMemberProgramAdd.SetYGap = 0
        Me.btnMemberProgramAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberProgramAdd.TabIndex = 23
        Me.btnMemberProgramAdd.Text = "등록"
        Me.btnMemberProgramAdd.UseVisualStyleBackColor = False
        Me.btnMemberProgramPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemberProgramPrint.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberProgramPrint.ForeColor = System.Drawing.Color.Black
        Me.btnMemberProgramPrint.Image = My.Resources.Resources.printer
        Me.btnMemberProgramPrint.Location = New System.Drawing.Point(964, 8)
    End Sub
End Class
