<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInnoPayCancelReq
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInnoPayCancelReq))
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.txtAuthNum = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtAuthDate = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtAmount = New System.Windows.Forms.Label()
        Me.lblPayPrice = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtCancelPassword = New RiverControl.RiverTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCancelMsg = New RiverControl.RiverTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPayMethodName = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtAccountNumber = New RiverControl.RiverTextBox()
        Me.cboBankName = New RiverControl.RiverCombo()
        Me.btnBankConfirm = New RiverControl.RiverButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtBankOwner = New RiverControl.RiverTextBox()
        Me.chkInnoPayPwdSaveTF = New RiverControl.rcCheckBox()
        Me.cboPaymentUserName = New RiverControl.RiverCombo()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(368, 360)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(272, 360)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.cboPaymentUserName)
        Me.pnlMain.Controls.Add(Me.Label7)
        Me.pnlMain.Controls.Add(Me.chkInnoPayPwdSaveTF)
        Me.pnlMain.Controls.Add(Me.txtBankOwner)
        Me.pnlMain.Controls.Add(Me.btnBankConfirm)
        Me.pnlMain.Controls.Add(Me.txtAccountNumber)
        Me.pnlMain.Controls.Add(Me.Label9)
        Me.pnlMain.Controls.Add(Me.cboBankName)
        Me.pnlMain.Controls.Add(Me.txtPayMethodName)
        Me.pnlMain.Controls.Add(Me.Label8)
        Me.pnlMain.Controls.Add(Me.txtCancelMsg)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.txtCancelPassword)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.RcDottedLine1)
        Me.pnlMain.Controls.Add(Me.txtAuthNum)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.txtAuthDate)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.txtAmount)
        Me.pnlMain.Controls.Add(Me.lblPayPrice)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(448, 344)
        '
        'RcDottedLine1
        '
        Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine1.Location = New System.Drawing.Point(8, 168)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(432, 9)
        Me.RcDottedLine1.TabIndex = 21
        Me.RcDottedLine1.TabStop = False
        '
        'txtAuthNum
        '
        Me.txtAuthNum.BackColor = System.Drawing.Color.Transparent
        Me.txtAuthNum.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtAuthNum.ForeColor = System.Drawing.Color.Black
        Me.txtAuthNum.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtAuthNum.Location = New System.Drawing.Point(128, 104)
        Me.txtAuthNum.Name = "txtAuthNum"
        Me.txtAuthNum.Size = New System.Drawing.Size(120, 24)
        Me.txtAuthNum.TabIndex = 18
        Me.txtAuthNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 24)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "승인번호"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAuthDate
        '
        Me.txtAuthDate.BackColor = System.Drawing.Color.Transparent
        Me.txtAuthDate.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtAuthDate.ForeColor = System.Drawing.Color.Black
        Me.txtAuthDate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtAuthDate.Location = New System.Drawing.Point(128, 72)
        Me.txtAuthDate.Name = "txtAuthDate"
        Me.txtAuthDate.Size = New System.Drawing.Size(120, 24)
        Me.txtAuthDate.TabIndex = 16
        Me.txtAuthDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 24)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "결제일자"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAmount
        '
        Me.txtAmount.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtAmount.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtAmount.ForeColor = System.Drawing.Color.OrangeRed
        Me.txtAmount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtAmount.Location = New System.Drawing.Point(128, 136)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(120, 24)
        Me.txtAmount.TabIndex = 20
        Me.txtAmount.Text = "0"
        Me.txtAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPayPrice
        '
        Me.lblPayPrice.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPayPrice.ForeColor = System.Drawing.Color.DimGray
        Me.lblPayPrice.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPayPrice.Location = New System.Drawing.Point(8, 136)
        Me.lblPayPrice.Name = "lblPayPrice"
        Me.lblPayPrice.Size = New System.Drawing.Size(112, 24)
        Me.lblPayPrice.TabIndex = 19
        Me.lblPayPrice.Text = "원결제 금액"
        Me.lblPayPrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(376, 23)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "온라인 거래취소"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCancelPassword
        '
        Me.txtCancelPassword.BackColor = System.Drawing.Color.White
        Me.txtCancelPassword.ForeColor = System.Drawing.Color.Black
        Me.txtCancelPassword.Location = New System.Drawing.Point(128, 216)
        Me.txtCancelPassword.MaxLength = 20
        Me.txtCancelPassword.Name = "txtCancelPassword"
        Me.txtCancelPassword.SetBackColor = System.Drawing.Color.White
        Me.txtCancelPassword.SetBackColorChange = True
        Me.txtCancelPassword.SetEnterToTabTF = False
        Me.txtCancelPassword.SetForeColor = System.Drawing.Color.Black
        Me.txtCancelPassword.SetInputAutoComma = False
        Me.txtCancelPassword.SetInputDecimalPoint = False
        Me.txtCancelPassword.SetInputMinus = False
        Me.txtCancelPassword.SetInputNumber = False
        Me.txtCancelPassword.SetInputPlus = False
        Me.txtCancelPassword.Size = New System.Drawing.Size(120, 23)
        Me.txtCancelPassword.TabIndex = 29
        Me.txtCancelPassword.TextDefault = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 216)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 24)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "취소 비밀번호"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCancelMsg
        '
        Me.txtCancelMsg.BackColor = System.Drawing.Color.White
        Me.txtCancelMsg.ForeColor = System.Drawing.Color.Black
        Me.txtCancelMsg.Location = New System.Drawing.Point(128, 248)
        Me.txtCancelMsg.MaxLength = 20
        Me.txtCancelMsg.Name = "txtCancelMsg"
        Me.txtCancelMsg.SetBackColor = System.Drawing.Color.White
        Me.txtCancelMsg.SetBackColorChange = True
        Me.txtCancelMsg.SetEnterToTabTF = False
        Me.txtCancelMsg.SetForeColor = System.Drawing.Color.Black
        Me.txtCancelMsg.SetInputAutoComma = False
        Me.txtCancelMsg.SetInputDecimalPoint = False
        Me.txtCancelMsg.SetInputMinus = False
        Me.txtCancelMsg.SetInputNumber = False
        Me.txtCancelMsg.SetInputPlus = False
        Me.txtCancelMsg.Size = New System.Drawing.Size(312, 23)
        Me.txtCancelMsg.TabIndex = 31
        Me.txtCancelMsg.TextDefault = "고객 취소 요청"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 248)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 24)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "취소 사유"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayMethodName
        '
        Me.txtPayMethodName.BackColor = System.Drawing.Color.Transparent
        Me.txtPayMethodName.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPayMethodName.ForeColor = System.Drawing.Color.Black
        Me.txtPayMethodName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtPayMethodName.Location = New System.Drawing.Point(128, 40)
        Me.txtPayMethodName.Name = "txtPayMethodName"
        Me.txtPayMethodName.Size = New System.Drawing.Size(120, 24)
        Me.txtPayMethodName.TabIndex = 33
        Me.txtPayMethodName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(8, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 24)
        Me.Label8.TabIndex = 32
        Me.Label8.Text = "결제방법"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAccountNumber
        '
        Me.txtAccountNumber.BackColor = System.Drawing.Color.White
        Me.txtAccountNumber.ForeColor = System.Drawing.Color.Black
        Me.txtAccountNumber.Location = New System.Drawing.Point(256, 280)
        Me.txtAccountNumber.MaxLength = 40
        Me.txtAccountNumber.Name = "txtAccountNumber"
        Me.txtAccountNumber.SetBackColor = System.Drawing.Color.White
        Me.txtAccountNumber.SetBackColorChange = True
        Me.txtAccountNumber.SetEnterToTabTF = False
        Me.txtAccountNumber.SetForeColor = System.Drawing.Color.Black
        Me.txtAccountNumber.SetInputAutoComma = False
        Me.txtAccountNumber.SetInputDecimalPoint = False
        Me.txtAccountNumber.SetInputMinus = False
        Me.txtAccountNumber.SetInputNumber = False
        Me.txtAccountNumber.SetInputPlus = False
        Me.txtAccountNumber.Size = New System.Drawing.Size(184, 23)
        Me.txtAccountNumber.TabIndex = 27
        Me.txtAccountNumber.TextDefault = "계좌번호"
        '
        'cboBankName
        '
        Me.cboBankName.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboBankName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBankName.fnSetDefaultTextColor = True
        Me.cboBankName.Font = New System.Drawing.Font("맑은 고딕", 9.75!)
        Me.cboBankName.ItemHeight = 19
        Me.cboBankName.Location = New System.Drawing.Point(128, 280)
        Me.cboBankName.Name = "cboBankName"
        Me.cboBankName.Size = New System.Drawing.Size(120, 25)
        Me.cboBankName.TabIndex = 82
        '
        'btnBankConfirm
        '
        Me.btnBankConfirm.BackColor = System.Drawing.Color.White
        Me.btnBankConfirm.ForeColor = System.Drawing.Color.Black
        Me.btnBankConfirm.Location = New System.Drawing.Point(128, 312)
        Me.btnBankConfirm.Name = "btnBankConfirm"
        Me.btnBankConfirm.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.RiverColor
        Me.btnBankConfirm.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBankConfirm.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBankConfirm.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBankConfirm.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBankConfirm.SetFocusMark = True
        Me.btnBankConfirm.SetImageXGap = 0
        Me.btnBankConfirm.SetImageYGap = 0
        Me.btnBankConfirm.SetLeftRounding = True
        Me.btnBankConfirm.SetOnOff = True
        Me.btnBankConfirm.SetRightRounding = True
        Me.btnBankConfirm.SetSubTextMode = False
        Me.btnBankConfirm.SetXGap = 0
        Me.btnBankConfirm.SetYGap = 0
        Me.btnBankConfirm.Size = New System.Drawing.Size(120, 24)
        Me.btnBankConfirm.TabIndex = 95
        Me.btnBankConfirm.Text = "예금주 조회"
        Me.btnBankConfirm.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(8, 280)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 24)
        Me.Label9.TabIndex = 99
        Me.Label9.Text = "환불 계좌"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBankOwner
        '
        Me.txtBankOwner.BackColor = System.Drawing.Color.White
        Me.txtBankOwner.Enabled = False
        Me.txtBankOwner.ForeColor = System.Drawing.Color.Black
        Me.txtBankOwner.Location = New System.Drawing.Point(256, 312)
        Me.txtBankOwner.MaxLength = 40
        Me.txtBankOwner.Name = "txtBankOwner"
        Me.txtBankOwner.ReadOnly = True
        Me.txtBankOwner.SetBackColor = System.Drawing.Color.White
        Me.txtBankOwner.SetBackColorChange = True
        Me.txtBankOwner.SetEnterToTabTF = False
        Me.txtBankOwner.SetForeColor = System.Drawing.Color.Black
        Me.txtBankOwner.SetInputAutoComma = False
        Me.txtBankOwner.SetInputDecimalPoint = False
        Me.txtBankOwner.SetInputMinus = False
        Me.txtBankOwner.SetInputNumber = False
        Me.txtBankOwner.SetInputPlus = False
        Me.txtBankOwner.Size = New System.Drawing.Size(184, 23)
        Me.txtBankOwner.TabIndex = 101
        Me.txtBankOwner.TextDefault = "예금주"
        '
        'chkInnoPayPwdSaveTF
        '
        Me.chkInnoPayPwdSaveTF.BackColor = System.Drawing.Color.Transparent
        Me.chkInnoPayPwdSaveTF.Checked = False
        Me.chkInnoPayPwdSaveTF.EventEnabled = True
        Me.chkInnoPayPwdSaveTF.fnGetText = "비밀번호 저장"
        Me.chkInnoPayPwdSaveTF.Location = New System.Drawing.Point(256, 217)
        Me.chkInnoPayPwdSaveTF.Name = "chkInnoPayPwdSaveTF"
        Me.chkInnoPayPwdSaveTF.Size = New System.Drawing.Size(176, 23)
        Me.chkInnoPayPwdSaveTF.TabIndex = 102
        '
        'cboPaymentUserName
        '
        Me.cboPaymentUserName.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboPaymentUserName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPaymentUserName.fnSetDefaultTextColor = True
        Me.cboPaymentUserName.Font = New System.Drawing.Font("맑은 고딕", 9.75!)
        Me.cboPaymentUserName.ItemHeight = 19
        Me.cboPaymentUserName.Location = New System.Drawing.Point(128, 184)
        Me.cboPaymentUserName.Name = "cboPaymentUserName"
        Me.cboPaymentUserName.Size = New System.Drawing.Size(120, 25)
        Me.cboPaymentUserName.TabIndex = 107
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(8, 184)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 24)
        Me.Label7.TabIndex = 106
        Me.Label7.Text = "취소자"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmInnoPayCancelReq
        '
        Me.ClientSize = New System.Drawing.Size(464, 392)
        Me.DoubleBuffered = True
        Me.Name = "frmInnoPayCancelReq"
        Me.Text = "온라인 거래취소"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents RcDottedLine1 As RiverControl.rcDottedLine
    Friend WithEvents txtAuthNum As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents txtAuthDate As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtAmount As Label
    Friend WithEvents lblPayPrice As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents txtCancelPassword As RiverControl.RiverTextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtPayMethodName As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents txtCancelMsg As RiverControl.RiverTextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtAccountNumber As RiverControl.RiverTextBox
    Friend WithEvents cboBankName As RiverControl.RiverCombo
    Friend WithEvents btnBankConfirm As RiverControl.RiverButton
    Friend WithEvents Label9 As Label
    Friend WithEvents txtBankOwner As RiverControl.RiverTextBox
    Friend WithEvents chkInnoPayPwdSaveTF As RiverControl.rcCheckBox
    Friend WithEvents cboPaymentUserName As RiverControl.RiverCombo
    Friend WithEvents Label7 As Label
End Class
