<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserRegister
    Inherits GalnoZo.frm00ShowDialog

    'Form은(는) Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUserRegister))
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtUserPwd = New RiverControl.RiverTextBox()
        Me.txtUserPwd2 = New RiverControl.RiverTextBox()
        Me.txtUserMobile = New RiverControl.RiverTextBox()
        Me.btnSendAuthNum = New RiverControl.RiverButton()
        Me.txtMobileAuthNum = New RiverControl.RiverTextBox()
        Me.RcPwdSafeGrade1 = New RiverControl.rcPwdSafeGrade()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtUserName = New RiverControl.RiverTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCompanyTitle = New RiverControl.RiverTextBox()
        Me.RiverPanel1 = New RiverControl.RiverPanel()
        Me.chkConfirm2 = New RiverControl.rcCheckBox()
        Me.chkAgreeTF = New RiverControl.rcCheckBox()
        Me.chkConfirm1 = New RiverControl.rcCheckBox()
        Me.cboUserDiv = New RiverControl.RiverCombo()
        Me.cboAddrIdx = New RiverControl.RiverCombo()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtShopAddress = New RiverControl.RiverTextBox()
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.btnDupliCheck = New RiverControl.RiverButton()
        Me.txtUserId = New RiverControl.RiverTextBox()
        Me.txtUserEmail = New RiverControl.RiverTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnConfirmAuthNum = New RiverControl.RiverButton()
        Me.chkEmailEventTF = New RiverControl.rcCheckBox()
        Me.chkSmsEventTF = New RiverControl.rcCheckBox()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RiverPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(496, 560)
        Me.btnCancel.TabIndex = 0
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(400, 560)
        Me.btnOk.TabIndex = 3
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.chkEmailEventTF)
        Me.pnlMain.Controls.Add(Me.chkSmsEventTF)
        Me.pnlMain.Controls.Add(Me.btnConfirmAuthNum)
        Me.pnlMain.Controls.Add(Me.txtUserEmail)
        Me.pnlMain.Controls.Add(Me.Label7)
        Me.pnlMain.Controls.Add(Me.btnDupliCheck)
        Me.pnlMain.Controls.Add(Me.txtUserId)
        Me.pnlMain.Controls.Add(Me.RcDottedLine1)
        Me.pnlMain.Controls.Add(Me.txtShopAddress)
        Me.pnlMain.Controls.Add(Me.Label10)
        Me.pnlMain.Controls.Add(Me.Label15)
        Me.pnlMain.Controls.Add(Me.cboAddrIdx)
        Me.pnlMain.Controls.Add(Me.cboUserDiv)
        Me.pnlMain.Controls.Add(Me.txtCompanyTitle)
        Me.pnlMain.Controls.Add(Me.Label8)
        Me.pnlMain.Controls.Add(Me.Label9)
        Me.pnlMain.Controls.Add(Me.txtUserName)
        Me.pnlMain.Controls.Add(Me.RcPwdSafeGrade1)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.txtMobileAuthNum)
        Me.pnlMain.Controls.Add(Me.btnSendAuthNum)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.txtUserMobile)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.txtUserPwd2)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.txtUserPwd)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Size = New System.Drawing.Size(578, 432)
        Me.pnlMain.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(560, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "엔트로FIT 사용자 등록"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserPwd
        '
        Me.txtUserPwd.BackColor = System.Drawing.Color.White
        Me.txtUserPwd.ForeColor = System.Drawing.Color.Black
        Me.txtUserPwd.Location = New System.Drawing.Point(120, 209)
        Me.txtUserPwd.MaxLength = 16
        Me.txtUserPwd.Name = "txtUserPwd"
        Me.txtUserPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtUserPwd.SetBackColor = System.Drawing.Color.White
        Me.txtUserPwd.SetBackColorChange = True
        Me.txtUserPwd.SetEnterToTabTF = False
        Me.txtUserPwd.SetForeColor = System.Drawing.Color.Black
        Me.txtUserPwd.SetInputAutoComma = False
        Me.txtUserPwd.SetInputDecimalPoint = False
        Me.txtUserPwd.SetInputMinus = False
        Me.txtUserPwd.SetInputNumber = False
        Me.txtUserPwd.SetInputPlus = False
        Me.txtUserPwd.Size = New System.Drawing.Size(152, 23)
        Me.txtUserPwd.TabIndex = 15
        Me.txtUserPwd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUserPwd.TextDefault = ""
        '
        'txtUserPwd2
        '
        Me.txtUserPwd2.BackColor = System.Drawing.Color.White
        Me.txtUserPwd2.ForeColor = System.Drawing.Color.Black
        Me.txtUserPwd2.Location = New System.Drawing.Point(120, 241)
        Me.txtUserPwd2.MaxLength = 16
        Me.txtUserPwd2.Name = "txtUserPwd2"
        Me.txtUserPwd2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtUserPwd2.SetBackColor = System.Drawing.Color.White
        Me.txtUserPwd2.SetBackColorChange = True
        Me.txtUserPwd2.SetEnterToTabTF = False
        Me.txtUserPwd2.SetForeColor = System.Drawing.Color.Black
        Me.txtUserPwd2.SetInputAutoComma = False
        Me.txtUserPwd2.SetInputDecimalPoint = False
        Me.txtUserPwd2.SetInputMinus = False
        Me.txtUserPwd2.SetInputNumber = False
        Me.txtUserPwd2.SetInputPlus = False
        Me.txtUserPwd2.Size = New System.Drawing.Size(152, 23)
        Me.txtUserPwd2.TabIndex = 17
        Me.txtUserPwd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUserPwd2.TextDefault = ""
        '
        'txtUserMobile
        '
        Me.txtUserMobile.BackColor = System.Drawing.Color.White
        Me.txtUserMobile.ForeColor = System.Drawing.Color.Black
        Me.txtUserMobile.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUserMobile.Location = New System.Drawing.Point(120, 305)
        Me.txtUserMobile.MaxLength = 11
        Me.txtUserMobile.Name = "txtUserMobile"
        Me.txtUserMobile.SetBackColor = System.Drawing.Color.White
        Me.txtUserMobile.SetBackColorChange = True
        Me.txtUserMobile.SetEnterToTabTF = False
        Me.txtUserMobile.SetForeColor = System.Drawing.Color.Black
        Me.txtUserMobile.SetInputAutoComma = False
        Me.txtUserMobile.SetInputDecimalPoint = False
        Me.txtUserMobile.SetInputMinus = False
        Me.txtUserMobile.SetInputNumber = True
        Me.txtUserMobile.SetInputPlus = False
        Me.txtUserMobile.Size = New System.Drawing.Size(152, 23)
        Me.txtUserMobile.TabIndex = 22
        Me.txtUserMobile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUserMobile.TextDefault = ""
        '
        'btnSendAuthNum
        '
        Me.btnSendAuthNum.ForeColor = System.Drawing.Color.Black
        Me.btnSendAuthNum.Location = New System.Drawing.Point(280, 304)
        Me.btnSendAuthNum.Name = "btnSendAuthNum"
        Me.btnSendAuthNum.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ROUND
        Me.btnSendAuthNum.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSendAuthNum.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSendAuthNum.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSendAuthNum.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSendAuthNum.SetImageXGap = 0
        Me.btnSendAuthNum.SetImageYGap = 0
        Me.btnSendAuthNum.SetLeftRounding = True
        Me.btnSendAuthNum.SetOnOff = True
        Me.btnSendAuthNum.SetRightRounding = True
        Me.btnSendAuthNum.SetSubTextMode = False
        Me.btnSendAuthNum.SetXGap = 0
        Me.btnSendAuthNum.SetYGap = 0
        Me.btnSendAuthNum.Size = New System.Drawing.Size(160, 24)
        Me.btnSendAuthNum.TabIndex = 23
        Me.btnSendAuthNum.Text = "인증번호 전송"
        Me.btnSendAuthNum.UseVisualStyleBackColor = True
        '
        'txtMobileAuthNum
        '
        Me.txtMobileAuthNum.BackColor = System.Drawing.Color.White
        Me.txtMobileAuthNum.ForeColor = System.Drawing.Color.Black
        Me.txtMobileAuthNum.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMobileAuthNum.Location = New System.Drawing.Point(120, 337)
        Me.txtMobileAuthNum.MaxLength = 6
        Me.txtMobileAuthNum.Name = "txtMobileAuthNum"
        Me.txtMobileAuthNum.SetBackColor = System.Drawing.Color.White
        Me.txtMobileAuthNum.SetBackColorChange = True
        Me.txtMobileAuthNum.SetEnterToTabTF = False
        Me.txtMobileAuthNum.SetForeColor = System.Drawing.Color.Black
        Me.txtMobileAuthNum.SetInputAutoComma = False
        Me.txtMobileAuthNum.SetInputDecimalPoint = False
        Me.txtMobileAuthNum.SetInputMinus = False
        Me.txtMobileAuthNum.SetInputNumber = True
        Me.txtMobileAuthNum.SetInputPlus = False
        Me.txtMobileAuthNum.Size = New System.Drawing.Size(152, 23)
        Me.txtMobileAuthNum.TabIndex = 25
        Me.txtMobileAuthNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMobileAuthNum.TextDefault = ""
        '
        'RcPwdSafeGrade1
        '
        Me.RcPwdSafeGrade1.BackColor = System.Drawing.Color.Transparent
        Me.RcPwdSafeGrade1.Location = New System.Drawing.Point(280, 240)
        Me.RcPwdSafeGrade1.Name = "RcPwdSafeGrade1"
        Me.RcPwdSafeGrade1.SetTextBox = Me.txtUserPwd
        Me.RcPwdSafeGrade1.SetTextBoxPwd = Me.txtUserPwd2
        Me.RcPwdSafeGrade1.Size = New System.Drawing.Size(160, 24)
        Me.RcPwdSafeGrade1.TabIndex = 18
        Me.RcPwdSafeGrade1.TabStop = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 336)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "인증번호"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 304)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "휴대폰"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 240)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "비밀번호 확인"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 208)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "비밀번호"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 176)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "아이디"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(8, 64)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 24)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "이름"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserName
        '
        Me.txtUserName.BackColor = System.Drawing.Color.White
        Me.txtUserName.ForeColor = System.Drawing.Color.Black
        Me.txtUserName.Location = New System.Drawing.Point(120, 65)
        Me.txtUserName.MaxLength = 10
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.SetBackColor = System.Drawing.Color.White
        Me.txtUserName.SetBackColorChange = True
        Me.txtUserName.SetEnterToTabTF = False
        Me.txtUserName.SetForeColor = System.Drawing.Color.Black
        Me.txtUserName.SetInputAutoComma = False
        Me.txtUserName.SetInputDecimalPoint = False
        Me.txtUserName.SetInputMinus = False
        Me.txtUserName.SetInputNumber = False
        Me.txtUserName.SetInputPlus = False
        Me.txtUserName.Size = New System.Drawing.Size(152, 23)
        Me.txtUserName.TabIndex = 3
        Me.txtUserName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUserName.TextDefault = ""
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(8, 96)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 24)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "회사명"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCompanyTitle
        '
        Me.txtCompanyTitle.BackColor = System.Drawing.Color.White
        Me.txtCompanyTitle.ForeColor = System.Drawing.Color.Black
        Me.txtCompanyTitle.Location = New System.Drawing.Point(120, 97)
        Me.txtCompanyTitle.MaxLength = 10
        Me.txtCompanyTitle.Name = "txtCompanyTitle"
        Me.txtCompanyTitle.SetBackColor = System.Drawing.Color.White
        Me.txtCompanyTitle.SetBackColorChange = True
        Me.txtCompanyTitle.SetEnterToTabTF = False
        Me.txtCompanyTitle.SetForeColor = System.Drawing.Color.Black
        Me.txtCompanyTitle.SetInputAutoComma = False
        Me.txtCompanyTitle.SetInputDecimalPoint = False
        Me.txtCompanyTitle.SetInputMinus = False
        Me.txtCompanyTitle.SetInputNumber = False
        Me.txtCompanyTitle.SetInputPlus = False
        Me.txtCompanyTitle.Size = New System.Drawing.Size(152, 23)
        Me.txtCompanyTitle.TabIndex = 5
        Me.txtCompanyTitle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCompanyTitle.TextDefault = ""
        '
        'RiverPanel1
        '
        Me.RiverPanel1.Controls.Add(Me.chkConfirm2)
        Me.RiverPanel1.Controls.Add(Me.chkAgreeTF)
        Me.RiverPanel1.Controls.Add(Me.chkConfirm1)
        Me.RiverPanel1.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel1.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel1.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel1.Location = New System.Drawing.Point(8, 448)
        Me.RiverPanel1.Name = "RiverPanel1"
        Me.RiverPanel1.Size = New System.Drawing.Size(576, 104)
        Me.RiverPanel1.TabIndex = 2
        '
        'chkConfirm2
        '
        Me.chkConfirm2.BackColor = System.Drawing.Color.Transparent
        Me.chkConfirm2.Checked = False
        Me.chkConfirm2.EventEnabled = True
        Me.chkConfirm2.fnGetText = "데이터 파기에 따른 책임을 지지 않습니다."
        Me.chkConfirm2.Location = New System.Drawing.Point(8, 40)
        Me.chkConfirm2.Name = "chkConfirm2"
        Me.chkConfirm2.Size = New System.Drawing.Size(544, 23)
        Me.chkConfirm2.TabIndex = 1
        '
        'chkAgreeTF
        '
        Me.chkAgreeTF.BackColor = System.Drawing.Color.Transparent
        Me.chkAgreeTF.Checked = False
        Me.chkAgreeTF.EventEnabled = True
        Me.chkAgreeTF.fnGetText = "위 내용에 최종 동의하며, 회원 가입을 진행합니다."
        Me.chkAgreeTF.Location = New System.Drawing.Point(8, 72)
        Me.chkAgreeTF.Name = "chkAgreeTF"
        Me.chkAgreeTF.Size = New System.Drawing.Size(376, 23)
        Me.chkAgreeTF.TabIndex = 2
        '
        'chkConfirm1
        '
        Me.chkConfirm1.BackColor = System.Drawing.Color.Transparent
        Me.chkConfirm1.Checked = False
        Me.chkConfirm1.EventEnabled = True
        Me.chkConfirm1.fnGetText = "3개월 이상 미접속시 모든 데이터는 파기됩니다."
        Me.chkConfirm1.Location = New System.Drawing.Point(8, 8)
        Me.chkConfirm1.Name = "chkConfirm1"
        Me.chkConfirm1.Size = New System.Drawing.Size(544, 23)
        Me.chkConfirm1.TabIndex = 0
        '
        'cboUserDiv
        '
        Me.cboUserDiv.BackColor = System.Drawing.SystemColors.Window
        Me.cboUserDiv.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboUserDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUserDiv.fnSetDefaultTextColor = True
        Me.cboUserDiv.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboUserDiv.ItemHeight = 17
        Me.cboUserDiv.Location = New System.Drawing.Point(280, 97)
        Me.cboUserDiv.Name = "cboUserDiv"
        Me.cboUserDiv.Size = New System.Drawing.Size(160, 23)
        Me.cboUserDiv.TabIndex = 6
        '
        'cboAddrIdx
        '
        Me.cboAddrIdx.BackColor = System.Drawing.SystemColors.Window
        Me.cboAddrIdx.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboAddrIdx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAddrIdx.fnSetDefaultTextColor = True
        Me.cboAddrIdx.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboAddrIdx.ItemHeight = 17
        Me.cboAddrIdx.Location = New System.Drawing.Point(120, 129)
        Me.cboAddrIdx.Name = "cboAddrIdx"
        Me.cboAddrIdx.Size = New System.Drawing.Size(152, 23)
        Me.cboAddrIdx.TabIndex = 8
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Location = New System.Drawing.Point(8, 32)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(560, 23)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "엔트로FIT 회원 가입을 진행합니다. 아래의 정보를 정확히 입력하여 주세요."
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(8, 128)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 24)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "주소"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtShopAddress
        '
        Me.txtShopAddress.BackColor = System.Drawing.Color.White
        Me.txtShopAddress.ForeColor = System.Drawing.Color.Black
        Me.txtShopAddress.Location = New System.Drawing.Point(280, 129)
        Me.txtShopAddress.MaxLength = 100
        Me.txtShopAddress.Name = "txtShopAddress"
        Me.txtShopAddress.SetBackColor = System.Drawing.Color.White
        Me.txtShopAddress.SetBackColorChange = True
        Me.txtShopAddress.SetEnterToTabTF = False
        Me.txtShopAddress.SetForeColor = System.Drawing.Color.Black
        Me.txtShopAddress.SetInputAutoComma = False
        Me.txtShopAddress.SetInputDecimalPoint = False
        Me.txtShopAddress.SetInputMinus = False
        Me.txtShopAddress.SetInputNumber = False
        Me.txtShopAddress.SetInputPlus = False
        Me.txtShopAddress.Size = New System.Drawing.Size(288, 23)
        Me.txtShopAddress.TabIndex = 9
        Me.txtShopAddress.TextDefault = ""
        '
        'RcDottedLine1
        '
        Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine1.Location = New System.Drawing.Point(8, 160)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(560, 9)
        Me.RcDottedLine1.TabIndex = 10
        Me.RcDottedLine1.TabStop = False
        '
        'btnDupliCheck
        '
        Me.btnDupliCheck.ForeColor = System.Drawing.Color.Black
        Me.btnDupliCheck.Location = New System.Drawing.Point(280, 176)
        Me.btnDupliCheck.Name = "btnDupliCheck"
        Me.btnDupliCheck.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ROUND
        Me.btnDupliCheck.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnDupliCheck.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnDupliCheck.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnDupliCheck.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnDupliCheck.SetImageXGap = 0
        Me.btnDupliCheck.SetImageYGap = 0
        Me.btnDupliCheck.SetLeftRounding = True
        Me.btnDupliCheck.SetOnOff = True
        Me.btnDupliCheck.SetRightRounding = True
        Me.btnDupliCheck.SetSubTextMode = False
        Me.btnDupliCheck.SetXGap = 0
        Me.btnDupliCheck.SetYGap = 0
        Me.btnDupliCheck.Size = New System.Drawing.Size(160, 24)
        Me.btnDupliCheck.TabIndex = 13
        Me.btnDupliCheck.Text = "중복 확인"
        Me.btnDupliCheck.UseVisualStyleBackColor = True
        '
        'txtUserId
        '
        Me.txtUserId.BackColor = System.Drawing.Color.White
        Me.txtUserId.ForeColor = System.Drawing.Color.Black
        Me.txtUserId.Location = New System.Drawing.Point(120, 177)
        Me.txtUserId.MaxLength = 16
        Me.txtUserId.Name = "txtUserId"
        Me.txtUserId.SetBackColor = System.Drawing.Color.White
        Me.txtUserId.SetBackColorChange = True
        Me.txtUserId.SetEnterToTabTF = False
        Me.txtUserId.SetForeColor = System.Drawing.Color.Black
        Me.txtUserId.SetInputAutoComma = False
        Me.txtUserId.SetInputDecimalPoint = False
        Me.txtUserId.SetInputMinus = False
        Me.txtUserId.SetInputNumber = False
        Me.txtUserId.SetInputPlus = False
        Me.txtUserId.Size = New System.Drawing.Size(152, 23)
        Me.txtUserId.TabIndex = 12
        Me.txtUserId.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUserId.TextDefault = ""
        '
        'txtUserEmail
        '
        Me.txtUserEmail.BackColor = System.Drawing.Color.White
        Me.txtUserEmail.ForeColor = System.Drawing.Color.Black
        Me.txtUserEmail.Location = New System.Drawing.Point(120, 273)
        Me.txtUserEmail.MaxLength = 40
        Me.txtUserEmail.Name = "txtUserEmail"
        Me.txtUserEmail.SetBackColor = System.Drawing.Color.White
        Me.txtUserEmail.SetBackColorChange = True
        Me.txtUserEmail.SetEnterToTabTF = False
        Me.txtUserEmail.SetForeColor = System.Drawing.Color.Black
        Me.txtUserEmail.SetInputAutoComma = False
        Me.txtUserEmail.SetInputDecimalPoint = False
        Me.txtUserEmail.SetInputMinus = False
        Me.txtUserEmail.SetInputNumber = False
        Me.txtUserEmail.SetInputPlus = False
        Me.txtUserEmail.Size = New System.Drawing.Size(152, 23)
        Me.txtUserEmail.TabIndex = 20
        Me.txtUserEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUserEmail.TextDefault = ""
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(8, 272)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 24)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "이메일"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnConfirmAuthNum
        '
        Me.btnConfirmAuthNum.ForeColor = System.Drawing.Color.Black
        Me.btnConfirmAuthNum.Location = New System.Drawing.Point(280, 336)
        Me.btnConfirmAuthNum.Name = "btnConfirmAuthNum"
        Me.btnConfirmAuthNum.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ROUND
        Me.btnConfirmAuthNum.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnConfirmAuthNum.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnConfirmAuthNum.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnConfirmAuthNum.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnConfirmAuthNum.SetImageXGap = 0
        Me.btnConfirmAuthNum.SetImageYGap = 0
        Me.btnConfirmAuthNum.SetLeftRounding = True
        Me.btnConfirmAuthNum.SetOnOff = True
        Me.btnConfirmAuthNum.SetRightRounding = True
        Me.btnConfirmAuthNum.SetSubTextMode = False
        Me.btnConfirmAuthNum.SetXGap = 0
        Me.btnConfirmAuthNum.SetYGap = 0
        Me.btnConfirmAuthNum.Size = New System.Drawing.Size(160, 24)
        Me.btnConfirmAuthNum.TabIndex = 26
        Me.btnConfirmAuthNum.Text = "인증번호 확인"
        Me.btnConfirmAuthNum.UseVisualStyleBackColor = True
        '
        'chkEmailEventTF
        '
        Me.chkEmailEventTF.BackColor = System.Drawing.Color.Transparent
        Me.chkEmailEventTF.Checked = False
        Me.chkEmailEventTF.EventEnabled = True
        Me.chkEmailEventTF.fnGetText = "이벤트 이메일 수신 동의"
        Me.chkEmailEventTF.Location = New System.Drawing.Point(120, 400)
        Me.chkEmailEventTF.Name = "chkEmailEventTF"
        Me.chkEmailEventTF.Size = New System.Drawing.Size(200, 24)
        Me.chkEmailEventTF.TabIndex = 28
        '
        'chkSmsEventTF
        '
        Me.chkSmsEventTF.BackColor = System.Drawing.Color.Transparent
        Me.chkSmsEventTF.Checked = False
        Me.chkSmsEventTF.EventEnabled = True
        Me.chkSmsEventTF.fnGetText = "이벤트 SMS 수신 동의"
        Me.chkSmsEventTF.Location = New System.Drawing.Point(120, 368)
        Me.chkSmsEventTF.Name = "chkSmsEventTF"
        Me.chkSmsEventTF.Size = New System.Drawing.Size(200, 24)
        Me.chkSmsEventTF.TabIndex = 27
        '
        'frmUserRegister
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(592, 592)
        Me.Controls.Add(Me.RiverPanel1)
        Me.DoubleBuffered = True
        Me.Name = "frmUserRegister"
        Me.Text = "엔트로FIT 사용자 등록"
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.Controls.SetChildIndex(Me.btnOk, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.RiverPanel1, 0)
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RiverPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label14 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtUserPwd As RiverControl.RiverTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtUserPwd2 As RiverControl.RiverTextBox
    Friend WithEvents btnSendAuthNum As RiverControl.RiverButton
    Friend WithEvents Label4 As Label
    Friend WithEvents txtUserMobile As RiverControl.RiverTextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtMobileAuthNum As RiverControl.RiverTextBox
    Friend WithEvents RcPwdSafeGrade1 As RiverControl.rcPwdSafeGrade
    Friend WithEvents Label9 As Label
    Friend WithEvents txtUserName As RiverControl.RiverTextBox
    Friend WithEvents txtCompanyTitle As RiverControl.RiverTextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents RiverPanel1 As RiverControl.RiverPanel
    Friend WithEvents chkConfirm2 As RiverControl.rcCheckBox
    Friend WithEvents chkAgreeTF As RiverControl.rcCheckBox
    Friend WithEvents chkConfirm1 As RiverControl.rcCheckBox
    Friend WithEvents cboUserDiv As RiverControl.RiverCombo
    Friend WithEvents cboAddrIdx As RiverControl.RiverCombo
    Friend WithEvents chkEmailEventTF As RiverControl.rcCheckBox
    Friend WithEvents chkSmsEventTF As RiverControl.rcCheckBox
    Friend WithEvents btnConfirmAuthNum As RiverControl.RiverButton
    Friend WithEvents txtUserEmail As RiverControl.RiverTextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents btnDupliCheck As RiverControl.RiverButton
    Friend WithEvents txtUserId As RiverControl.RiverTextBox
    Friend WithEvents RcDottedLine1 As RiverControl.rcDottedLine
    Friend WithEvents txtShopAddress As RiverControl.RiverTextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label15 As Label
End Class
