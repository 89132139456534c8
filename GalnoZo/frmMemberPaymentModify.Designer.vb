<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberPaymentModify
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
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cboPayMethod = New RiverControl.RiverCombo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtEtcMemo = New RiverControl.RiverTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPayPrice = New RiverControl.RiverTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtpPayDate = New System.Windows.Forms.DateTimePicker()
        Me.txtPayName = New System.Windows.Forms.Label()
        Me.txtSalePrice = New RiverControl.RiverTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtUnPayPrice = New RiverControl.RiverTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblUnPayPrice = New System.Windows.Forms.Label()
        Me.lblSalePrice = New System.Windows.Forms.Label()
        Me.lblPayPrice = New System.Windows.Forms.Label()
        Me.cboPaymentUserName = New RiverControl.RiverCombo()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cboBank = New RiverControl.RiverCombo()
        Me.chkCashReceiptTF = New RiverControl.rcCheckBox()
        Me.txtPgName = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.btneReceiptView = New RiverControl.RiverButton()
        Me.txteReceiptCode = New RiverControl.RiverTextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboCreditInstall = New RiverControl.RiverCombo()
        Me.dtpPayTime = New System.Windows.Forms.DateTimePicker()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(344, 440)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(248, 440)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.dtpPayTime)
        Me.pnlMain.Controls.Add(Me.cboCreditInstall)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.btneReceiptView)
        Me.pnlMain.Controls.Add(Me.txteReceiptCode)
        Me.pnlMain.Controls.Add(Me.Label20)
        Me.pnlMain.Controls.Add(Me.Label19)
        Me.pnlMain.Controls.Add(Me.txtPgName)
        Me.pnlMain.Controls.Add(Me.Label24)
        Me.pnlMain.Controls.Add(Me.chkCashReceiptTF)
        Me.pnlMain.Controls.Add(Me.cboBank)
        Me.pnlMain.Controls.Add(Me.cboPaymentUserName)
        Me.pnlMain.Controls.Add(Me.Label16)
        Me.pnlMain.Controls.Add(Me.lblUnPayPrice)
        Me.pnlMain.Controls.Add(Me.lblSalePrice)
        Me.pnlMain.Controls.Add(Me.lblPayPrice)
        Me.pnlMain.Controls.Add(Me.txtUnPayPrice)
        Me.pnlMain.Controls.Add(Me.Label15)
        Me.pnlMain.Controls.Add(Me.txtSalePrice)
        Me.pnlMain.Controls.Add(Me.Label13)
        Me.pnlMain.Controls.Add(Me.txtPayName)
        Me.pnlMain.Controls.Add(Me.dtpPayDate)
        Me.pnlMain.Controls.Add(Me.Label6)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.txtPayPrice)
        Me.pnlMain.Controls.Add(Me.txtEtcMemo)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.cboPayMethod)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(424, 424)
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(376, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "납부 내역 수정"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPayMethod
        '
        Me.cboPayMethod.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboPayMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayMethod.fnSetDefaultTextColor = True
        Me.cboPayMethod.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboPayMethod.ItemHeight = 17
        Me.cboPayMethod.Location = New System.Drawing.Point(120, 169)
        Me.cboPayMethod.Name = "cboPayMethod"
        Me.cboPayMethod.Size = New System.Drawing.Size(144, 23)
        Me.cboPayMethod.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 168)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "납부 방법"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEtcMemo
        '
        Me.txtEtcMemo.BackColor = System.Drawing.Color.White
        Me.txtEtcMemo.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtEtcMemo.ForeColor = System.Drawing.Color.Black
        Me.txtEtcMemo.Location = New System.Drawing.Point(120, 295)
        Me.txtEtcMemo.MaxLength = 200
        Me.txtEtcMemo.Name = "txtEtcMemo"
        Me.txtEtcMemo.SetBackColor = System.Drawing.Color.White
        Me.txtEtcMemo.SetBackColorChange = True
        Me.txtEtcMemo.SetEnterToTabTF = False
        Me.txtEtcMemo.SetForeColor = System.Drawing.Color.Black
        Me.txtEtcMemo.SetInputAutoComma = False
        Me.txtEtcMemo.SetInputDecimalPoint = False
        Me.txtEtcMemo.SetInputMinus = False
        Me.txtEtcMemo.SetInputNumber = False
        Me.txtEtcMemo.SetInputPlus = False
        Me.txtEtcMemo.Size = New System.Drawing.Size(296, 23)
        Me.txtEtcMemo.TabIndex = 19
        Me.txtEtcMemo.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 294)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "납부 메모"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "납부 금액"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayPrice
        '
        Me.txtPayPrice.BackColor = System.Drawing.Color.White
        Me.txtPayPrice.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPayPrice.ForeColor = System.Drawing.Color.Black
        Me.txtPayPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPayPrice.Location = New System.Drawing.Point(120, 105)
        Me.txtPayPrice.MaxLength = 10
        Me.txtPayPrice.Name = "txtPayPrice"
        Me.txtPayPrice.SetBackColor = System.Drawing.Color.White
        Me.txtPayPrice.SetBackColorChange = True
        Me.txtPayPrice.SetEnterToTabTF = False
        Me.txtPayPrice.SetForeColor = System.Drawing.Color.Black
        Me.txtPayPrice.SetInputAutoComma = True
        Me.txtPayPrice.SetInputDecimalPoint = False
        Me.txtPayPrice.SetInputMinus = True
        Me.txtPayPrice.SetInputNumber = True
        Me.txtPayPrice.SetInputPlus = False
        Me.txtPayPrice.Size = New System.Drawing.Size(144, 23)
        Me.txtPayPrice.TabIndex = 7
        Me.txtPayPrice.Text = "0"
        Me.txtPayPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPayPrice.TextDefault = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "내역"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(8, 232)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 24)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "납부 일자"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpPayDate
        '
        Me.dtpPayDate.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpPayDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPayDate.Location = New System.Drawing.Point(120, 233)
        Me.dtpPayDate.Name = "dtpPayDate"
        Me.dtpPayDate.Size = New System.Drawing.Size(144, 23)
        Me.dtpPayDate.TabIndex = 16
        '
        'txtPayName
        '
        Me.txtPayName.BackColor = System.Drawing.Color.Transparent
        Me.txtPayName.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPayName.ForeColor = System.Drawing.Color.Black
        Me.txtPayName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtPayName.Location = New System.Drawing.Point(120, 41)
        Me.txtPayName.Name = "txtPayName"
        Me.txtPayName.Size = New System.Drawing.Size(296, 23)
        Me.txtPayName.TabIndex = 2
        Me.txtPayName.Text = " [내역]"
        Me.txtPayName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSalePrice
        '
        Me.txtSalePrice.BackColor = System.Drawing.Color.White
        Me.txtSalePrice.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSalePrice.ForeColor = System.Drawing.Color.Black
        Me.txtSalePrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSalePrice.Location = New System.Drawing.Point(120, 73)
        Me.txtSalePrice.MaxLength = 10
        Me.txtSalePrice.Name = "txtSalePrice"
        Me.txtSalePrice.SetBackColor = System.Drawing.Color.White
        Me.txtSalePrice.SetBackColorChange = True
        Me.txtSalePrice.SetEnterToTabTF = False
        Me.txtSalePrice.SetForeColor = System.Drawing.Color.Black
        Me.txtSalePrice.SetInputAutoComma = True
        Me.txtSalePrice.SetInputDecimalPoint = False
        Me.txtSalePrice.SetInputMinus = True
        Me.txtSalePrice.SetInputNumber = True
        Me.txtSalePrice.SetInputPlus = False
        Me.txtSalePrice.Size = New System.Drawing.Size(144, 23)
        Me.txtSalePrice.TabIndex = 4
        Me.txtSalePrice.Text = "0"
        Me.txtSalePrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSalePrice.TextDefault = ""
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label13.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(8, 72)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 24)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "할인 금액"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUnPayPrice
        '
        Me.txtUnPayPrice.BackColor = System.Drawing.Color.White
        Me.txtUnPayPrice.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtUnPayPrice.ForeColor = System.Drawing.Color.Black
        Me.txtUnPayPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUnPayPrice.Location = New System.Drawing.Point(120, 137)
        Me.txtUnPayPrice.MaxLength = 10
        Me.txtUnPayPrice.Name = "txtUnPayPrice"
        Me.txtUnPayPrice.SetBackColor = System.Drawing.Color.White
        Me.txtUnPayPrice.SetBackColorChange = True
        Me.txtUnPayPrice.SetEnterToTabTF = False
        Me.txtUnPayPrice.SetForeColor = System.Drawing.Color.Black
        Me.txtUnPayPrice.SetInputAutoComma = True
        Me.txtUnPayPrice.SetInputDecimalPoint = False
        Me.txtUnPayPrice.SetInputMinus = True
        Me.txtUnPayPrice.SetInputNumber = True
        Me.txtUnPayPrice.SetInputPlus = False
        Me.txtUnPayPrice.Size = New System.Drawing.Size(144, 23)
        Me.txtUnPayPrice.TabIndex = 10
        Me.txtUnPayPrice.Text = "0"
        Me.txtUnPayPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtUnPayPrice.TextDefault = ""
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label15.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Location = New System.Drawing.Point(8, 136)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(104, 24)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "미납 금액"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnPayPrice
        '
        Me.lblUnPayPrice.BackColor = System.Drawing.Color.Transparent
        Me.lblUnPayPrice.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblUnPayPrice.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblUnPayPrice.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUnPayPrice.Location = New System.Drawing.Point(272, 137)
        Me.lblUnPayPrice.Name = "lblUnPayPrice"
        Me.lblUnPayPrice.Size = New System.Drawing.Size(104, 23)
        Me.lblUnPayPrice.TabIndex = 11
        Me.lblUnPayPrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSalePrice
        '
        Me.lblSalePrice.BackColor = System.Drawing.Color.Transparent
        Me.lblSalePrice.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSalePrice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblSalePrice.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSalePrice.Location = New System.Drawing.Point(272, 73)
        Me.lblSalePrice.Name = "lblSalePrice"
        Me.lblSalePrice.Size = New System.Drawing.Size(104, 23)
        Me.lblSalePrice.TabIndex = 5
        Me.lblSalePrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPayPrice
        '
        Me.lblPayPrice.BackColor = System.Drawing.Color.Transparent
        Me.lblPayPrice.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblPayPrice.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblPayPrice.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPayPrice.Location = New System.Drawing.Point(272, 105)
        Me.lblPayPrice.Name = "lblPayPrice"
        Me.lblPayPrice.Size = New System.Drawing.Size(104, 23)
        Me.lblPayPrice.TabIndex = 8
        Me.lblPayPrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPaymentUserName
        '
        Me.cboPaymentUserName.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboPaymentUserName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPaymentUserName.fnSetDefaultTextColor = True
        Me.cboPaymentUserName.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboPaymentUserName.ItemHeight = 17
        Me.cboPaymentUserName.Location = New System.Drawing.Point(120, 264)
        Me.cboPaymentUserName.Name = "cboPaymentUserName"
        Me.cboPaymentUserName.Size = New System.Drawing.Size(144, 23)
        Me.cboPaymentUserName.TabIndex = 21
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label16.ForeColor = System.Drawing.Color.DimGray
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Location = New System.Drawing.Point(8, 263)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(104, 24)
        Me.Label16.TabIndex = 20
        Me.Label16.Text = "수납자"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboBank
        '
        Me.cboBank.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboBank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBank.Enabled = False
        Me.cboBank.fnSetDefaultTextColor = True
        Me.cboBank.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboBank.ItemHeight = 17
        Me.cboBank.Location = New System.Drawing.Point(120, 200)
        Me.cboBank.Name = "cboBank"
        Me.cboBank.Size = New System.Drawing.Size(144, 23)
        Me.cboBank.TabIndex = 14
        '
        'chkCashReceiptTF
        '
        Me.chkCashReceiptTF.BackColor = System.Drawing.Color.Transparent
        Me.chkCashReceiptTF.Checked = False
        Me.chkCashReceiptTF.EventEnabled = True
        Me.chkCashReceiptTF.fnGetText = "현금영수증"
        Me.chkCashReceiptTF.Location = New System.Drawing.Point(120, 360)
        Me.chkCashReceiptTF.Name = "chkCashReceiptTF"
        Me.chkCashReceiptTF.Size = New System.Drawing.Size(112, 23)
        Me.chkCashReceiptTF.TabIndex = 17
        '
        'txtPgName
        '
        Me.txtPgName.BackColor = System.Drawing.Color.Transparent
        Me.txtPgName.ForeColor = System.Drawing.Color.MediumSeaGreen
        Me.txtPgName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtPgName.Location = New System.Drawing.Point(120, 328)
        Me.txtPgName.Name = "txtPgName"
        Me.txtPgName.Size = New System.Drawing.Size(296, 24)
        Me.txtPgName.TabIndex = 59
        Me.txtPgName.Text = "결제 모듈"
        Me.txtPgName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label24.ForeColor = System.Drawing.Color.DimGray
        Me.Label24.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label24.Location = New System.Drawing.Point(8, 328)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(104, 24)
        Me.Label24.TabIndex = 58
        Me.Label24.Text = "결제 모듈"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label19.Location = New System.Drawing.Point(8, 360)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(104, 24)
        Me.Label19.TabIndex = 60
        Me.Label19.Text = "영수증"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btneReceiptView
        '
        Me.btneReceiptView.BackColor = System.Drawing.Color.White
        Me.btneReceiptView.ForeColor = System.Drawing.Color.Black
        Me.btneReceiptView.Location = New System.Drawing.Point(272, 392)
        Me.btneReceiptView.Name = "btneReceiptView"
        Me.btneReceiptView.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Flat3
        Me.btneReceiptView.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btneReceiptView.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btneReceiptView.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btneReceiptView.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btneReceiptView.SetFocusMark = True
        Me.btneReceiptView.SetImageXGap = 0
        Me.btneReceiptView.SetImageYGap = 0
        Me.btneReceiptView.SetLeftRounding = True
        Me.btneReceiptView.SetOnOff = True
        Me.btneReceiptView.SetRightRounding = True
        Me.btneReceiptView.SetSubTextMode = False
        Me.btneReceiptView.SetXGap = 0
        Me.btneReceiptView.SetYGap = 0
        Me.btneReceiptView.Size = New System.Drawing.Size(144, 24)
        Me.btneReceiptView.TabIndex = 64
        Me.btneReceiptView.Text = "전자영수증 보기"
        Me.btneReceiptView.UseVisualStyleBackColor = False
        '
        'txteReceiptCode
        '
        Me.txteReceiptCode.BackColor = System.Drawing.Color.White
        Me.txteReceiptCode.Enabled = False
        Me.txteReceiptCode.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txteReceiptCode.ForeColor = System.Drawing.Color.Black
        Me.txteReceiptCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txteReceiptCode.Location = New System.Drawing.Point(120, 392)
        Me.txteReceiptCode.MaxLength = 10
        Me.txteReceiptCode.Name = "txteReceiptCode"
        Me.txteReceiptCode.SetBackColor = System.Drawing.Color.White
        Me.txteReceiptCode.SetBackColorChange = True
        Me.txteReceiptCode.SetEnterToTabTF = False
        Me.txteReceiptCode.SetForeColor = System.Drawing.Color.Black
        Me.txteReceiptCode.SetInputAutoComma = True
        Me.txteReceiptCode.SetInputDecimalPoint = False
        Me.txteReceiptCode.SetInputMinus = False
        Me.txteReceiptCode.SetInputNumber = True
        Me.txteReceiptCode.SetInputPlus = False
        Me.txteReceiptCode.Size = New System.Drawing.Size(144, 25)
        Me.txteReceiptCode.TabIndex = 62
        Me.txteReceiptCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txteReceiptCode.TextDefault = ""
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label20.ForeColor = System.Drawing.Color.DimGray
        Me.Label20.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label20.Location = New System.Drawing.Point(8, 392)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(104, 24)
        Me.Label20.TabIndex = 61
        Me.Label20.Text = "전자영수증"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 200)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 65
        Me.Label3.Text = "금융 기관"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCreditInstall
        '
        Me.cboCreditInstall.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboCreditInstall.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCreditInstall.Enabled = False
        Me.cboCreditInstall.fnSetDefaultTextColor = True
        Me.cboCreditInstall.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboCreditInstall.ItemHeight = 17
        Me.cboCreditInstall.Location = New System.Drawing.Point(272, 200)
        Me.cboCreditInstall.Name = "cboCreditInstall"
        Me.cboCreditInstall.Size = New System.Drawing.Size(144, 23)
        Me.cboCreditInstall.TabIndex = 66
        '
        'dtpPayTime
        '
        Me.dtpPayTime.CustomFormat = "HH:mm"
        Me.dtpPayTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPayTime.Location = New System.Drawing.Point(272, 233)
        Me.dtpPayTime.Name = "dtpPayTime"
        Me.dtpPayTime.ShowUpDown = True
        Me.dtpPayTime.Size = New System.Drawing.Size(144, 23)
        Me.dtpPayTime.TabIndex = 67
        '
        'frmMemberPaymentModify
        '
        Me.ClientSize = New System.Drawing.Size(440, 472)
        Me.DoubleBuffered = True
        Me.Name = "frmMemberPaymentModify"
        Me.Text = "납부 내역 수정"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label14 As Label
    Friend WithEvents dtpPayDate As DateTimePicker
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txtPayPrice As RiverControl.RiverTextBox
    Friend WithEvents txtEtcMemo As RiverControl.RiverTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents cboPayMethod As RiverControl.RiverCombo
    Friend WithEvents Label1 As Label
    Friend WithEvents txtPayName As Label
    Friend WithEvents txtUnPayPrice As RiverControl.RiverTextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents txtSalePrice As RiverControl.RiverTextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents lblUnPayPrice As Label
    Friend WithEvents lblSalePrice As Label
    Friend WithEvents lblPayPrice As Label
    Friend WithEvents cboPaymentUserName As RiverControl.RiverCombo
    Friend WithEvents Label16 As Label
    Friend WithEvents cboBank As RiverControl.RiverCombo
    Friend WithEvents chkCashReceiptTF As RiverControl.rcCheckBox
    Friend WithEvents txtPgName As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents btneReceiptView As RiverControl.RiverButton
    Friend WithEvents txteReceiptCode As RiverControl.RiverTextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents cboCreditInstall As RiverControl.RiverCombo
    Friend WithEvents dtpPayTime As DateTimePicker
End Class
