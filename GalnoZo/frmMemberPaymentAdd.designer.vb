<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberPaymentAdd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemberPaymentAdd))
        Me.txtUnPayPrice = New RiverControl.RiverTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtProductPoint = New RiverControl.RiverTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtMemberUsePoint = New RiverControl.RiverTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtMemo = New RiverControl.RiverTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtpPayDate = New System.Windows.Forms.DateTimePicker()
        Me.pnlPayment = New RiverControl.RiverPanel()
        Me.btnPayMethod4 = New RiverControl.RiverButton()
        Me.btnPayMethod3 = New RiverControl.RiverButton()
        Me.btnPayMethod2 = New RiverControl.RiverButton()
        Me.btnPayMethod1 = New RiverControl.RiverButton()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.cboCreditInstall = New RiverControl.RiverCombo()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.chkPrintTF = New RiverControl.rcCheckBox()
        Me.cboCashReceiptConsumer = New RiverControl.RiverCombo()
        Me.cboBank = New RiverControl.RiverCombo()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtPayPrice = New System.Windows.Forms.Label()
        Me.txtSalePrice = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.chkSmsTF = New RiverControl.rcCheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chkCashReceiptTF = New RiverControl.rcCheckBox()
        Me.chkPointUseTF = New RiverControl.rcCheckBox()
        Me.chkPointDepositTF = New RiverControl.rcCheckBox()
        Me.cboPaymentUserName = New RiverControl.RiverCombo()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtMemberName = New System.Windows.Forms.Label()
        Me.txtMemberPoint = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtPriceSum = New System.Windows.Forms.Label()
        Me.nudLimitCount = New System.Windows.Forms.NumericUpDown()
        Me.txtProductPrice = New RiverControl.RiverTextBox()
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblProductType = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cboMemberProgram = New RiverControl.RiverCombo()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cboMemberLocker = New RiverControl.RiverCombo()
        Me.cboMemberWear = New RiverControl.RiverCombo()
        Me.cboDiscount = New RiverControl.RiverCombo()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.RcDottedLine2 = New RiverControl.rcDottedLine()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkLimitCount = New RiverControl.rcCheckBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtMobile = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtMemberNo = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtNickName = New System.Windows.Forms.Label()
        Me.pnlProcessing = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.TimerInnoPay = New System.Windows.Forms.Timer(Me.components)
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPayment.SuspendLayout()
        CType(Me.nudLimitCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlProcessing.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(648, 488)
        Me.btnCancel.TabIndex = 3
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(552, 488)
        Me.btnOk.TabIndex = 2
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.Label33)
        Me.pnlMain.Controls.Add(Me.txtNickName)
        Me.pnlMain.Controls.Add(Me.Label31)
        Me.pnlMain.Controls.Add(Me.txtMemberNo)
        Me.pnlMain.Controls.Add(Me.Label29)
        Me.pnlMain.Controls.Add(Me.txtMobile)
        Me.pnlMain.Controls.Add(Me.chkLimitCount)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.RcDottedLine2)
        Me.pnlMain.Controls.Add(Me.cboDiscount)
        Me.pnlMain.Controls.Add(Me.Label21)
        Me.pnlMain.Controls.Add(Me.cboMemberWear)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.cboMemberLocker)
        Me.pnlMain.Controls.Add(Me.Label9)
        Me.pnlMain.Controls.Add(Me.txtMemberPoint)
        Me.pnlMain.Controls.Add(Me.Label20)
        Me.pnlMain.Controls.Add(Me.txtMemberName)
        Me.pnlMain.Controls.Add(Me.txtProductPrice)
        Me.pnlMain.Controls.Add(Me.nudLimitCount)
        Me.pnlMain.Controls.Add(Me.dtpEndDate)
        Me.pnlMain.Controls.Add(Me.Label17)
        Me.pnlMain.Controls.Add(Me.lblProductType)
        Me.pnlMain.Controls.Add(Me.Label15)
        Me.pnlMain.Controls.Add(Me.txtPriceSum)
        Me.pnlMain.Controls.Add(Me.cboMemberProgram)
        Me.pnlMain.Controls.Add(Me.Label16)
        Me.pnlMain.Controls.Add(Me.Label18)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Size = New System.Drawing.Size(320, 472)
        '
        'txtUnPayPrice
        '
        Me.txtUnPayPrice.BackColor = System.Drawing.Color.White
        Me.txtUnPayPrice.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtUnPayPrice.ForeColor = System.Drawing.Color.DodgerBlue
        Me.txtUnPayPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUnPayPrice.Location = New System.Drawing.Point(112, 137)
        Me.txtUnPayPrice.MaxLength = 10
        Me.txtUnPayPrice.Name = "txtUnPayPrice"
        Me.txtUnPayPrice.SetBackColor = System.Drawing.Color.White
        Me.txtUnPayPrice.SetBackColorChange = True
        Me.txtUnPayPrice.SetEnterToTabTF = False
        Me.txtUnPayPrice.SetForeColor = System.Drawing.Color.DodgerBlue
        Me.txtUnPayPrice.SetInputAutoComma = True
        Me.txtUnPayPrice.SetInputDecimalPoint = False
        Me.txtUnPayPrice.SetInputMinus = False
        Me.txtUnPayPrice.SetInputNumber = True
        Me.txtUnPayPrice.SetInputPlus = False
        Me.txtUnPayPrice.Size = New System.Drawing.Size(136, 23)
        Me.txtUnPayPrice.TabIndex = 11
        Me.txtUnPayPrice.Text = "0"
        Me.txtUnPayPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtUnPayPrice.TextDefault = ""
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Location = New System.Drawing.Point(8, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 24)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "포인트 사용"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 439)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 24)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "할인 후 합계"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 216)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 24)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "납부 방법"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label14.Text = "납부 등록"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcDottedLine1
        '
        Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine1.Location = New System.Drawing.Point(8, 200)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(384, 9)
        Me.RcDottedLine1.TabIndex = 16
        Me.RcDottedLine1.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 24)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "적립 포인트"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtProductPoint
        '
        Me.txtProductPoint.BackColor = System.Drawing.Color.White
        Me.txtProductPoint.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtProductPoint.ForeColor = System.Drawing.Color.Black
        Me.txtProductPoint.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtProductPoint.Location = New System.Drawing.Point(112, 41)
        Me.txtProductPoint.MaxLength = 10
        Me.txtProductPoint.Name = "txtProductPoint"
        Me.txtProductPoint.ReadOnly = True
        Me.txtProductPoint.SetBackColor = System.Drawing.Color.White
        Me.txtProductPoint.SetBackColorChange = True
        Me.txtProductPoint.SetEnterToTabTF = False
        Me.txtProductPoint.SetForeColor = System.Drawing.Color.Black
        Me.txtProductPoint.SetInputAutoComma = True
        Me.txtProductPoint.SetInputDecimalPoint = False
        Me.txtProductPoint.SetInputMinus = False
        Me.txtProductPoint.SetInputNumber = True
        Me.txtProductPoint.SetInputPlus = False
        Me.txtProductPoint.Size = New System.Drawing.Size(136, 23)
        Me.txtProductPoint.TabIndex = 2
        Me.txtProductPoint.Text = "0"
        Me.txtProductPoint.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtProductPoint.TextDefault = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 168)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 24)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "포인트"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemberUsePoint
        '
        Me.txtMemberUsePoint.BackColor = System.Drawing.Color.White
        Me.txtMemberUsePoint.Enabled = False
        Me.txtMemberUsePoint.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberUsePoint.ForeColor = System.Drawing.Color.Black
        Me.txtMemberUsePoint.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMemberUsePoint.Location = New System.Drawing.Point(112, 73)
        Me.txtMemberUsePoint.MaxLength = 10
        Me.txtMemberUsePoint.Name = "txtMemberUsePoint"
        Me.txtMemberUsePoint.SetBackColor = System.Drawing.Color.White
        Me.txtMemberUsePoint.SetBackColorChange = True
        Me.txtMemberUsePoint.SetEnterToTabTF = False
        Me.txtMemberUsePoint.SetForeColor = System.Drawing.Color.Black
        Me.txtMemberUsePoint.SetInputAutoComma = True
        Me.txtMemberUsePoint.SetInputDecimalPoint = False
        Me.txtMemberUsePoint.SetInputMinus = False
        Me.txtMemberUsePoint.SetInputNumber = True
        Me.txtMemberUsePoint.SetInputPlus = False
        Me.txtMemberUsePoint.Size = New System.Drawing.Size(136, 23)
        Me.txtMemberUsePoint.TabIndex = 5
        Me.txtMemberUsePoint.Text = "0"
        Me.txtMemberUsePoint.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtMemberUsePoint.TextDefault = ""
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(8, 344)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 24)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "납부 메모"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemo
        '
        Me.txtMemo.BackColor = System.Drawing.Color.White
        Me.txtMemo.ForeColor = System.Drawing.Color.Black
        Me.txtMemo.Location = New System.Drawing.Point(112, 345)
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
        Me.txtMemo.Size = New System.Drawing.Size(280, 23)
        Me.txtMemo.TabIndex = 24
        Me.txtMemo.TextDefault = ""
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(8, 280)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 24)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "납부 일자"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpPayDate
        '
        Me.dtpPayDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpPayDate.Location = New System.Drawing.Point(112, 281)
        Me.dtpPayDate.Name = "dtpPayDate"
        Me.dtpPayDate.Size = New System.Drawing.Size(136, 23)
        Me.dtpPayDate.TabIndex = 21
        '
        'pnlPayment
        '
        Me.pnlPayment.Controls.Add(Me.btnPayMethod4)
        Me.pnlPayment.Controls.Add(Me.btnPayMethod3)
        Me.pnlPayment.Controls.Add(Me.btnPayMethod2)
        Me.pnlPayment.Controls.Add(Me.btnPayMethod1)
        Me.pnlPayment.Controls.Add(Me.Label28)
        Me.pnlPayment.Controls.Add(Me.Label7)
        Me.pnlPayment.Controls.Add(Me.txtMemo)
        Me.pnlPayment.Controls.Add(Me.cboCreditInstall)
        Me.pnlPayment.Controls.Add(Me.Label27)
        Me.pnlPayment.Controls.Add(Me.chkPrintTF)
        Me.pnlPayment.Controls.Add(Me.cboCashReceiptConsumer)
        Me.pnlPayment.Controls.Add(Me.cboBank)
        Me.pnlPayment.Controls.Add(Me.Label19)
        Me.pnlPayment.Controls.Add(Me.txtPayPrice)
        Me.pnlPayment.Controls.Add(Me.txtSalePrice)
        Me.pnlPayment.Controls.Add(Me.Label26)
        Me.pnlPayment.Controls.Add(Me.Label25)
        Me.pnlPayment.Controls.Add(Me.Label24)
        Me.pnlPayment.Controls.Add(Me.Label23)
        Me.pnlPayment.Controls.Add(Me.chkSmsTF)
        Me.pnlPayment.Controls.Add(Me.Label22)
        Me.pnlPayment.Controls.Add(Me.Label8)
        Me.pnlPayment.Controls.Add(Me.chkCashReceiptTF)
        Me.pnlPayment.Controls.Add(Me.chkPointUseTF)
        Me.pnlPayment.Controls.Add(Me.chkPointDepositTF)
        Me.pnlPayment.Controls.Add(Me.cboPaymentUserName)
        Me.pnlPayment.Controls.Add(Me.Label13)
        Me.pnlPayment.Controls.Add(Me.Label11)
        Me.pnlPayment.Controls.Add(Me.Label12)
        Me.pnlPayment.Controls.Add(Me.Label10)
        Me.pnlPayment.Controls.Add(Me.RcDottedLine1)
        Me.pnlPayment.Controls.Add(Me.dtpPayDate)
        Me.pnlPayment.Controls.Add(Me.Label6)
        Me.pnlPayment.Controls.Add(Me.txtUnPayPrice)
        Me.pnlPayment.Controls.Add(Me.Label2)
        Me.pnlPayment.Controls.Add(Me.txtProductPoint)
        Me.pnlPayment.Controls.Add(Me.txtMemberUsePoint)
        Me.pnlPayment.Controls.Add(Me.Label1)
        Me.pnlPayment.fnSetDiameter = 0
        Me.pnlPayment.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlPayment.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlPayment.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlPayment.Location = New System.Drawing.Point(336, 8)
        Me.pnlPayment.Name = "pnlPayment"
        Me.pnlPayment.Size = New System.Drawing.Size(400, 472)
        Me.pnlPayment.TabIndex = 1
        '
        'btnPayMethod4
        '
        Me.btnPayMethod4.ForeColor = System.Drawing.Color.White
        Me.btnPayMethod4.Location = New System.Drawing.Point(328, 216)
        Me.btnPayMethod4.Name = "btnPayMethod4"
        Me.btnPayMethod4.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue_Change
        Me.btnPayMethod4.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPayMethod4.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPayMethod4.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPayMethod4.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPayMethod4.SetFocusMark = True
        Me.btnPayMethod4.SetImageXGap = 0
        Me.btnPayMethod4.SetImageYGap = 0
        Me.btnPayMethod4.SetLeftRounding = True
        Me.btnPayMethod4.SetOnOff = False
        Me.btnPayMethod4.SetRightRounding = True
        Me.btnPayMethod4.SetSubTextMode = False
        Me.btnPayMethod4.SetXGap = 0
        Me.btnPayMethod4.SetYGap = 0
        Me.btnPayMethod4.Size = New System.Drawing.Size(64, 24)
        Me.btnPayMethod4.TabIndex = 67
        Me.btnPayMethod4.Text = "기타"
        Me.btnPayMethod4.UseVisualStyleBackColor = True
        '
        'btnPayMethod3
        '
        Me.btnPayMethod3.ForeColor = System.Drawing.Color.White
        Me.btnPayMethod3.Location = New System.Drawing.Point(256, 216)
        Me.btnPayMethod3.Name = "btnPayMethod3"
        Me.btnPayMethod3.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue_Change
        Me.btnPayMethod3.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPayMethod3.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPayMethod3.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPayMethod3.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPayMethod3.SetFocusMark = True
        Me.btnPayMethod3.SetImageXGap = 0
        Me.btnPayMethod3.SetImageYGap = 0
        Me.btnPayMethod3.SetLeftRounding = True
        Me.btnPayMethod3.SetOnOff = False
        Me.btnPayMethod3.SetRightRounding = True
        Me.btnPayMethod3.SetSubTextMode = False
        Me.btnPayMethod3.SetXGap = 0
        Me.btnPayMethod3.SetYGap = 0
        Me.btnPayMethod3.Size = New System.Drawing.Size(64, 24)
        Me.btnPayMethod3.TabIndex = 66
        Me.btnPayMethod3.Text = "무통장"
        Me.btnPayMethod3.UseVisualStyleBackColor = True
        '
        'btnPayMethod2
        '
        Me.btnPayMethod2.ForeColor = System.Drawing.Color.White
        Me.btnPayMethod2.Location = New System.Drawing.Point(184, 216)
        Me.btnPayMethod2.Name = "btnPayMethod2"
        Me.btnPayMethod2.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue_Change
        Me.btnPayMethod2.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPayMethod2.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPayMethod2.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPayMethod2.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPayMethod2.SetFocusMark = True
        Me.btnPayMethod2.SetImageXGap = 0
        Me.btnPayMethod2.SetImageYGap = 0
        Me.btnPayMethod2.SetLeftRounding = True
        Me.btnPayMethod2.SetOnOff = False
        Me.btnPayMethod2.SetRightRounding = True
        Me.btnPayMethod2.SetSubTextMode = False
        Me.btnPayMethod2.SetXGap = 0
        Me.btnPayMethod2.SetYGap = 0
        Me.btnPayMethod2.Size = New System.Drawing.Size(64, 24)
        Me.btnPayMethod2.TabIndex = 65
        Me.btnPayMethod2.Text = "카드"
        Me.btnPayMethod2.UseVisualStyleBackColor = True
        '
        'btnPayMethod1
        '
        Me.btnPayMethod1.ForeColor = System.Drawing.Color.White
        Me.btnPayMethod1.Location = New System.Drawing.Point(112, 216)
        Me.btnPayMethod1.Name = "btnPayMethod1"
        Me.btnPayMethod1.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue_Change
        Me.btnPayMethod1.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPayMethod1.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPayMethod1.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPayMethod1.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPayMethod1.SetFocusMark = True
        Me.btnPayMethod1.SetImageXGap = 0
        Me.btnPayMethod1.SetImageYGap = 0
        Me.btnPayMethod1.SetLeftRounding = True
        Me.btnPayMethod1.SetOnOff = True
        Me.btnPayMethod1.SetRightRounding = True
        Me.btnPayMethod1.SetSubTextMode = False
        Me.btnPayMethod1.SetXGap = 0
        Me.btnPayMethod1.SetYGap = 0
        Me.btnPayMethod1.Size = New System.Drawing.Size(64, 24)
        Me.btnPayMethod1.TabIndex = 64
        Me.btnPayMethod1.Text = "현금"
        Me.btnPayMethod1.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label28.ForeColor = System.Drawing.Color.DimGray
        Me.Label28.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label28.Location = New System.Drawing.Point(8, 248)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(96, 24)
        Me.Label28.TabIndex = 62
        Me.Label28.Text = "금융 기관"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCreditInstall
        '
        Me.cboCreditInstall.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboCreditInstall.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCreditInstall.Enabled = False
        Me.cboCreditInstall.fnSetDefaultTextColor = True
        Me.cboCreditInstall.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboCreditInstall.ItemHeight = 17
        Me.cboCreditInstall.Location = New System.Drawing.Point(256, 249)
        Me.cboCreditInstall.Name = "cboCreditInstall"
        Me.cboCreditInstall.Size = New System.Drawing.Size(136, 23)
        Me.cboCreditInstall.TabIndex = 63
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label27.ForeColor = System.Drawing.Color.DimGray
        Me.Label27.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label27.Location = New System.Drawing.Point(8, 408)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(96, 24)
        Me.Label27.TabIndex = 60
        Me.Label27.Text = "출력물"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkPrintTF
        '
        Me.chkPrintTF.BackColor = System.Drawing.Color.Transparent
        Me.chkPrintTF.Checked = False
        Me.chkPrintTF.EventEnabled = True
        Me.chkPrintTF.fnGetText = "영수증"
        Me.chkPrintTF.Location = New System.Drawing.Point(112, 408)
        Me.chkPrintTF.Name = "chkPrintTF"
        Me.chkPrintTF.Size = New System.Drawing.Size(120, 24)
        Me.chkPrintTF.TabIndex = 61
        '
        'cboCashReceiptConsumer
        '
        Me.cboCashReceiptConsumer.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboCashReceiptConsumer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCashReceiptConsumer.fnSetDefaultTextColor = False
        Me.cboCashReceiptConsumer.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboCashReceiptConsumer.ItemHeight = 17
        Me.cboCashReceiptConsumer.Location = New System.Drawing.Point(256, 377)
        Me.cboCashReceiptConsumer.Name = "cboCashReceiptConsumer"
        Me.cboCashReceiptConsumer.Size = New System.Drawing.Size(136, 23)
        Me.cboCashReceiptConsumer.TabIndex = 59
        Me.cboCashReceiptConsumer.Visible = False
        '
        'cboBank
        '
        Me.cboBank.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboBank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBank.Enabled = False
        Me.cboBank.fnSetDefaultTextColor = True
        Me.cboBank.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboBank.ItemHeight = 17
        Me.cboBank.Location = New System.Drawing.Point(112, 249)
        Me.cboBank.Name = "cboBank"
        Me.cboBank.Size = New System.Drawing.Size(136, 23)
        Me.cboBank.TabIndex = 19
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label19.Location = New System.Drawing.Point(8, 376)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(96, 24)
        Me.Label19.TabIndex = 29
        Me.Label19.Text = "영수증"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayPrice
        '
        Me.txtPayPrice.BackColor = System.Drawing.Color.Transparent
        Me.txtPayPrice.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPayPrice.ForeColor = System.Drawing.Color.OrangeRed
        Me.txtPayPrice.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtPayPrice.Location = New System.Drawing.Point(112, 169)
        Me.txtPayPrice.Name = "txtPayPrice"
        Me.txtPayPrice.Size = New System.Drawing.Size(136, 23)
        Me.txtPayPrice.TabIndex = 14
        Me.txtPayPrice.Text = "0"
        Me.txtPayPrice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSalePrice
        '
        Me.txtSalePrice.BackColor = System.Drawing.Color.Transparent
        Me.txtSalePrice.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSalePrice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtSalePrice.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtSalePrice.Location = New System.Drawing.Point(112, 105)
        Me.txtSalePrice.Name = "txtSalePrice"
        Me.txtSalePrice.Size = New System.Drawing.Size(136, 23)
        Me.txtSalePrice.TabIndex = 8
        Me.txtSalePrice.Text = "0"
        Me.txtSalePrice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.ForeColor = System.Drawing.Color.DimGray
        Me.Label26.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label26.Location = New System.Drawing.Point(248, 137)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(32, 23)
        Me.Label26.TabIndex = 12
        Me.Label26.Text = "원"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.ForeColor = System.Drawing.Color.DimGray
        Me.Label25.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label25.Location = New System.Drawing.Point(248, 169)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(32, 23)
        Me.Label25.TabIndex = 15
        Me.Label25.Text = "원"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.ForeColor = System.Drawing.Color.DimGray
        Me.Label24.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label24.Location = New System.Drawing.Point(248, 105)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(32, 23)
        Me.Label24.TabIndex = 9
        Me.Label24.Text = "원"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label23.ForeColor = System.Drawing.Color.DimGray
        Me.Label23.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label23.Location = New System.Drawing.Point(8, 440)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(96, 24)
        Me.Label23.TabIndex = 27
        Me.Label23.Text = "알림"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkSmsTF
        '
        Me.chkSmsTF.BackColor = System.Drawing.Color.Transparent
        Me.chkSmsTF.Checked = True
        Me.chkSmsTF.EventEnabled = True
        Me.chkSmsTF.fnGetText = "납부 알림 메시지 전송"
        Me.chkSmsTF.Location = New System.Drawing.Point(112, 440)
        Me.chkSmsTF.Name = "chkSmsTF"
        Me.chkSmsTF.Size = New System.Drawing.Size(200, 24)
        Me.chkSmsTF.TabIndex = 28
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label22.ForeColor = System.Drawing.Color.DimGray
        Me.Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label22.Location = New System.Drawing.Point(8, 168)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(96, 24)
        Me.Label22.TabIndex = 13
        Me.Label22.Text = "결제 금액"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(8, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(328, 23)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "결제 정보"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCashReceiptTF
        '
        Me.chkCashReceiptTF.BackColor = System.Drawing.Color.Transparent
        Me.chkCashReceiptTF.Checked = False
        Me.chkCashReceiptTF.EventEnabled = True
        Me.chkCashReceiptTF.fnGetText = "현금영수증"
        Me.chkCashReceiptTF.Location = New System.Drawing.Point(112, 376)
        Me.chkCashReceiptTF.Name = "chkCashReceiptTF"
        Me.chkCashReceiptTF.Size = New System.Drawing.Size(120, 24)
        Me.chkCashReceiptTF.TabIndex = 22
        '
        'chkPointUseTF
        '
        Me.chkPointUseTF.BackColor = System.Drawing.Color.Transparent
        Me.chkPointUseTF.Checked = False
        Me.chkPointUseTF.EventEnabled = True
        Me.chkPointUseTF.fnGetText = "포인트 사용"
        Me.chkPointUseTF.Location = New System.Drawing.Point(256, 73)
        Me.chkPointUseTF.Name = "chkPointUseTF"
        Me.chkPointUseTF.Size = New System.Drawing.Size(112, 23)
        Me.chkPointUseTF.TabIndex = 6
        '
        'chkPointDepositTF
        '
        Me.chkPointDepositTF.BackColor = System.Drawing.Color.Transparent
        Me.chkPointDepositTF.Checked = True
        Me.chkPointDepositTF.EventEnabled = True
        Me.chkPointDepositTF.fnGetText = "포인트 적립"
        Me.chkPointDepositTF.Location = New System.Drawing.Point(256, 41)
        Me.chkPointDepositTF.Name = "chkPointDepositTF"
        Me.chkPointDepositTF.Size = New System.Drawing.Size(112, 23)
        Me.chkPointDepositTF.TabIndex = 3
        '
        'cboPaymentUserName
        '
        Me.cboPaymentUserName.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboPaymentUserName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPaymentUserName.fnSetDefaultTextColor = True
        Me.cboPaymentUserName.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboPaymentUserName.ItemHeight = 17
        Me.cboPaymentUserName.Location = New System.Drawing.Point(112, 312)
        Me.cboPaymentUserName.Name = "cboPaymentUserName"
        Me.cboPaymentUserName.Size = New System.Drawing.Size(136, 23)
        Me.cboPaymentUserName.TabIndex = 26
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(8, 311)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 24)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "수납자"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Location = New System.Drawing.Point(8, 104)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 24)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "할인 금액"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(8, 136)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 24)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "미납 금액"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemberName
        '
        Me.txtMemberName.BackColor = System.Drawing.Color.Transparent
        Me.txtMemberName.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberName.ForeColor = System.Drawing.Color.Black
        Me.txtMemberName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMemberName.Location = New System.Drawing.Point(112, 73)
        Me.txtMemberName.Name = "txtMemberName"
        Me.txtMemberName.Size = New System.Drawing.Size(104, 23)
        Me.txtMemberName.TabIndex = 2
        Me.txtMemberName.Text = "[이름]"
        Me.txtMemberName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemberPoint
        '
        Me.txtMemberPoint.BackColor = System.Drawing.Color.Transparent
        Me.txtMemberPoint.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberPoint.ForeColor = System.Drawing.Color.Black
        Me.txtMemberPoint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMemberPoint.Location = New System.Drawing.Point(112, 169)
        Me.txtMemberPoint.Name = "txtMemberPoint"
        Me.txtMemberPoint.Size = New System.Drawing.Size(104, 23)
        Me.txtMemberPoint.TabIndex = 4
        Me.txtMemberPoint.Text = "[포인트]"
        Me.txtMemberPoint.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(8, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 24)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "이름"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPriceSum
        '
        Me.txtPriceSum.BackColor = System.Drawing.Color.Transparent
        Me.txtPriceSum.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPriceSum.ForeColor = System.Drawing.Color.OrangeRed
        Me.txtPriceSum.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtPriceSum.Location = New System.Drawing.Point(112, 440)
        Me.txtPriceSum.Name = "txtPriceSum"
        Me.txtPriceSum.Size = New System.Drawing.Size(112, 23)
        Me.txtPriceSum.TabIndex = 22
        Me.txtPriceSum.Text = "0"
        Me.txtPriceSum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudLimitCount
        '
        Me.nudLimitCount.Enabled = False
        Me.nudLimitCount.Location = New System.Drawing.Point(112, 312)
        Me.nudLimitCount.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudLimitCount.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.nudLimitCount.Name = "nudLimitCount"
        Me.nudLimitCount.Size = New System.Drawing.Size(112, 23)
        Me.nudLimitCount.TabIndex = 13
        Me.nudLimitCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudLimitCount.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'txtProductPrice
        '
        Me.txtProductPrice.BackColor = System.Drawing.Color.White
        Me.txtProductPrice.ForeColor = System.Drawing.Color.Black
        Me.txtProductPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtProductPrice.Location = New System.Drawing.Point(112, 248)
        Me.txtProductPrice.MaxLength = 10
        Me.txtProductPrice.Name = "txtProductPrice"
        Me.txtProductPrice.ReadOnly = True
        Me.txtProductPrice.SetBackColor = System.Drawing.Color.White
        Me.txtProductPrice.SetBackColorChange = True
        Me.txtProductPrice.SetEnterToTabTF = False
        Me.txtProductPrice.SetForeColor = System.Drawing.Color.Black
        Me.txtProductPrice.SetInputAutoComma = True
        Me.txtProductPrice.SetInputDecimalPoint = False
        Me.txtProductPrice.SetInputMinus = True
        Me.txtProductPrice.SetInputNumber = True
        Me.txtProductPrice.SetInputPlus = False
        Me.txtProductPrice.Size = New System.Drawing.Size(112, 23)
        Me.txtProductPrice.TabIndex = 9
        Me.txtProductPrice.TabStop = False
        Me.txtProductPrice.Text = "0"
        Me.txtProductPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtProductPrice.TextDefault = ""
        '
        'dtpEndDate
        '
        Me.dtpEndDate.Enabled = False
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpEndDate.Location = New System.Drawing.Point(112, 280)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(112, 23)
        Me.dtpEndDate.TabIndex = 11
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label17.ForeColor = System.Drawing.Color.DimGray
        Me.Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Location = New System.Drawing.Point(8, 247)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(96, 24)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "이용 금액"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblProductType
        '
        Me.lblProductType.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblProductType.ForeColor = System.Drawing.Color.DimGray
        Me.lblProductType.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblProductType.Location = New System.Drawing.Point(8, 279)
        Me.lblProductType.Name = "lblProductType"
        Me.lblProductType.Size = New System.Drawing.Size(96, 24)
        Me.lblProductType.TabIndex = 10
        Me.lblProductType.Text = "기간 연장"
        Me.lblProductType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Location = New System.Drawing.Point(8, 375)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 24)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "회원 운동복"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMemberProgram
        '
        Me.cboMemberProgram.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberProgram.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberProgram.fnSetDefaultTextColor = True
        Me.cboMemberProgram.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberProgram.ItemHeight = 17
        Me.cboMemberProgram.Location = New System.Drawing.Point(112, 216)
        Me.cboMemberProgram.Name = "cboMemberProgram"
        Me.cboMemberProgram.Size = New System.Drawing.Size(200, 23)
        Me.cboMemberProgram.TabIndex = 7
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label16.ForeColor = System.Drawing.Color.DimGray
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Location = New System.Drawing.Point(8, 343)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 24)
        Me.Label16.TabIndex = 15
        Me.Label16.Text = "회원 사물함"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label18.ForeColor = System.Drawing.Color.DimGray
        Me.Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label18.Location = New System.Drawing.Point(8, 215)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(96, 24)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "회원 프로그램"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label20.ForeColor = System.Drawing.Color.DimGray
        Me.Label20.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label20.Location = New System.Drawing.Point(8, 311)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(96, 24)
        Me.Label20.TabIndex = 12
        Me.Label20.Text = "추가 횟수"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMemberLocker
        '
        Me.cboMemberLocker.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberLocker.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberLocker.fnSetDefaultTextColor = True
        Me.cboMemberLocker.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberLocker.ItemHeight = 17
        Me.cboMemberLocker.Location = New System.Drawing.Point(112, 344)
        Me.cboMemberLocker.Name = "cboMemberLocker"
        Me.cboMemberLocker.Size = New System.Drawing.Size(112, 23)
        Me.cboMemberLocker.TabIndex = 16
        '
        'cboMemberWear
        '
        Me.cboMemberWear.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberWear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberWear.fnSetDefaultTextColor = True
        Me.cboMemberWear.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberWear.ItemHeight = 17
        Me.cboMemberWear.Location = New System.Drawing.Point(112, 376)
        Me.cboMemberWear.Name = "cboMemberWear"
        Me.cboMemberWear.Size = New System.Drawing.Size(112, 23)
        Me.cboMemberWear.TabIndex = 18
        '
        'cboDiscount
        '
        Me.cboDiscount.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboDiscount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDiscount.fnSetDefaultTextColor = True
        Me.cboDiscount.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboDiscount.ItemHeight = 17
        Me.cboDiscount.Location = New System.Drawing.Point(112, 408)
        Me.cboDiscount.Name = "cboDiscount"
        Me.cboDiscount.Size = New System.Drawing.Size(112, 23)
        Me.cboDiscount.TabIndex = 20
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label21.ForeColor = System.Drawing.Color.DimGray
        Me.Label21.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label21.Location = New System.Drawing.Point(8, 407)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(96, 24)
        Me.Label21.TabIndex = 19
        Me.Label21.Text = "할인 선택"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcDottedLine2
        '
        Me.RcDottedLine2.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine2.BackgroundImage = CType(resources.GetObject("RcDottedLine2.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine2.Location = New System.Drawing.Point(8, 199)
        Me.RcDottedLine2.Name = "RcDottedLine2"
        Me.RcDottedLine2.Size = New System.Drawing.Size(304, 9)
        Me.RcDottedLine2.TabIndex = 5
        Me.RcDottedLine2.TabStop = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(224, 440)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 23)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "원"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkLimitCount
        '
        Me.chkLimitCount.BackColor = System.Drawing.Color.Transparent
        Me.chkLimitCount.Checked = False
        Me.chkLimitCount.Enabled = False
        Me.chkLimitCount.EventEnabled = True
        Me.chkLimitCount.fnGetText = "무제한"
        Me.chkLimitCount.Location = New System.Drawing.Point(232, 312)
        Me.chkLimitCount.Name = "chkLimitCount"
        Me.chkLimitCount.Size = New System.Drawing.Size(72, 23)
        Me.chkLimitCount.TabIndex = 14
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label29.ForeColor = System.Drawing.Color.DimGray
        Me.Label29.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label29.Location = New System.Drawing.Point(8, 136)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(96, 24)
        Me.Label29.TabIndex = 24
        Me.Label29.Text = "휴대폰"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMobile
        '
        Me.txtMobile.BackColor = System.Drawing.Color.Transparent
        Me.txtMobile.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMobile.ForeColor = System.Drawing.Color.Black
        Me.txtMobile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMobile.Location = New System.Drawing.Point(112, 137)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(104, 23)
        Me.txtMobile.TabIndex = 25
        Me.txtMobile.Text = "[휴대폰]"
        Me.txtMobile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label31.ForeColor = System.Drawing.Color.DimGray
        Me.Label31.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label31.Location = New System.Drawing.Point(8, 40)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(96, 24)
        Me.Label31.TabIndex = 26
        Me.Label31.Text = "회원 번호"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemberNo
        '
        Me.txtMemberNo.BackColor = System.Drawing.Color.Transparent
        Me.txtMemberNo.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberNo.ForeColor = System.Drawing.Color.Black
        Me.txtMemberNo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMemberNo.Location = New System.Drawing.Point(112, 41)
        Me.txtMemberNo.Name = "txtMemberNo"
        Me.txtMemberNo.Size = New System.Drawing.Size(104, 23)
        Me.txtMemberNo.TabIndex = 27
        Me.txtMemberNo.Text = "[회원번호]"
        Me.txtMemberNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label33.ForeColor = System.Drawing.Color.DimGray
        Me.Label33.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label33.Location = New System.Drawing.Point(8, 104)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(96, 24)
        Me.Label33.TabIndex = 28
        Me.Label33.Text = "별명"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNickName
        '
        Me.txtNickName.BackColor = System.Drawing.Color.Transparent
        Me.txtNickName.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtNickName.ForeColor = System.Drawing.Color.Black
        Me.txtNickName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtNickName.Location = New System.Drawing.Point(112, 105)
        Me.txtNickName.Name = "txtNickName"
        Me.txtNickName.Size = New System.Drawing.Size(104, 23)
        Me.txtNickName.TabIndex = 29
        Me.txtNickName.Text = "[별명]"
        Me.txtNickName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlProcessing
        '
        Me.pnlProcessing.Controls.Add(Me.Label30)
        Me.pnlProcessing.Controls.Add(Me.Label32)
        Me.pnlProcessing.Controls.Add(Me.ProgressBar)
        Me.pnlProcessing.Location = New System.Drawing.Point(8, 408)
        Me.pnlProcessing.Name = "pnlProcessing"
        Me.pnlProcessing.Size = New System.Drawing.Size(504, 272)
        Me.pnlProcessing.TabIndex = 13
        Me.pnlProcessing.Visible = False
        '
        'Label30
        '
        Me.Label30.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.DimGray
        Me.Label30.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label30.Location = New System.Drawing.Point(80, 128)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(344, 23)
        Me.Label30.TabIndex = 69
        Me.Label30.Text = "카드 단말기에서 결제를 진행해 주세요."
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label32.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label32.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label32.Location = New System.Drawing.Point(80, 72)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(344, 72)
        Me.Label32.TabIndex = 68
        Me.Label32.Text = "결제중"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ProgressBar.Location = New System.Drawing.Point(136, 180)
        Me.ProgressBar.MarqueeAnimationSpeed = 40
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(232, 4)
        Me.ProgressBar.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar.TabIndex = 67
        Me.ProgressBar.Value = 30
        '
        'TimerInnoPay
        '
        Me.TimerInnoPay.Interval = 3000
        '
        'frmMemberPaymentAdd
        '
        Me.ClientSize = New System.Drawing.Size(744, 520)
        Me.Controls.Add(Me.pnlProcessing)
        Me.Controls.Add(Me.pnlPayment)
        Me.DoubleBuffered = True
        Me.Name = "frmMemberPaymentAdd"
        Me.Text = "납부 등록"
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.Controls.SetChildIndex(Me.btnOk, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.pnlPayment, 0)
        Me.Controls.SetChildIndex(Me.pnlProcessing, 0)
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPayment.ResumeLayout(False)
        Me.pnlPayment.PerformLayout()
        CType(Me.nudLimitCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlProcessing.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label12 As Label
    Friend WithEvents txtUnPayPrice As RiverControl.RiverTextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents RcDottedLine1 As RiverControl.rcDottedLine
    Friend WithEvents txtMemberUsePoint As RiverControl.RiverTextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtProductPoint As RiverControl.RiverTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtMemo As RiverControl.RiverTextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents dtpPayDate As DateTimePicker
    Friend WithEvents Label6 As Label
    Friend WithEvents pnlPayment As RiverControl.RiverPanel
    Friend WithEvents txtPriceSum As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents txtMemberName As Label
    Friend WithEvents txtMemberPoint As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents cboPaymentUserName As RiverControl.RiverCombo
    Friend WithEvents Label13 As Label
    Friend WithEvents cboBank As RiverControl.RiverCombo
    Friend WithEvents chkCashReceiptTF As RiverControl.rcCheckBox
    Friend WithEvents chkPointUseTF As RiverControl.rcCheckBox
    Friend WithEvents chkPointDepositTF As RiverControl.rcCheckBox
    Friend WithEvents chkSmsTF As RiverControl.rcCheckBox
    Friend WithEvents nudLimitCount As NumericUpDown
    Friend WithEvents txtProductPrice As RiverControl.RiverTextBox
    Friend WithEvents dtpEndDate As DateTimePicker
    Friend WithEvents Label17 As Label
    Friend WithEvents lblProductType As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents cboMemberProgram As RiverControl.RiverCombo
    Friend WithEvents Label16 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents cboMemberWear As RiverControl.RiverCombo
    Friend WithEvents cboMemberLocker As RiverControl.RiverCombo
    Friend WithEvents RcDottedLine2 As RiverControl.rcDottedLine
    Friend WithEvents cboDiscount As RiverControl.RiverCombo
    Friend WithEvents Label21 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents txtPayPrice As Label
    Friend WithEvents txtSalePrice As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents chkLimitCount As RiverControl.rcCheckBox
    Friend WithEvents btnPayMethod4 As RiverControl.RiverButton
    Friend WithEvents btnPayMethod3 As RiverControl.RiverButton
    Friend WithEvents btnPayMethod2 As RiverControl.RiverButton
    Friend WithEvents btnPayMethod1 As RiverControl.RiverButton
    Friend WithEvents Label28 As Label
    Friend WithEvents cboCreditInstall As RiverControl.RiverCombo
    Friend WithEvents Label27 As Label
    Friend WithEvents chkPrintTF As RiverControl.rcCheckBox
    Friend WithEvents cboCashReceiptConsumer As RiverControl.RiverCombo
    Friend WithEvents Label19 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents txtMobile As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents txtMemberNo As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents txtNickName As Label
    Friend WithEvents pnlProcessing As Panel
    Friend WithEvents Label30 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents ProgressBar As ProgressBar
    Friend WithEvents TimerInnoPay As Timer
End Class
