<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSmsPayStep4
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
        Me.rsTaxReqTF = New RiverControl.rcSwitch()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pnlTax = New System.Windows.Forms.Panel()
        Me.RcCommentLabel1 = New RiverControl.rcCommentLabel()
        Me.btnCompanyInfoModify = New RiverControl.RiverButton()
        Me.txtBusinessNum3 = New RiverControl.RiverTextBox()
        Me.txtBusinessNum2 = New RiverControl.RiverTextBox()
        Me.txtBusinessNum1 = New RiverControl.RiverTextBox()
        Me.txtOwnerName = New RiverControl.RiverTextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtCompanyTitle = New RiverControl.RiverTextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.pnlCashReceipt = New System.Windows.Forms.Panel()
        Me.RcCommentLabel2 = New RiverControl.rcCommentLabel()
        Me.lblCashReceiptUse = New System.Windows.Forms.Label()
        Me.lblCashNumber = New System.Windows.Forms.Label()
        Me.txtCashNumber = New RiverControl.RiverTextBox()
        Me.rsCashReceiptUse = New RiverControl.rcSwitch()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTax.SuspendLayout()
        Me.pnlCashReceipt.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(296, 256)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(200, 256)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.pnlTax)
        Me.pnlMain.Controls.Add(Me.pnlCashReceipt)
        Me.pnlMain.Controls.Add(Me.rsTaxReqTF)
        Me.pnlMain.Controls.Add(Me.Label8)
        Me.pnlMain.Controls.Add(Me.Label15)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(376, 240)
        '
        'rsTaxReqTF
        '
        Me.rsTaxReqTF.BackColor = System.Drawing.Color.Transparent
        Me.rsTaxReqTF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.rsTaxReqTF.Checked = True
        Me.rsTaxReqTF.fn3rdStatus = False
        Me.rsTaxReqTF.fnChecked = True
        Me.rsTaxReqTF.fnSelected = 0
        Me.rsTaxReqTF.fnSet3rdText = "Center"
        Me.rsTaxReqTF.fnSet3rdValue = "1"
        Me.rsTaxReqTF.fnSetOffText = "현금영수증"
        Me.rsTaxReqTF.fnSetOffValue = "2"
        Me.rsTaxReqTF.fnSetOnText = "세금계산서"
        Me.rsTaxReqTF.fnSetOnValue = "0"
        Me.rsTaxReqTF.Location = New System.Drawing.Point(120, 64)
        Me.rsTaxReqTF.Name = "rsTaxReqTF"
        Me.rsTaxReqTF.Selected = 0
        Me.rsTaxReqTF.Size = New System.Drawing.Size(248, 24)
        Me.rsTaxReqTF.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(8, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 24)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "지출 증빙"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Location = New System.Drawing.Point(8, 32)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(360, 23)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "무통장 입금시 영수증 처리 방법을 선택하세요,"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(360, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "영수증 선택"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlTax
        '
        Me.pnlTax.Controls.Add(Me.RcCommentLabel1)
        Me.pnlTax.Controls.Add(Me.btnCompanyInfoModify)
        Me.pnlTax.Controls.Add(Me.txtBusinessNum3)
        Me.pnlTax.Controls.Add(Me.txtBusinessNum2)
        Me.pnlTax.Controls.Add(Me.txtBusinessNum1)
        Me.pnlTax.Controls.Add(Me.txtOwnerName)
        Me.pnlTax.Controls.Add(Me.Label45)
        Me.pnlTax.Controls.Add(Me.txtCompanyTitle)
        Me.pnlTax.Controls.Add(Me.Label46)
        Me.pnlTax.Controls.Add(Me.Label48)
        Me.pnlTax.Location = New System.Drawing.Point(8, 96)
        Me.pnlTax.Name = "pnlTax"
        Me.pnlTax.Size = New System.Drawing.Size(360, 136)
        Me.pnlTax.TabIndex = 11
        '
        'RcCommentLabel1
        '
        Me.RcCommentLabel1.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel1.fnSetText = "세금계산서는 결제일 기준 익월 5일 전 일괄 발행됩니다."
        Me.RcCommentLabel1.Location = New System.Drawing.Point(0, 112)
        Me.RcCommentLabel1.Name = "RcCommentLabel1"
        Me.RcCommentLabel1.Size = New System.Drawing.Size(360, 24)
        Me.RcCommentLabel1.TabIndex = 10
        '
        'btnCompanyInfoModify
        '
        Me.btnCompanyInfoModify.ForeColor = System.Drawing.Color.Black
        Me.btnCompanyInfoModify.Location = New System.Drawing.Point(240, 0)
        Me.btnCompanyInfoModify.Name = "btnCompanyInfoModify"
        Me.btnCompanyInfoModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ButtonFlatWhite
        Me.btnCompanyInfoModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCompanyInfoModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCompanyInfoModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCompanyInfoModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCompanyInfoModify.SetFocusMark = True
        Me.btnCompanyInfoModify.SetImageXGap = 0
        Me.btnCompanyInfoModify.SetImageYGap = 0
        Me.btnCompanyInfoModify.SetLeftRounding = True
        Me.btnCompanyInfoModify.SetOnOff = True
        Me.btnCompanyInfoModify.SetRightRounding = True
        Me.btnCompanyInfoModify.SetSubTextMode = False
        Me.btnCompanyInfoModify.SetXGap = 0
        Me.btnCompanyInfoModify.SetYGap = 0
        Me.btnCompanyInfoModify.Size = New System.Drawing.Size(120, 24)
        Me.btnCompanyInfoModify.TabIndex = 58
        Me.btnCompanyInfoModify.Text = "사업자정보 변경"
        Me.btnCompanyInfoModify.UseVisualStyleBackColor = True
        '
        'txtBusinessNum3
        '
        Me.txtBusinessNum3.BackColor = System.Drawing.Color.White
        Me.txtBusinessNum3.ForeColor = System.Drawing.Color.Black
        Me.txtBusinessNum3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBusinessNum3.Location = New System.Drawing.Point(240, 64)
        Me.txtBusinessNum3.MaxLength = 5
        Me.txtBusinessNum3.Name = "txtBusinessNum3"
        Me.txtBusinessNum3.ReadOnly = True
        Me.txtBusinessNum3.SetBackColor = System.Drawing.Color.White
        Me.txtBusinessNum3.SetBackColorChange = True
        Me.txtBusinessNum3.SetEnterToTabTF = False
        Me.txtBusinessNum3.SetForeColor = System.Drawing.Color.Black
        Me.txtBusinessNum3.SetInputAutoComma = False
        Me.txtBusinessNum3.SetInputDecimalPoint = False
        Me.txtBusinessNum3.SetInputMinus = False
        Me.txtBusinessNum3.SetInputNumber = True
        Me.txtBusinessNum3.SetInputPlus = False
        Me.txtBusinessNum3.Size = New System.Drawing.Size(120, 23)
        Me.txtBusinessNum3.TabIndex = 17
        Me.txtBusinessNum3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtBusinessNum3.TextDefault = ""
        '
        'txtBusinessNum2
        '
        Me.txtBusinessNum2.BackColor = System.Drawing.Color.White
        Me.txtBusinessNum2.ForeColor = System.Drawing.Color.Black
        Me.txtBusinessNum2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBusinessNum2.Location = New System.Drawing.Point(184, 64)
        Me.txtBusinessNum2.MaxLength = 2
        Me.txtBusinessNum2.Name = "txtBusinessNum2"
        Me.txtBusinessNum2.ReadOnly = True
        Me.txtBusinessNum2.SetBackColor = System.Drawing.Color.White
        Me.txtBusinessNum2.SetBackColorChange = True
        Me.txtBusinessNum2.SetEnterToTabTF = False
        Me.txtBusinessNum2.SetForeColor = System.Drawing.Color.Black
        Me.txtBusinessNum2.SetInputAutoComma = False
        Me.txtBusinessNum2.SetInputDecimalPoint = False
        Me.txtBusinessNum2.SetInputMinus = False
        Me.txtBusinessNum2.SetInputNumber = True
        Me.txtBusinessNum2.SetInputPlus = False
        Me.txtBusinessNum2.Size = New System.Drawing.Size(48, 23)
        Me.txtBusinessNum2.TabIndex = 16
        Me.txtBusinessNum2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtBusinessNum2.TextDefault = ""
        '
        'txtBusinessNum1
        '
        Me.txtBusinessNum1.BackColor = System.Drawing.Color.White
        Me.txtBusinessNum1.ForeColor = System.Drawing.Color.Black
        Me.txtBusinessNum1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBusinessNum1.Location = New System.Drawing.Point(112, 64)
        Me.txtBusinessNum1.MaxLength = 3
        Me.txtBusinessNum1.Name = "txtBusinessNum1"
        Me.txtBusinessNum1.ReadOnly = True
        Me.txtBusinessNum1.SetBackColor = System.Drawing.Color.White
        Me.txtBusinessNum1.SetBackColorChange = True
        Me.txtBusinessNum1.SetEnterToTabTF = False
        Me.txtBusinessNum1.SetForeColor = System.Drawing.Color.Black
        Me.txtBusinessNum1.SetInputAutoComma = False
        Me.txtBusinessNum1.SetInputDecimalPoint = False
        Me.txtBusinessNum1.SetInputMinus = False
        Me.txtBusinessNum1.SetInputNumber = True
        Me.txtBusinessNum1.SetInputPlus = False
        Me.txtBusinessNum1.Size = New System.Drawing.Size(64, 23)
        Me.txtBusinessNum1.TabIndex = 15
        Me.txtBusinessNum1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtBusinessNum1.TextDefault = ""
        '
        'txtOwnerName
        '
        Me.txtOwnerName.BackColor = System.Drawing.Color.White
        Me.txtOwnerName.ForeColor = System.Drawing.Color.Black
        Me.txtOwnerName.Location = New System.Drawing.Point(112, 32)
        Me.txtOwnerName.MaxLength = 40
        Me.txtOwnerName.Name = "txtOwnerName"
        Me.txtOwnerName.ReadOnly = True
        Me.txtOwnerName.SetBackColor = System.Drawing.Color.White
        Me.txtOwnerName.SetBackColorChange = True
        Me.txtOwnerName.SetEnterToTabTF = False
        Me.txtOwnerName.SetForeColor = System.Drawing.Color.Black
        Me.txtOwnerName.SetInputAutoComma = False
        Me.txtOwnerName.SetInputDecimalPoint = False
        Me.txtOwnerName.SetInputMinus = False
        Me.txtOwnerName.SetInputNumber = False
        Me.txtOwnerName.SetInputPlus = False
        Me.txtOwnerName.Size = New System.Drawing.Size(120, 23)
        Me.txtOwnerName.TabIndex = 13
        Me.txtOwnerName.TextDefault = ""
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label45.ForeColor = System.Drawing.Color.DimGray
        Me.Label45.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label45.Location = New System.Drawing.Point(0, 64)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(104, 24)
        Me.Label45.TabIndex = 14
        Me.Label45.Text = "등록번호"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCompanyTitle
        '
        Me.txtCompanyTitle.BackColor = System.Drawing.Color.White
        Me.txtCompanyTitle.ForeColor = System.Drawing.Color.Black
        Me.txtCompanyTitle.Location = New System.Drawing.Point(112, 0)
        Me.txtCompanyTitle.MaxLength = 40
        Me.txtCompanyTitle.Name = "txtCompanyTitle"
        Me.txtCompanyTitle.ReadOnly = True
        Me.txtCompanyTitle.SetBackColor = System.Drawing.Color.White
        Me.txtCompanyTitle.SetBackColorChange = True
        Me.txtCompanyTitle.SetEnterToTabTF = False
        Me.txtCompanyTitle.SetForeColor = System.Drawing.Color.Black
        Me.txtCompanyTitle.SetInputAutoComma = False
        Me.txtCompanyTitle.SetInputDecimalPoint = False
        Me.txtCompanyTitle.SetInputMinus = False
        Me.txtCompanyTitle.SetInputNumber = False
        Me.txtCompanyTitle.SetInputPlus = False
        Me.txtCompanyTitle.Size = New System.Drawing.Size(120, 23)
        Me.txtCompanyTitle.TabIndex = 11
        Me.txtCompanyTitle.TextDefault = ""
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label46.ForeColor = System.Drawing.Color.DimGray
        Me.Label46.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label46.Location = New System.Drawing.Point(0, 32)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(104, 24)
        Me.Label46.TabIndex = 12
        Me.Label46.Text = "대표자"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label48.ForeColor = System.Drawing.Color.DimGray
        Me.Label48.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label48.Location = New System.Drawing.Point(0, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(104, 24)
        Me.Label48.TabIndex = 10
        Me.Label48.Text = "상호"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlCashReceipt
        '
        Me.pnlCashReceipt.Controls.Add(Me.RcCommentLabel2)
        Me.pnlCashReceipt.Controls.Add(Me.lblCashReceiptUse)
        Me.pnlCashReceipt.Controls.Add(Me.lblCashNumber)
        Me.pnlCashReceipt.Controls.Add(Me.txtCashNumber)
        Me.pnlCashReceipt.Controls.Add(Me.rsCashReceiptUse)
        Me.pnlCashReceipt.Location = New System.Drawing.Point(8, 96)
        Me.pnlCashReceipt.Name = "pnlCashReceipt"
        Me.pnlCashReceipt.Size = New System.Drawing.Size(360, 136)
        Me.pnlCashReceipt.TabIndex = 10
        Me.pnlCashReceipt.Visible = False
        '
        'RcCommentLabel2
        '
        Me.RcCommentLabel2.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel2.fnSetText = "현금영수증은 결제일 기준 1일 이내 발급이 됩니다."
        Me.RcCommentLabel2.Location = New System.Drawing.Point(0, 112)
        Me.RcCommentLabel2.Name = "RcCommentLabel2"
        Me.RcCommentLabel2.Size = New System.Drawing.Size(360, 24)
        Me.RcCommentLabel2.TabIndex = 11
        '
        'lblCashReceiptUse
        '
        Me.lblCashReceiptUse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCashReceiptUse.ForeColor = System.Drawing.Color.DimGray
        Me.lblCashReceiptUse.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCashReceiptUse.Location = New System.Drawing.Point(0, 0)
        Me.lblCashReceiptUse.Name = "lblCashReceiptUse"
        Me.lblCashReceiptUse.Size = New System.Drawing.Size(104, 24)
        Me.lblCashReceiptUse.TabIndex = 4
        Me.lblCashReceiptUse.Text = "용도"
        Me.lblCashReceiptUse.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCashNumber
        '
        Me.lblCashNumber.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCashNumber.ForeColor = System.Drawing.Color.DimGray
        Me.lblCashNumber.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCashNumber.Location = New System.Drawing.Point(0, 32)
        Me.lblCashNumber.Name = "lblCashNumber"
        Me.lblCashNumber.Size = New System.Drawing.Size(104, 24)
        Me.lblCashNumber.TabIndex = 6
        Me.lblCashNumber.Text = "발급번호"
        Me.lblCashNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCashNumber
        '
        Me.txtCashNumber.BackColor = System.Drawing.Color.White
        Me.txtCashNumber.ForeColor = System.Drawing.Color.Black
        Me.txtCashNumber.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtCashNumber.Location = New System.Drawing.Point(112, 32)
        Me.txtCashNumber.MaxLength = 20
        Me.txtCashNumber.Name = "txtCashNumber"
        Me.txtCashNumber.SetBackColor = System.Drawing.Color.White
        Me.txtCashNumber.SetBackColorChange = True
        Me.txtCashNumber.SetEnterToTabTF = False
        Me.txtCashNumber.SetForeColor = System.Drawing.Color.Black
        Me.txtCashNumber.SetInputAutoComma = False
        Me.txtCashNumber.SetInputDecimalPoint = False
        Me.txtCashNumber.SetInputMinus = False
        Me.txtCashNumber.SetInputNumber = True
        Me.txtCashNumber.SetInputPlus = False
        Me.txtCashNumber.Size = New System.Drawing.Size(248, 23)
        Me.txtCashNumber.TabIndex = 7
        Me.txtCashNumber.TextDefault = ""
        '
        'rsCashReceiptUse
        '
        Me.rsCashReceiptUse.BackColor = System.Drawing.Color.Transparent
        Me.rsCashReceiptUse.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.rsCashReceiptUse.Checked = True
        Me.rsCashReceiptUse.fn3rdStatus = False
        Me.rsCashReceiptUse.fnChecked = True
        Me.rsCashReceiptUse.fnSelected = 0
        Me.rsCashReceiptUse.fnSet3rdText = "Center"
        Me.rsCashReceiptUse.fnSet3rdValue = "1"
        Me.rsCashReceiptUse.fnSetOffText = "사업자지출증빙용"
        Me.rsCashReceiptUse.fnSetOffValue = "2"
        Me.rsCashReceiptUse.fnSetOnText = "개인소득공제용"
        Me.rsCashReceiptUse.fnSetOnValue = "0"
        Me.rsCashReceiptUse.Location = New System.Drawing.Point(112, 0)
        Me.rsCashReceiptUse.Name = "rsCashReceiptUse"
        Me.rsCashReceiptUse.Selected = 0
        Me.rsCashReceiptUse.Size = New System.Drawing.Size(248, 24)
        Me.rsCashReceiptUse.TabIndex = 5
        '
        'frmSmsPayStep4
        '
        Me.ClientSize = New System.Drawing.Size(392, 288)
        Me.DoubleBuffered = True
        Me.Name = "frmSmsPayStep4"
        Me.Text = "영수증 선택"
        Me.pnlMain.ResumeLayout(False)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTax.ResumeLayout(False)
        Me.pnlTax.PerformLayout()
        Me.pnlCashReceipt.ResumeLayout(False)
        Me.pnlCashReceipt.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rsTaxReqTF As RiverControl.rcSwitch
    Friend WithEvents Label8 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents pnlTax As Panel
    Friend WithEvents RcCommentLabel1 As RiverControl.rcCommentLabel
    Friend WithEvents btnCompanyInfoModify As RiverControl.RiverButton
    Friend WithEvents txtBusinessNum3 As RiverControl.RiverTextBox
    Friend WithEvents txtBusinessNum2 As RiverControl.RiverTextBox
    Friend WithEvents txtBusinessNum1 As RiverControl.RiverTextBox
    Friend WithEvents txtOwnerName As RiverControl.RiverTextBox
    Friend WithEvents Label45 As Label
    Friend WithEvents txtCompanyTitle As RiverControl.RiverTextBox
    Friend WithEvents Label46 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents pnlCashReceipt As Panel
    Friend WithEvents RcCommentLabel2 As RiverControl.rcCommentLabel
    Friend WithEvents lblCashReceiptUse As Label
    Friend WithEvents lblCashNumber As Label
    Friend WithEvents txtCashNumber As RiverControl.RiverTextBox
    Friend WithEvents rsCashReceiptUse As RiverControl.rcSwitch
End Class
