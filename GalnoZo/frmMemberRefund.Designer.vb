<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberRefund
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemberRefund))
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lvMemberProgram = New RiverControl.RiverLsitView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lvMemberPayment = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtAllSum = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtRefundPrice = New RiverControl.RiverTextBox()
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.cboBank = New RiverControl.RiverCombo()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtMemo = New RiverControl.RiverTextBox()
        Me.cboPayMethod = New RiverControl.RiverCombo()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSalePrice = New RiverControl.RiverTextBox()
        Me.btnSale5per = New RiverControl.RiverButton()
        Me.btnSale10per = New RiverControl.RiverButton()
        Me.btnSale20per = New RiverControl.RiverButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtUncollectSum = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtSaleSum = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtPaymentSum = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.rcCalDay = New RiverControl.rcSwitch()
        Me.rcCeiling = New RiverControl.rcSwitch()
        Me.btnSale30per = New RiverControl.RiverButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.chkPointDepositTF = New RiverControl.rcCheckBox()
        Me.chkLockerTF = New RiverControl.rcCheckBox()
        Me.chkWearTF = New RiverControl.rcCheckBox()
        Me.pnlRefund = New System.Windows.Forms.Panel()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRefund.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(536, 592)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(440, 592)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.rcCeiling)
        Me.pnlMain.Controls.Add(Me.rcCalDay)
        Me.pnlMain.Controls.Add(Me.pnlRefund)
        Me.pnlMain.Controls.Add(Me.txtSaleSum)
        Me.pnlMain.Controls.Add(Me.Label17)
        Me.pnlMain.Controls.Add(Me.Label18)
        Me.pnlMain.Controls.Add(Me.txtPaymentSum)
        Me.pnlMain.Controls.Add(Me.Label20)
        Me.pnlMain.Controls.Add(Me.Label21)
        Me.pnlMain.Controls.Add(Me.txtUncollectSum)
        Me.pnlMain.Controls.Add(Me.Label15)
        Me.pnlMain.Controls.Add(Me.Label16)
        Me.pnlMain.Controls.Add(Me.Label8)
        Me.pnlMain.Controls.Add(Me.Label13)
        Me.pnlMain.Controls.Add(Me.RcDottedLine1)
        Me.pnlMain.Controls.Add(Me.txtAllSum)
        Me.pnlMain.Controls.Add(Me.Label24)
        Me.pnlMain.Controls.Add(Me.Label11)
        Me.pnlMain.Controls.Add(Me.lvMemberPayment)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.lvMemberProgram)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(616, 576)
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(288, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "회원 환불"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvMemberProgram
        '
        Me.lvMemberProgram.AllowColumnReorder = True
        Me.lvMemberProgram.AutoNoResult = False
        Me.lvMemberProgram.AutoSort = True
        Me.lvMemberProgram.AutoSortEndUpdate = True
        Me.lvMemberProgram.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader16})
        Me.lvMemberProgram.fnSetColumnSizeSaveTF = True
        Me.lvMemberProgram.fnSetCopyTF = True
        Me.lvMemberProgram.fnSetDelTF = True
        Me.lvMemberProgram.fnUseFilterTF = False
        Me.lvMemberProgram.FullRowSelect = True
        Me.lvMemberProgram.GridLines = True
        Me.lvMemberProgram.HideSelection = False
        Me.lvMemberProgram.Location = New System.Drawing.Point(8, 64)
        Me.lvMemberProgram.Name = "lvMemberProgram"
        Me.lvMemberProgram.Size = New System.Drawing.Size(600, 104)
        Me.lvMemberProgram.TabIndex = 5
        Me.lvMemberProgram.UseCompatibleStateImageBehavior = False
        Me.lvMemberProgram.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "상태"
        Me.ColumnHeader5.Width = 80
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "프로그램"
        Me.ColumnHeader6.Width = 150
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "시작일"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader13.Width = 100
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "종료일"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader14.Width = 100
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "남은 횟수"
        Me.ColumnHeader16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader16.Width = 80
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 24)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "취소 대상 프로그램"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 184)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 24)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "환불 대상 결제 내역"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvMemberPayment
        '
        Me.lvMemberPayment.AllowColumnReorder = True
        Me.lvMemberPayment.CheckBoxes = True
        Me.lvMemberPayment.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader15})
        Me.lvMemberPayment.FullRowSelect = True
        Me.lvMemberPayment.GridLines = True
        Me.lvMemberPayment.HideSelection = False
        Me.lvMemberPayment.Location = New System.Drawing.Point(8, 208)
        Me.lvMemberPayment.Name = "lvMemberPayment"
        Me.lvMemberPayment.Size = New System.Drawing.Size(600, 112)
        Me.lvMemberPayment.TabIndex = 7
        Me.lvMemberPayment.UseCompatibleStateImageBehavior = False
        Me.lvMemberPayment.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "납부 일자"
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "납부 내역"
        Me.ColumnHeader7.Width = 130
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
        Me.ColumnHeader15.Text = "납부 방법"
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader15.Width = 80
        '
        'txtAllSum
        '
        Me.txtAllSum.BackColor = System.Drawing.Color.Transparent
        Me.txtAllSum.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtAllSum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtAllSum.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtAllSum.Location = New System.Drawing.Point(120, 328)
        Me.txtAllSum.Name = "txtAllSum"
        Me.txtAllSum.Size = New System.Drawing.Size(128, 24)
        Me.txtAllSum.TabIndex = 10
        Me.txtAllSum.Text = "0"
        Me.txtAllSum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.ForeColor = System.Drawing.Color.DimGray
        Me.Label26.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label26.Location = New System.Drawing.Point(240, 40)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(32, 24)
        Me.Label26.TabIndex = 20
        Me.Label26.Text = "원"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.ForeColor = System.Drawing.Color.DimGray
        Me.Label24.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label24.Location = New System.Drawing.Point(248, 328)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(32, 24)
        Me.Label24.TabIndex = 11
        Me.Label24.Text = "원"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Location = New System.Drawing.Point(8, 328)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 24)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "납부+미납+할인"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(0, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 24)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "환불 금액"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRefundPrice
        '
        Me.txtRefundPrice.BackColor = System.Drawing.Color.White
        Me.txtRefundPrice.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtRefundPrice.ForeColor = System.Drawing.Color.DodgerBlue
        Me.txtRefundPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtRefundPrice.Location = New System.Drawing.Point(112, 41)
        Me.txtRefundPrice.MaxLength = 10
        Me.txtRefundPrice.Name = "txtRefundPrice"
        Me.txtRefundPrice.SetBackColor = System.Drawing.Color.White
        Me.txtRefundPrice.SetBackColorChange = True
        Me.txtRefundPrice.SetEnterToTabTF = False
        Me.txtRefundPrice.SetForeColor = System.Drawing.Color.DodgerBlue
        Me.txtRefundPrice.SetInputAutoComma = True
        Me.txtRefundPrice.SetInputDecimalPoint = False
        Me.txtRefundPrice.SetInputMinus = False
        Me.txtRefundPrice.SetInputNumber = True
        Me.txtRefundPrice.SetInputPlus = False
        Me.txtRefundPrice.Size = New System.Drawing.Size(128, 23)
        Me.txtRefundPrice.TabIndex = 19
        Me.txtRefundPrice.Text = "0"
        Me.txtRefundPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtRefundPrice.TextDefault = ""
        '
        'RcDottedLine1
        '
        Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine1.Location = New System.Drawing.Point(8, 392)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(600, 9)
        Me.RcDottedLine1.TabIndex = 8
        Me.RcDottedLine1.TabStop = False
        '
        'cboBank
        '
        Me.cboBank.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboBank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBank.Enabled = False
        Me.cboBank.fnSetDefaultTextColor = True
        Me.cboBank.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboBank.ItemHeight = 17
        Me.cboBank.Location = New System.Drawing.Point(248, 73)
        Me.cboBank.Name = "cboBank"
        Me.cboBank.Size = New System.Drawing.Size(128, 23)
        Me.cboBank.TabIndex = 25
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(0, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "환불 방법"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemo
        '
        Me.txtMemo.BackColor = System.Drawing.Color.White
        Me.txtMemo.ForeColor = System.Drawing.Color.Black
        Me.txtMemo.Location = New System.Drawing.Point(112, 105)
        Me.txtMemo.MaxLength = 200
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.SetBackColor = System.Drawing.Color.White
        Me.txtMemo.SetBackColorChange = True
        Me.txtMemo.SetEnterToTabTF = False
        Me.txtMemo.SetForeColor = System.Drawing.Color.Black
        Me.txtMemo.SetInputAutoComma = False
        Me.txtMemo.SetInputDecimalPoint = False
        Me.txtMemo.SetInputMinus = False
        Me.txtMemo.SetInputNumber = False
        Me.txtMemo.SetInputPlus = False
        Me.txtMemo.Size = New System.Drawing.Size(488, 23)
        Me.txtMemo.TabIndex = 29
        Me.txtMemo.TextDefault = ""
        '
        'cboPayMethod
        '
        Me.cboPayMethod.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboPayMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayMethod.fnSetDefaultTextColor = True
        Me.cboPayMethod.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboPayMethod.ItemHeight = 17
        Me.cboPayMethod.Location = New System.Drawing.Point(112, 73)
        Me.cboPayMethod.Name = "cboPayMethod"
        Me.cboPayMethod.Size = New System.Drawing.Size(128, 23)
        Me.cboPayMethod.TabIndex = 24
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(0, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 24)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "환불 메모"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(240, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 24)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "원"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(0, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "기본 공제"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSalePrice
        '
        Me.txtSalePrice.BackColor = System.Drawing.Color.White
        Me.txtSalePrice.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSalePrice.ForeColor = System.Drawing.Color.OrangeRed
        Me.txtSalePrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSalePrice.Location = New System.Drawing.Point(112, 9)
        Me.txtSalePrice.MaxLength = 10
        Me.txtSalePrice.Name = "txtSalePrice"
        Me.txtSalePrice.SetBackColor = System.Drawing.Color.White
        Me.txtSalePrice.SetBackColorChange = True
        Me.txtSalePrice.SetEnterToTabTF = False
        Me.txtSalePrice.SetForeColor = System.Drawing.Color.OrangeRed
        Me.txtSalePrice.SetInputAutoComma = True
        Me.txtSalePrice.SetInputDecimalPoint = False
        Me.txtSalePrice.SetInputMinus = False
        Me.txtSalePrice.SetInputNumber = True
        Me.txtSalePrice.SetInputPlus = False
        Me.txtSalePrice.Size = New System.Drawing.Size(128, 23)
        Me.txtSalePrice.TabIndex = 13
        Me.txtSalePrice.Text = "0"
        Me.txtSalePrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSalePrice.TextDefault = ""
        '
        'btnSale5per
        '
        Me.btnSale5per.BackColor = System.Drawing.Color.White
        Me.btnSale5per.ForeColor = System.Drawing.Color.Black
        Me.btnSale5per.Location = New System.Drawing.Point(288, 8)
        Me.btnSale5per.Name = "btnSale5per"
        Me.btnSale5per.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.LineGreen
        Me.btnSale5per.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSale5per.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSale5per.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSale5per.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSale5per.SetFocusMark = True
        Me.btnSale5per.SetImageXGap = -32
        Me.btnSale5per.SetImageYGap = 0
        Me.btnSale5per.SetLeftRounding = True
        Me.btnSale5per.SetOnOff = True
        Me.btnSale5per.SetRightRounding = True
        Me.btnSale5per.SetSubTextMode = False
        Me.btnSale5per.SetXGap = 0
        Me.btnSale5per.SetYGap = 0
        Me.btnSale5per.Size = New System.Drawing.Size(72, 24)
        Me.btnSale5per.TabIndex = 15
        Me.btnSale5per.Text = "5%"
        Me.btnSale5per.UseVisualStyleBackColor = False
        '
        'btnSale10per
        '
        Me.btnSale10per.BackColor = System.Drawing.Color.White
        Me.btnSale10per.ForeColor = System.Drawing.Color.Black
        Me.btnSale10per.Location = New System.Drawing.Point(368, 8)
        Me.btnSale10per.Name = "btnSale10per"
        Me.btnSale10per.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.LineGreen
        Me.btnSale10per.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSale10per.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSale10per.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSale10per.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSale10per.SetFocusMark = True
        Me.btnSale10per.SetImageXGap = -32
        Me.btnSale10per.SetImageYGap = 0
        Me.btnSale10per.SetLeftRounding = True
        Me.btnSale10per.SetOnOff = True
        Me.btnSale10per.SetRightRounding = True
        Me.btnSale10per.SetSubTextMode = False
        Me.btnSale10per.SetXGap = 0
        Me.btnSale10per.SetYGap = 0
        Me.btnSale10per.Size = New System.Drawing.Size(72, 24)
        Me.btnSale10per.TabIndex = 16
        Me.btnSale10per.Text = "10%"
        Me.btnSale10per.UseVisualStyleBackColor = False
        '
        'btnSale20per
        '
        Me.btnSale20per.BackColor = System.Drawing.Color.White
        Me.btnSale20per.ForeColor = System.Drawing.Color.Black
        Me.btnSale20per.Location = New System.Drawing.Point(448, 8)
        Me.btnSale20per.Name = "btnSale20per"
        Me.btnSale20per.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.LineGreen
        Me.btnSale20per.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSale20per.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSale20per.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSale20per.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSale20per.SetFocusMark = True
        Me.btnSale20per.SetImageXGap = -32
        Me.btnSale20per.SetImageYGap = 0
        Me.btnSale20per.SetLeftRounding = True
        Me.btnSale20per.SetOnOff = True
        Me.btnSale20per.SetRightRounding = True
        Me.btnSale20per.SetSubTextMode = False
        Me.btnSale20per.SetXGap = 0
        Me.btnSale20per.SetYGap = 0
        Me.btnSale20per.Size = New System.Drawing.Size(72, 24)
        Me.btnSale20per.TabIndex = 17
        Me.btnSale20per.Text = "20%"
        Me.btnSale20per.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(192, 40)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(416, 24)
        Me.Label13.TabIndex = 30
        Me.Label13.Text = "대상 프로그램을 선택하면 해당 결제 내역이 나타납니다"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(192, 184)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(416, 24)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "환불할 결제 내역을 체크하여 주세요"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUncollectSum
        '
        Me.txtUncollectSum.BackColor = System.Drawing.Color.Transparent
        Me.txtUncollectSum.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtUncollectSum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtUncollectSum.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtUncollectSum.Location = New System.Drawing.Point(120, 360)
        Me.txtUncollectSum.Name = "txtUncollectSum"
        Me.txtUncollectSum.Size = New System.Drawing.Size(128, 24)
        Me.txtUncollectSum.TabIndex = 33
        Me.txtUncollectSum.Text = "0"
        Me.txtUncollectSum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Location = New System.Drawing.Point(248, 360)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(32, 24)
        Me.Label15.TabIndex = 34
        Me.Label15.Text = "원"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label16.ForeColor = System.Drawing.Color.DimGray
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Location = New System.Drawing.Point(8, 360)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(104, 24)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "미납 합계"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSaleSum
        '
        Me.txtSaleSum.BackColor = System.Drawing.Color.Transparent
        Me.txtSaleSum.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSaleSum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtSaleSum.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtSaleSum.Location = New System.Drawing.Point(448, 360)
        Me.txtSaleSum.Name = "txtSaleSum"
        Me.txtSaleSum.Size = New System.Drawing.Size(128, 24)
        Me.txtSaleSum.TabIndex = 39
        Me.txtSaleSum.Text = "0"
        Me.txtSaleSum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.DimGray
        Me.Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Location = New System.Drawing.Point(576, 328)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(32, 24)
        Me.Label17.TabIndex = 40
        Me.Label17.Text = "원"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label18.ForeColor = System.Drawing.Color.DimGray
        Me.Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label18.Location = New System.Drawing.Point(336, 360)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(104, 24)
        Me.Label18.TabIndex = 38
        Me.Label18.Text = "할인 합계"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPaymentSum
        '
        Me.txtPaymentSum.BackColor = System.Drawing.Color.Transparent
        Me.txtPaymentSum.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPaymentSum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtPaymentSum.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtPaymentSum.Location = New System.Drawing.Point(448, 328)
        Me.txtPaymentSum.Name = "txtPaymentSum"
        Me.txtPaymentSum.Size = New System.Drawing.Size(128, 24)
        Me.txtPaymentSum.TabIndex = 36
        Me.txtPaymentSum.Text = "0"
        Me.txtPaymentSum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.ForeColor = System.Drawing.Color.DimGray
        Me.Label20.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label20.Location = New System.Drawing.Point(576, 360)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(32, 24)
        Me.Label20.TabIndex = 37
        Me.Label20.Text = "원"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label21.ForeColor = System.Drawing.Color.DimGray
        Me.Label21.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label21.Location = New System.Drawing.Point(336, 328)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(104, 24)
        Me.Label21.TabIndex = 35
        Me.Label21.Text = "납부 합계"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rcCalDay
        '
        Me.rcCalDay.BackColor = System.Drawing.Color.Transparent
        Me.rcCalDay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.rcCalDay.Checked = True
        Me.rcCalDay.Enabled = False
        Me.rcCalDay.fn3rdStatus = False
        Me.rcCalDay.fnChecked = True
        Me.rcCalDay.fnSelected = RiverControl.SS_SELECTED.ST_SELECTED
        Me.rcCalDay.fnSet3rdText = "Center"
        Me.rcCalDay.fnSet3rdValue = "1"
        Me.rcCalDay.fnSetOffText = "전액 환불"
        Me.rcCalDay.fnSetOffValue = "2"
        Me.rcCalDay.fnSetOnText = "일할 계산"
        Me.rcCalDay.fnSetOnValue = "0"
        Me.rcCalDay.Location = New System.Drawing.Point(296, 447)
        Me.rcCalDay.Name = "rcCalDay"
        Me.rcCalDay.Selected = RiverControl.SS_SELECTED.ST_SELECTED
        Me.rcCalDay.Size = New System.Drawing.Size(152, 24)
        Me.rcCalDay.TabIndex = 41
        '
        'rcCeiling
        '
        Me.rcCeiling.BackColor = System.Drawing.Color.Transparent
        Me.rcCeiling.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.rcCeiling.Checked = True
        Me.rcCeiling.Enabled = False
        Me.rcCeiling.fn3rdStatus = False
        Me.rcCeiling.fnChecked = True
        Me.rcCeiling.fnSelected = RiverControl.SS_SELECTED.ST_SELECTED
        Me.rcCeiling.fnSet3rdText = "Center"
        Me.rcCeiling.fnSet3rdValue = "1"
        Me.rcCeiling.fnSetOffText = "절사 안함"
        Me.rcCeiling.fnSetOffValue = "2"
        Me.rcCeiling.fnSetOnText = "천원 절사"
        Me.rcCeiling.fnSetOnValue = "0"
        Me.rcCeiling.Location = New System.Drawing.Point(456, 447)
        Me.rcCeiling.Name = "rcCeiling"
        Me.rcCeiling.Selected = RiverControl.SS_SELECTED.ST_SELECTED
        Me.rcCeiling.Size = New System.Drawing.Size(152, 24)
        Me.rcCeiling.TabIndex = 42
        '
        'btnSale30per
        '
        Me.btnSale30per.BackColor = System.Drawing.Color.White
        Me.btnSale30per.ForeColor = System.Drawing.Color.Black
        Me.btnSale30per.Location = New System.Drawing.Point(528, 8)
        Me.btnSale30per.Name = "btnSale30per"
        Me.btnSale30per.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.LineGreen
        Me.btnSale30per.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSale30per.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSale30per.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSale30per.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSale30per.SetFocusMark = True
        Me.btnSale30per.SetImageXGap = -32
        Me.btnSale30per.SetImageYGap = 0
        Me.btnSale30per.SetLeftRounding = True
        Me.btnSale30per.SetOnOff = True
        Me.btnSale30per.SetRightRounding = True
        Me.btnSale30per.SetSubTextMode = False
        Me.btnSale30per.SetXGap = 0
        Me.btnSale30per.SetYGap = 0
        Me.btnSale30per.Size = New System.Drawing.Size(72, 24)
        Me.btnSale30per.TabIndex = 43
        Me.btnSale30per.Text = "30%"
        Me.btnSale30per.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(0, 136)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 24)
        Me.Label9.TabIndex = 44
        Me.Label9.Text = "환불 옵션"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkPointDepositTF
        '
        Me.chkPointDepositTF.BackColor = System.Drawing.Color.Transparent
        Me.chkPointDepositTF.Checked = True
        Me.chkPointDepositTF.EventEnabled = True
        Me.chkPointDepositTF.fnGetText = "포인트 차감"
        Me.chkPointDepositTF.Location = New System.Drawing.Point(112, 137)
        Me.chkPointDepositTF.Name = "chkPointDepositTF"
        Me.chkPointDepositTF.Size = New System.Drawing.Size(112, 23)
        Me.chkPointDepositTF.TabIndex = 45
        '
        'chkLockerTF
        '
        Me.chkLockerTF.BackColor = System.Drawing.Color.Transparent
        Me.chkLockerTF.Checked = True
        Me.chkLockerTF.EventEnabled = True
        Me.chkLockerTF.fnGetText = "사물함 종료"
        Me.chkLockerTF.Location = New System.Drawing.Point(232, 137)
        Me.chkLockerTF.Name = "chkLockerTF"
        Me.chkLockerTF.Size = New System.Drawing.Size(112, 23)
        Me.chkLockerTF.TabIndex = 46
        '
        'chkWearTF
        '
        Me.chkWearTF.BackColor = System.Drawing.Color.Transparent
        Me.chkWearTF.Checked = True
        Me.chkWearTF.EventEnabled = True
        Me.chkWearTF.fnGetText = "운동복 종료"
        Me.chkWearTF.Location = New System.Drawing.Point(352, 137)
        Me.chkWearTF.Name = "chkWearTF"
        Me.chkWearTF.Size = New System.Drawing.Size(112, 23)
        Me.chkWearTF.TabIndex = 47
        '
        'pnlRefund
        '
        Me.pnlRefund.Controls.Add(Me.Label5)
        Me.pnlRefund.Controls.Add(Me.chkWearTF)
        Me.pnlRefund.Controls.Add(Me.txtRefundPrice)
        Me.pnlRefund.Controls.Add(Me.chkLockerTF)
        Me.pnlRefund.Controls.Add(Me.Label10)
        Me.pnlRefund.Controls.Add(Me.chkPointDepositTF)
        Me.pnlRefund.Controls.Add(Me.Label26)
        Me.pnlRefund.Controls.Add(Me.Label9)
        Me.pnlRefund.Controls.Add(Me.Label7)
        Me.pnlRefund.Controls.Add(Me.btnSale30per)
        Me.pnlRefund.Controls.Add(Me.cboPayMethod)
        Me.pnlRefund.Controls.Add(Me.txtMemo)
        Me.pnlRefund.Controls.Add(Me.Label3)
        Me.pnlRefund.Controls.Add(Me.cboBank)
        Me.pnlRefund.Controls.Add(Me.txtSalePrice)
        Me.pnlRefund.Controls.Add(Me.Label4)
        Me.pnlRefund.Controls.Add(Me.btnSale5per)
        Me.pnlRefund.Controls.Add(Me.btnSale10per)
        Me.pnlRefund.Controls.Add(Me.btnSale20per)
        Me.pnlRefund.Enabled = False
        Me.pnlRefund.Location = New System.Drawing.Point(8, 408)
        Me.pnlRefund.Name = "pnlRefund"
        Me.pnlRefund.Size = New System.Drawing.Size(600, 168)
        Me.pnlRefund.TabIndex = 48
        '
        'frmMemberRefund
        '
        Me.ClientSize = New System.Drawing.Size(632, 624)
        Me.DoubleBuffered = True
        Me.Name = "frmMemberRefund"
        Me.Text = "회원 환불"
        Me.pnlMain.ResumeLayout(False)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRefund.ResumeLayout(False)
        Me.pnlRefund.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lvMemberProgram As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvMemberPayment As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents RcDottedLine1 As RiverControl.rcDottedLine
    Friend WithEvents txtAllSum As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtRefundPrice As RiverControl.RiverTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMemo As RiverControl.RiverTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnSale20per As RiverControl.RiverButton
    Friend WithEvents btnSale10per As RiverControl.RiverButton
    Friend WithEvents btnSale5per As RiverControl.RiverButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSalePrice As RiverControl.RiverTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtUncollectSum As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtSaleSum As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtPaymentSum As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents rcCeiling As RiverControl.rcSwitch
    Friend WithEvents rcCalDay As RiverControl.rcSwitch
    Friend WithEvents btnSale30per As RiverControl.RiverButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkWearTF As RiverControl.rcCheckBox
    Friend WithEvents chkLockerTF As RiverControl.rcCheckBox
    Friend WithEvents chkPointDepositTF As RiverControl.rcCheckBox
    Friend WithEvents pnlRefund As System.Windows.Forms.Panel
    Friend WithEvents cboBank As RiverControl.RiverCombo
    Friend WithEvents cboPayMethod As RiverControl.RiverCombo
End Class
