<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberProgramModify
    Inherits GalnoZo.frm00ShowDialog

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txtProductName = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nudRemainCount = New System.Windows.Forms.NumericUpDown()
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker()
        Me.lblTerm = New System.Windows.Forms.Label()
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker()
        Me.lblProductType = New System.Windows.Forms.Label()
        Me.txtEtcMemo = New RiverControl.RiverTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpRegDate = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtProductStatus = New System.Windows.Forms.Label()
        Me.chkLimitCount = New RiverControl.rcCheckBox()
        Me.pnlMembershipInfo = New RiverControl.RiverPanel()
        Me.btnMemberAttendAdd = New RiverControl.RiverButton()
        Me.btnMemberAttendRemove = New RiverControl.RiverButton()
        Me.btnMemberAttendModify = New RiverControl.RiverButton()
        Me.lvAttendCoupon = New RiverControl.RiverLsitView()
        Me.ColumnHeader34 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader33 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout
        CType(Me.dt,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.nudRemainCount,System.ComponentModel.ISupportInitialize).BeginInit
        Me.pnlMembershipInfo.SuspendLayout
        Me.SuspendLayout
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(496, 648)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(400, 648)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.chkLimitCount)
        Me.pnlMain.Controls.Add(Me.txtProductStatus)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.dtpRegDate)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.nudRemainCount)
        Me.pnlMain.Controls.Add(Me.dtpEndDate)
        Me.pnlMain.Controls.Add(Me.lblTerm)
        Me.pnlMain.Controls.Add(Me.dtpStartDate)
        Me.pnlMain.Controls.Add(Me.lblProductType)
        Me.pnlMain.Controls.Add(Me.txtEtcMemo)
        Me.pnlMain.Controls.Add(Me.Label7)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.txtProductName)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Size = New System.Drawing.Size(576, 232)
        '
        'txtProductName
        '
        Me.txtProductName.BackColor = System.Drawing.Color.Transparent
        Me.txtProductName.Font = New System.Drawing.Font("맑은 고딕", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.txtProductName.ForeColor = System.Drawing.Color.Black
        Me.txtProductName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtProductName.Location = New System.Drawing.Point(120, 40)
        Me.txtProductName.Name = "txtProductName"
        Me.txtProductName.Size = New System.Drawing.Size(416, 24)
        Me.txtProductName.TabIndex = 2
        Me.txtProductName.Text = "위 목록에서 등록할 프로그램을 선택하여 주세요."
        Me.txtProductName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "프로그램 선택"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(432, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "프로그램 수정"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudRemainCount
        '
        Me.nudRemainCount.Location = New System.Drawing.Point(120, 137)
        Me.nudRemainCount.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudRemainCount.Minimum = New Decimal(New Integer() {999, 0, 0, -2147483648})
        Me.nudRemainCount.Name = "nudRemainCount"
        Me.nudRemainCount.Size = New System.Drawing.Size(128, 23)
        Me.nudRemainCount.TabIndex = 10
        Me.nudRemainCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudRemainCount.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'dtpEndDate
        '
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpEndDate.Location = New System.Drawing.Point(272, 105)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(128, 23)
        Me.dtpEndDate.TabIndex = 8
        '
        'lblTerm
        '
        Me.lblTerm.BackColor = System.Drawing.Color.Transparent
        Me.lblTerm.Font = New System.Drawing.Font("맑은 고딕", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.lblTerm.ForeColor = System.Drawing.Color.DimGray
        Me.lblTerm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTerm.Location = New System.Drawing.Point(248, 105)
        Me.lblTerm.Name = "lblTerm"
        Me.lblTerm.Size = New System.Drawing.Size(24, 23)
        Me.lblTerm.TabIndex = 7
        Me.lblTerm.Text = "~"
        Me.lblTerm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtpStartDate
        '
        Me.dtpStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpStartDate.Location = New System.Drawing.Point(120, 105)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(128, 23)
        Me.dtpStartDate.TabIndex = 6
        '
        'lblProductType
        '
        Me.lblProductType.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblProductType.ForeColor = System.Drawing.Color.DimGray
        Me.lblProductType.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblProductType.Location = New System.Drawing.Point(8, 104)
        Me.lblProductType.Name = "lblProductType"
        Me.lblProductType.Size = New System.Drawing.Size(104, 24)
        Me.lblProductType.TabIndex = 5
        Me.lblProductType.Text = "이용 기간"
        Me.lblProductType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEtcMemo
        '
        Me.txtEtcMemo.BackColor = System.Drawing.Color.White
        Me.txtEtcMemo.ForeColor = System.Drawing.Color.Black
        Me.txtEtcMemo.Location = New System.Drawing.Point(120, 169)
        Me.txtEtcMemo.MaxLength = 200
        Me.txtEtcMemo.Name = "txtEtcMemo"
        Me.txtEtcMemo.SetBackColor = System.Drawing.Color.White
        Me.txtEtcMemo.SetBackColorChange = true
        Me.txtEtcMemo.SetEnterToTabTF = false
        Me.txtEtcMemo.SetForeColor = System.Drawing.Color.Black
        Me.txtEtcMemo.SetInputAutoComma = false
        Me.txtEtcMemo.SetInputDecimalPoint = false
        Me.txtEtcMemo.SetInputMinus = false
        Me.txtEtcMemo.SetInputNumber = false
        Me.txtEtcMemo.SetInputPlus = false
        Me.txtEtcMemo.Size = New System.Drawing.Size(448, 23)
        Me.txtEtcMemo.TabIndex = 13
        Me.txtEtcMemo.TextDefault = ""
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(8, 168)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 24)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "메모"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 136)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "남은 횟수"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpRegDate
        '
        Me.dtpRegDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpRegDate.Location = New System.Drawing.Point(120, 201)
        Me.dtpRegDate.Name = "dtpRegDate"
        Me.dtpRegDate.Size = New System.Drawing.Size(128, 23)
        Me.dtpRegDate.TabIndex = 15
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 200)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "등록 일자"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "등록 상태"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtProductStatus
        '
        Me.txtProductStatus.BackColor = System.Drawing.Color.Transparent
        Me.txtProductStatus.Font = New System.Drawing.Font("맑은 고딕", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.txtProductStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtProductStatus.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtProductStatus.Location = New System.Drawing.Point(120, 72)
        Me.txtProductStatus.Name = "txtProductStatus"
        Me.txtProductStatus.Size = New System.Drawing.Size(416, 24)
        Me.txtProductStatus.TabIndex = 4
        Me.txtProductStatus.Text = "진행"
        Me.txtProductStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkLimitCount
        '
        Me.chkLimitCount.BackColor = System.Drawing.Color.Transparent
        Me.chkLimitCount.Checked = false
        Me.chkLimitCount.EventEnabled = true
        Me.chkLimitCount.fnGetText = "무제한"
        Me.chkLimitCount.Location = New System.Drawing.Point(256, 137)
        Me.chkLimitCount.Name = "chkLimitCount"
        Me.chkLimitCount.Size = New System.Drawing.Size(88, 23)
        Me.chkLimitCount.TabIndex = 11
        '
        'pnlMembershipInfo
        '
        Me.pnlMembershipInfo.Controls.Add(Me.btnMemberAttendAdd)
        Me.pnlMembershipInfo.Controls.Add(Me.btnMemberAttendRemove)
        Me.pnlMembershipInfo.Controls.Add(Me.btnMemberAttendModify)
        Me.pnlMembershipInfo.Controls.Add(Me.lvAttendCoupon)
        Me.pnlMembershipInfo.Controls.Add(Me.Label8)
        Me.pnlMembershipInfo.fnSetDiameter = 0
        Me.pnlMembershipInfo.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246,Byte),Integer), CType(CType(245,Byte),Integer), CType(CType(242,Byte),Integer))
        Me.pnlMembershipInfo.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlMembershipInfo.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180,Byte),Integer), CType(CType(180,Byte),Integer), CType(CType(180,Byte),Integer))
        Me.pnlMembershipInfo.Location = New System.Drawing.Point(8, 248)
        Me.pnlMembershipInfo.Name = "pnlMembershipInfo"
        Me.pnlMembershipInfo.Size = New System.Drawing.Size(576, 392)
        Me.pnlMembershipInfo.TabIndex = 6
        '
        'btnMemberAttendAdd
        '
        Me.btnMemberAttendAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnMemberAttendAdd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberAttendAdd.Font = New System.Drawing.Font("맑은 고딕", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.btnMemberAttendAdd.ForeColor = System.Drawing.Color.SteelBlue
        Me.btnMemberAttendAdd.Image = My.Resources.Resources.add
        Me.btnMemberAttendAdd.Location = New System.Drawing.Point(288, 360)
        Me.btnMemberAttendAdd.Name = "btnMemberAttendAdd"
        Me.btnMemberAttendAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Flat
        Me.btnMemberAttendAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29,Byte),Integer), CType(CType(99,Byte),Integer), CType(CType(164,Byte),Integer))
        Me.btnMemberAttendAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42,Byte),Integer), CType(CType(42,Byte),Integer), CType(CType(42,Byte),Integer))
        Me.btnMemberAttendAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204,Byte),Integer), CType(CType(204,Byte),Integer), CType(CType(204,Byte),Integer))
        Me.btnMemberAttendAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70,Byte),Integer), CType(CType(146,Byte),Integer), CType(CType(216,Byte),Integer))
        Me.btnMemberAttendAdd.SetFocusMark = true
        Me.btnMemberAttendAdd.SetImageXGap = 0
        Me.btnMemberAttendAdd.SetImageYGap = 0
        Me.btnMemberAttendAdd.SetLeftRounding = true
        Me.btnMemberAttendAdd.SetOnOff = true
        Me.btnMemberAttendAdd.SetRightRounding = true
        Me.btnMemberAttendAdd.SetSubTextMode = false
        Me.btnMemberAttendAdd.SetXGap = 0
        Me.btnMemberAttendAdd.SetYGap = 0
        Me.btnMemberAttendAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberAttendAdd.TabIndex = 27
        Me.btnMemberAttendAdd.Text = "등록"
        Me.btnMemberAttendAdd.UseVisualStyleBackColor = false
        '
        'btnMemberAttendRemove
        '
        Me.btnMemberAttendRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnMemberAttendRemove.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberAttendRemove.ForeColor = System.Drawing.Color.Black
        Me.btnMemberAttendRemove.Image = My.Resources.Resources.delete
        Me.btnMemberAttendRemove.Location = New System.Drawing.Point(480, 360)
        Me.btnMemberAttendRemove.Name = "btnMemberAttendRemove"
        Me.btnMemberAttendRemove.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Flat
        Me.btnMemberAttendRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29,Byte),Integer), CType(CType(99,Byte),Integer), CType(CType(164,Byte),Integer))
        Me.btnMemberAttendRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42,Byte),Integer), CType(CType(42,Byte),Integer), CType(CType(42,Byte),Integer))
        Me.btnMemberAttendRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204,Byte),Integer), CType(CType(204,Byte),Integer), CType(CType(204,Byte),Integer))
        Me.btnMemberAttendRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70,Byte),Integer), CType(CType(146,Byte),Integer), CType(CType(216,Byte),Integer))
        Me.btnMemberAttendRemove.SetFocusMark = true
        Me.btnMemberAttendRemove.SetImageXGap = 0
        Me.btnMemberAttendRemove.SetImageYGap = 0
        Me.btnMemberAttendRemove.SetLeftRounding = true
        Me.btnMemberAttendRemove.SetOnOff = true
        Me.btnMemberAttendRemove.SetRightRounding = true
        Me.btnMemberAttendRemove.SetSubTextMode = false
        Me.btnMemberAttendRemove.SetXGap = 0
        Me.btnMemberAttendRemove.SetYGap = 0
        Me.btnMemberAttendRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberAttendRemove.TabIndex = 26
        Me.btnMemberAttendRemove.Text = "삭제"
        Me.btnMemberAttendRemove.UseVisualStyleBackColor = false
        '
        'btnMemberAttendModify
        '
        Me.btnMemberAttendModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnMemberAttendModify.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberAttendModify.ForeColor = System.Drawing.Color.Black
        Me.btnMemberAttendModify.Image = My.Resources.Resources.pencil
        Me.btnMemberAttendModify.Location = New System.Drawing.Point(384, 360)
        Me.btnMemberAttendModify.Name = "btnMemberAttendModify"
        Me.btnMemberAttendModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Flat
        Me.btnMemberAttendModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29,Byte),Integer), CType(CType(99,Byte),Integer), CType(CType(164,Byte),Integer))
        Me.btnMemberAttendModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42,Byte),Integer), CType(CType(42,Byte),Integer), CType(CType(42,Byte),Integer))
        Me.btnMemberAttendModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204,Byte),Integer), CType(CType(204,Byte),Integer), CType(CType(204,Byte),Integer))
        Me.btnMemberAttendModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70,Byte),Integer), CType(CType(146,Byte),Integer), CType(CType(216,Byte),Integer))
        Me.btnMemberAttendModify.SetFocusMark = true
        Me.btnMemberAttendModify.SetImageXGap = 0
        Me.btnMemberAttendModify.SetImageYGap = 0
        Me.btnMemberAttendModify.SetLeftRounding = true
        Me.btnMemberAttendModify.SetOnOff = true
        Me.btnMemberAttendModify.SetRightRounding = true
        Me.btnMemberAttendModify.SetSubTextMode = false
        Me.btnMemberAttendModify.SetXGap = 0
        Me.btnMemberAttendModify.SetYGap = 0
        Me.btnMemberAttendModify.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberAttendModify.TabIndex = 25
        Me.btnMemberAttendModify.Text = "수정"
        Me.btnMemberAttendModify.UseVisualStyleBackColor = false
        '
        'lvAttendCoupon
        '
        Me.lvAttendCoupon.AllowColumnReorder = true
        Me.lvAttendCoupon.AutoNoResult = false
        Me.lvAttendCoupon.AutoSort = true
        Me.lvAttendCoupon.AutoSortEndUpdate = true
        Me.lvAttendCoupon.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader34, Me.ColumnHeader3, Me.ColumnHeader1, Me.ColumnHeader33, Me.ColumnHeader2})
        Me.lvAttendCoupon.fnSetColumnSizeSaveTF = true
        Me.lvAttendCoupon.fnSetCopyTF = true
        Me.lvAttendCoupon.fnSetDelTF = true
        Me.lvAttendCoupon.fnUseFilterTF = false
        Me.lvAttendCoupon.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.lvAttendCoupon.FullRowSelect = true
        Me.lvAttendCoupon.GridLines = true
        Me.lvAttendCoupon.HideSelection = false
        Me.lvAttendCoupon.Location = New System.Drawing.Point(8, 40)
        Me.lvAttendCoupon.Name = "lvAttendCoupon"
        Me.lvAttendCoupon.Size = New System.Drawing.Size(560, 312)
        Me.lvAttendCoupon.TabIndex = 12
        Me.lvAttendCoupon.UseCompatibleStateImageBehavior = false
        Me.lvAttendCoupon.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "출입일자"
        Me.ColumnHeader34.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "요일"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 40
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "시간"
        Me.ColumnHeader1.Width = 80
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "사용"
        Me.ColumnHeader33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "메모"
        Me.ColumnHeader2.Width = 200
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(8, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(448, 23)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "이용 내역"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMemberProgramModify
        '
        Me.ClientSize = New System.Drawing.Size(592, 680)
        Me.Controls.Add(Me.pnlMembershipInfo)
        Me.DoubleBuffered = true
        Me.Name = "frmMemberProgramModify"
        Me.Text = "프로그램 수정"
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.Controls.SetChildIndex(Me.btnOk, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.pnlMembershipInfo, 0)
        Me.pnlMain.ResumeLayout(false)
        Me.pnlMain.PerformLayout
        CType(Me.dt,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.nudRemainCount,System.ComponentModel.ISupportInitialize).EndInit
        Me.pnlMembershipInfo.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub

    Friend WithEvents txtProductName As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents nudRemainCount As NumericUpDown
    Friend WithEvents dtpEndDate As DateTimePicker
    Friend WithEvents lblTerm As Label
    Friend WithEvents dtpStartDate As DateTimePicker
    Friend WithEvents lblProductType As Label
    Friend WithEvents txtEtcMemo As RiverControl.RiverTextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents dtpRegDate As DateTimePicker
    Friend WithEvents Label4 As Label
    Friend WithEvents txtProductStatus As Label
    Friend WithEvents chkLimitCount As RiverControl.rcCheckBox
    Friend WithEvents pnlMembershipInfo As RiverControl.RiverPanel
    Friend WithEvents lvAttendCoupon As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader34 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader33 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents Label8 As Label
    Friend WithEvents btnMemberAttendAdd As RiverControl.RiverButton
    Friend WithEvents btnMemberAttendRemove As RiverControl.RiverButton
    Friend WithEvents btnMemberAttendModify As RiverControl.RiverButton
End Class
