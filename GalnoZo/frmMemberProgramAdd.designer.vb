<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberProgramAdd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemberProgramAdd))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lvProduct = New RiverControl.RiverLsitView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtProductPrice = New RiverControl.RiverTextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker()
        Me.lblProductType = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnWearAdd = New RiverControl.RiverButton()
        Me.btnLockerAdd = New RiverControl.RiverButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtProgramName = New System.Windows.Forms.Label()
        Me.chkSmsTF = New RiverControl.rcCheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnNextWeek = New RiverControl.RiverButton()
        Me.btnTommorrow = New RiverControl.RiverButton()
        Me.btnToday = New RiverControl.RiverButton()
        Me.lvProductGroup = New RiverControl.RiverLsitView()
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblLockerDesc = New System.Windows.Forms.Label()
        Me.lblWearDesc = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(688, 448)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(592, 448)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.lblWearDesc)
        Me.pnlMain.Controls.Add(Me.lblLockerDesc)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.lvProductGroup)
        Me.pnlMain.Controls.Add(Me.btnNextWeek)
        Me.pnlMain.Controls.Add(Me.btnTommorrow)
        Me.pnlMain.Controls.Add(Me.btnToday)
        Me.pnlMain.Controls.Add(Me.txtProgramName)
        Me.pnlMain.Controls.Add(Me.btnWearAdd)
        Me.pnlMain.Controls.Add(Me.btnLockerAdd)
        Me.pnlMain.Controls.Add(Me.Label8)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.txtProductPrice)
        Me.pnlMain.Controls.Add(Me.Label17)
        Me.pnlMain.Controls.Add(Me.dtpStartDate)
        Me.pnlMain.Controls.Add(Me.lblProductType)
        Me.pnlMain.Controls.Add(Me.lvProduct)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Size = New System.Drawing.Size(768, 432)
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(432, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "프로그램 등록"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvProduct
        '
        Me.lvProduct.AllowColumnReorder = True
        Me.lvProduct.AutoNoResult = False
        Me.lvProduct.AutoSort = True
        Me.lvProduct.AutoSortEndUpdate = True
        Me.lvProduct.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader5, Me.ColumnHeader4})
        Me.lvProduct.fnSetColumnSizeSaveTF = True
        Me.lvProduct.fnSetCopyTF = True
        Me.lvProduct.fnSetDelTF = True
        Me.lvProduct.fnUseFilterTF = False
        Me.lvProduct.FullRowSelect = True
        Me.lvProduct.GridLines = True
        Me.lvProduct.HideSelection = False
        Me.lvProduct.Location = New System.Drawing.Point(152, 40)
        Me.lvProduct.Name = "lvProduct"
        Me.lvProduct.Size = New System.Drawing.Size(608, 224)
        Me.lvProduct.TabIndex = 2
        Me.lvProduct.UseCompatibleStateImageBehavior = False
        Me.lvProduct.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "프로그램"
        Me.ColumnHeader2.Width = 150
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "이용 금액"
        Me.ColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader1.Width = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "이용 기간"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "이용 횟수"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "간략 설명"
        Me.ColumnHeader4.Width = 150
        '
        'txtProductPrice
        '
        Me.txtProductPrice.BackColor = System.Drawing.Color.White
        Me.txtProductPrice.Enabled = False
        Me.txtProductPrice.ForeColor = System.Drawing.Color.Black
        Me.txtProductPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtProductPrice.Location = New System.Drawing.Point(152, 305)
        Me.txtProductPrice.MaxLength = 10
        Me.txtProductPrice.Name = "txtProductPrice"
        Me.txtProductPrice.SetBackColor = System.Drawing.Color.White
        Me.txtProductPrice.SetBackColorChange = True
        Me.txtProductPrice.SetEnterToTabTF = False
        Me.txtProductPrice.SetForeColor = System.Drawing.Color.Black
        Me.txtProductPrice.SetInputAutoComma = True
        Me.txtProductPrice.SetInputDecimalPoint = False
        Me.txtProductPrice.SetInputMinus = True
        Me.txtProductPrice.SetInputNumber = True
        Me.txtProductPrice.SetInputPlus = False
        Me.txtProductPrice.Size = New System.Drawing.Size(152, 23)
        Me.txtProductPrice.TabIndex = 6
        Me.txtProductPrice.Text = "0"
        Me.txtProductPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtProductPrice.TextDefault = ""
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label17.ForeColor = System.Drawing.Color.DimGray
        Me.Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Location = New System.Drawing.Point(8, 304)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(136, 24)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "이용 금액"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpStartDate
        '
        Me.dtpStartDate.Enabled = False
        Me.dtpStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpStartDate.Location = New System.Drawing.Point(152, 337)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(152, 23)
        Me.dtpStartDate.TabIndex = 8
        '
        'lblProductType
        '
        Me.lblProductType.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblProductType.ForeColor = System.Drawing.Color.DimGray
        Me.lblProductType.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblProductType.Location = New System.Drawing.Point(8, 336)
        Me.lblProductType.Name = "lblProductType"
        Me.lblProductType.Size = New System.Drawing.Size(136, 24)
        Me.lblProductType.TabIndex = 7
        Me.lblProductType.Text = "이용 시작"
        Me.lblProductType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 272)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 24)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "프로그램 선택"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnWearAdd
        '
        Me.btnWearAdd.BackColor = System.Drawing.Color.White
        Me.btnWearAdd.Enabled = False
        Me.btnWearAdd.ForeColor = System.Drawing.Color.Black
        Me.btnWearAdd.Location = New System.Drawing.Point(152, 400)
        Me.btnWearAdd.Name = "btnWearAdd"
        Me.btnWearAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ShineSkyBlue
        Me.btnWearAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnWearAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnWearAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnWearAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnWearAdd.SetFocusMark = True
        Me.btnWearAdd.SetImageXGap = 0
        Me.btnWearAdd.SetImageYGap = 0
        Me.btnWearAdd.SetLeftRounding = True
        Me.btnWearAdd.SetOnOff = True
        Me.btnWearAdd.SetRightRounding = True
        Me.btnWearAdd.SetSubTextMode = False
        Me.btnWearAdd.SetXGap = 0
        Me.btnWearAdd.SetYGap = 0
        Me.btnWearAdd.Size = New System.Drawing.Size(152, 24)
        Me.btnWearAdd.TabIndex = 19
        Me.btnWearAdd.Text = "운동복 등록"
        Me.btnWearAdd.UseVisualStyleBackColor = False
        '
        'btnLockerAdd
        '
        Me.btnLockerAdd.BackColor = System.Drawing.Color.White
        Me.btnLockerAdd.Enabled = False
        Me.btnLockerAdd.ForeColor = System.Drawing.Color.Black
        Me.btnLockerAdd.Location = New System.Drawing.Point(152, 368)
        Me.btnLockerAdd.Name = "btnLockerAdd"
        Me.btnLockerAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ShineSkyBlue
        Me.btnLockerAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnLockerAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnLockerAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnLockerAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnLockerAdd.SetFocusMark = True
        Me.btnLockerAdd.SetImageXGap = 0
        Me.btnLockerAdd.SetImageYGap = 0
        Me.btnLockerAdd.SetLeftRounding = True
        Me.btnLockerAdd.SetOnOff = True
        Me.btnLockerAdd.SetRightRounding = True
        Me.btnLockerAdd.SetSubTextMode = False
        Me.btnLockerAdd.SetXGap = 0
        Me.btnLockerAdd.SetYGap = 0
        Me.btnLockerAdd.Size = New System.Drawing.Size(152, 24)
        Me.btnLockerAdd.TabIndex = 18
        Me.btnLockerAdd.Text = "사물함 등록"
        Me.btnLockerAdd.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(8, 368)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(136, 24)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "사물함"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtProgramName
        '
        Me.txtProgramName.BackColor = System.Drawing.Color.Transparent
        Me.txtProgramName.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtProgramName.ForeColor = System.Drawing.Color.Black
        Me.txtProgramName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtProgramName.Location = New System.Drawing.Point(152, 272)
        Me.txtProgramName.Name = "txtProgramName"
        Me.txtProgramName.Size = New System.Drawing.Size(552, 24)
        Me.txtProgramName.TabIndex = 4
        Me.txtProgramName.Text = "위 목록에서 등록할 프로그램을 선택하여 주세요."
        Me.txtProgramName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkSmsTF
        '
        Me.chkSmsTF.BackColor = System.Drawing.Color.Transparent
        Me.chkSmsTF.Checked = True
        Me.chkSmsTF.EventEnabled = True
        Me.chkSmsTF.fnGetText = "프로그램 등록 알림 메시지 전송"
        Me.chkSmsTF.Location = New System.Drawing.Point(8, 449)
        Me.chkSmsTF.Name = "chkSmsTF"
        Me.chkSmsTF.Size = New System.Drawing.Size(200, 23)
        Me.chkSmsTF.TabIndex = 5
        Me.chkSmsTF.Visible = False
        '
        'btnNextWeek
        '
        Me.btnNextWeek.BackColor = System.Drawing.Color.White
        Me.btnNextWeek.Enabled = False
        Me.btnNextWeek.ForeColor = System.Drawing.Color.Black
        Me.btnNextWeek.Location = New System.Drawing.Point(504, 336)
        Me.btnNextWeek.Name = "btnNextWeek"
        Me.btnNextWeek.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ShineSkyBlue
        Me.btnNextWeek.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnNextWeek.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnNextWeek.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnNextWeek.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnNextWeek.SetFocusMark = True
        Me.btnNextWeek.SetImageXGap = 0
        Me.btnNextWeek.SetImageYGap = 0
        Me.btnNextWeek.SetLeftRounding = True
        Me.btnNextWeek.SetOnOff = True
        Me.btnNextWeek.SetRightRounding = True
        Me.btnNextWeek.SetSubTextMode = False
        Me.btnNextWeek.SetXGap = 0
        Me.btnNextWeek.SetYGap = 0
        Me.btnNextWeek.Size = New System.Drawing.Size(88, 24)
        Me.btnNextWeek.TabIndex = 13
        Me.btnNextWeek.Text = "다음주부터"
        Me.btnNextWeek.UseVisualStyleBackColor = False
        '
        'btnTommorrow
        '
        Me.btnTommorrow.BackColor = System.Drawing.Color.White
        Me.btnTommorrow.Enabled = False
        Me.btnTommorrow.ForeColor = System.Drawing.Color.Black
        Me.btnTommorrow.Location = New System.Drawing.Point(408, 336)
        Me.btnTommorrow.Name = "btnTommorrow"
        Me.btnTommorrow.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ShineSkyBlue
        Me.btnTommorrow.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnTommorrow.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnTommorrow.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnTommorrow.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnTommorrow.SetFocusMark = True
        Me.btnTommorrow.SetImageXGap = 0
        Me.btnTommorrow.SetImageYGap = 0
        Me.btnTommorrow.SetLeftRounding = True
        Me.btnTommorrow.SetOnOff = True
        Me.btnTommorrow.SetRightRounding = True
        Me.btnTommorrow.SetSubTextMode = False
        Me.btnTommorrow.SetXGap = 0
        Me.btnTommorrow.SetYGap = 0
        Me.btnTommorrow.Size = New System.Drawing.Size(88, 24)
        Me.btnTommorrow.TabIndex = 12
        Me.btnTommorrow.Text = "내일부터"
        Me.btnTommorrow.UseVisualStyleBackColor = False
        '
        'btnToday
        '
        Me.btnToday.BackColor = System.Drawing.Color.White
        Me.btnToday.Enabled = False
        Me.btnToday.ForeColor = System.Drawing.Color.Black
        Me.btnToday.Location = New System.Drawing.Point(312, 336)
        Me.btnToday.Name = "btnToday"
        Me.btnToday.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ShineSkyBlue
        Me.btnToday.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnToday.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnToday.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnToday.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnToday.SetFocusMark = True
        Me.btnToday.SetImageXGap = 0
        Me.btnToday.SetImageYGap = 0
        Me.btnToday.SetLeftRounding = True
        Me.btnToday.SetOnOff = True
        Me.btnToday.SetRightRounding = True
        Me.btnToday.SetSubTextMode = False
        Me.btnToday.SetXGap = 0
        Me.btnToday.SetYGap = 0
        Me.btnToday.Size = New System.Drawing.Size(88, 24)
        Me.btnToday.TabIndex = 11
        Me.btnToday.Text = "오늘부터"
        Me.btnToday.UseVisualStyleBackColor = False
        '
        'lvProductGroup
        '
        Me.lvProductGroup.AllowColumnReorder = True
        Me.lvProductGroup.AutoNoResult = False
        Me.lvProductGroup.AutoSort = True
        Me.lvProductGroup.AutoSortEndUpdate = True
        Me.lvProductGroup.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader24})
        Me.lvProductGroup.fnSetColumnSizeSaveTF = True
        Me.lvProductGroup.fnSetCopyTF = True
        Me.lvProductGroup.fnSetDelTF = True
        Me.lvProductGroup.fnUseFilterTF = False
        Me.lvProductGroup.FullRowSelect = True
        Me.lvProductGroup.GridLines = True
        Me.lvProductGroup.HideSelection = False
        Me.lvProductGroup.Location = New System.Drawing.Point(8, 40)
        Me.lvProductGroup.MultiSelect = False
        Me.lvProductGroup.Name = "lvProductGroup"
        Me.lvProductGroup.Size = New System.Drawing.Size(136, 224)
        Me.lvProductGroup.TabIndex = 1
        Me.lvProductGroup.UseCompatibleStateImageBehavior = False
        Me.lvProductGroup.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "그룹"
        Me.ColumnHeader24.Width = 100
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 400)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 24)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "운동복"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLockerDesc
        '
        Me.lblLockerDesc.BackColor = System.Drawing.Color.Transparent
        Me.lblLockerDesc.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblLockerDesc.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblLockerDesc.Image = CType(resources.GetObject("lblLockerDesc.Image"), System.Drawing.Image)
        Me.lblLockerDesc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLockerDesc.Location = New System.Drawing.Point(312, 368)
        Me.lblLockerDesc.Name = "lblLockerDesc"
        Me.lblLockerDesc.Size = New System.Drawing.Size(384, 24)
        Me.lblLockerDesc.TabIndex = 21
        Me.lblLockerDesc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWearDesc
        '
        Me.lblWearDesc.BackColor = System.Drawing.Color.Transparent
        Me.lblWearDesc.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblWearDesc.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblWearDesc.Image = CType(resources.GetObject("lblWearDesc.Image"), System.Drawing.Image)
        Me.lblWearDesc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblWearDesc.Location = New System.Drawing.Point(312, 400)
        Me.lblWearDesc.Name = "lblWearDesc"
        Me.lblWearDesc.Size = New System.Drawing.Size(384, 24)
        Me.lblWearDesc.TabIndex = 22
        Me.lblWearDesc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMemberProgramAdd
        '
        Me.ClientSize = New System.Drawing.Size(784, 480)
        Me.Controls.Add(Me.chkSmsTF)
        Me.DoubleBuffered = True
        Me.Name = "frmMemberProgramAdd"
        Me.Text = "회원 프로그램 등록"
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.Controls.SetChildIndex(Me.btnOk, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.chkSmsTF, 0)
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label3 As Label
    Friend WithEvents lvProduct As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents Label1 As Label
    Friend WithEvents txtProductPrice As RiverControl.RiverTextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents dtpStartDate As DateTimePicker
    Friend WithEvents lblProductType As Label
    Friend WithEvents btnWearAdd As RiverControl.RiverButton
    Friend WithEvents btnLockerAdd As RiverControl.RiverButton
    Friend WithEvents Label8 As Label
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents txtProgramName As Label
    Friend WithEvents chkSmsTF As RiverControl.rcCheckBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents btnNextWeek As RiverControl.RiverButton
    Friend WithEvents btnTommorrow As RiverControl.RiverButton
    Friend WithEvents btnToday As RiverControl.RiverButton
    Friend WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents lvProductGroup As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader24 As ColumnHeader
    Friend WithEvents Label2 As Label
    Friend WithEvents lblWearDesc As Label
    Friend WithEvents lblLockerDesc As Label
End Class
