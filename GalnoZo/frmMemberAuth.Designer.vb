<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberAuth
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemberAuth))
        Me.cboSender = New RiverControl.RiverCombo()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkAuthMethod = New RiverControl.rcSwitch()
        Me.RcDottedLine2 = New RiverControl.rcDottedLine()
        Me.btnSendAuth = New RiverControl.RiverButton()
        Me.txtMemberMobile = New System.Windows.Forms.Label()
        Me.btnAuthConfirm = New RiverControl.RiverButton()
        Me.lblMobile1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtMemberName = New System.Windows.Forms.Label()
        Me.txtAuthNum = New RiverControl.RiverTextBox()
        Me.lblMemberName = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(392, 256)
        '
        'btnOk
        '
        Me.btnOk.Enabled = False
        Me.btnOk.Location = New System.Drawing.Point(296, 256)
        Me.btnOk.Visible = False
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.cboSender)
        Me.pnlMain.Controls.Add(Me.Label7)
        Me.pnlMain.Controls.Add(Me.Label12)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.chkAuthMethod)
        Me.pnlMain.Controls.Add(Me.RcDottedLine2)
        Me.pnlMain.Controls.Add(Me.btnSendAuth)
        Me.pnlMain.Controls.Add(Me.txtMemberMobile)
        Me.pnlMain.Controls.Add(Me.btnAuthConfirm)
        Me.pnlMain.Controls.Add(Me.lblMobile1)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.txtMemberName)
        Me.pnlMain.Controls.Add(Me.txtAuthNum)
        Me.pnlMain.Controls.Add(Me.lblMemberName)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(472, 240)
        '
        'cboSender
        '
        Me.cboSender.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboSender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSender.fnSetDefaultTextColor = True
        Me.cboSender.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboSender.FormattingEnabled = True
        Me.cboSender.ItemHeight = 17
        Me.cboSender.Location = New System.Drawing.Point(120, 177)
        Me.cboSender.Name = "cboSender"
        Me.cboSender.Size = New System.Drawing.Size(144, 23)
        Me.cboSender.TabIndex = 25
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(8, 176)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 24)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "발신 번호"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Location = New System.Drawing.Point(8, 32)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(456, 23)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "등록된 회원 휴대폰으로 인증번호를 발송하여 회원을 인증합니다."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "인증 방법"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAuthMethod
        '
        Me.chkAuthMethod.BackColor = System.Drawing.Color.Transparent
        Me.chkAuthMethod.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.chkAuthMethod.Checked = True
        Me.chkAuthMethod.fnChecked = True
        Me.chkAuthMethod.fnSetOffText = "카카오톡"
        Me.chkAuthMethod.fnSetOnText = "문자"
        Me.chkAuthMethod.Location = New System.Drawing.Point(120, 144)
        Me.chkAuthMethod.Name = "chkAuthMethod"
        Me.chkAuthMethod.Size = New System.Drawing.Size(144, 24)
        Me.chkAuthMethod.TabIndex = 23
        '
        'RcDottedLine2
        '
        Me.RcDottedLine2.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine2.BackgroundImage = CType(resources.GetObject("RcDottedLine2.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine2.Location = New System.Drawing.Point(8, 128)
        Me.RcDottedLine2.Name = "RcDottedLine2"
        Me.RcDottedLine2.Size = New System.Drawing.Size(456, 9)
        Me.RcDottedLine2.TabIndex = 21
        Me.RcDottedLine2.TabStop = False
        '
        'btnSendAuth
        '
        Me.btnSendAuth.BackColor = System.Drawing.Color.White
        Me.btnSendAuth.ForeColor = System.Drawing.Color.Black
        Me.btnSendAuth.Location = New System.Drawing.Point(272, 176)
        Me.btnSendAuth.Name = "btnSendAuth"
        Me.btnSendAuth.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue_Line
        Me.btnSendAuth.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSendAuth.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSendAuth.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSendAuth.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSendAuth.SetImageXGap = 0
        Me.btnSendAuth.SetImageYGap = 0
        Me.btnSendAuth.SetLeftRounding = True
        Me.btnSendAuth.SetOnOff = True
        Me.btnSendAuth.SetRightRounding = True
        Me.btnSendAuth.SetSubTextMode = False
        Me.btnSendAuth.SetXGap = 0
        Me.btnSendAuth.SetYGap = 0
        Me.btnSendAuth.Size = New System.Drawing.Size(104, 24)
        Me.btnSendAuth.TabIndex = 26
        Me.btnSendAuth.Text = "인증번호 전송"
        Me.btnSendAuth.UseVisualStyleBackColor = False
        '
        'txtMemberMobile
        '
        Me.txtMemberMobile.BackColor = System.Drawing.Color.Transparent
        Me.txtMemberMobile.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberMobile.ForeColor = System.Drawing.Color.Black
        Me.txtMemberMobile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMemberMobile.Location = New System.Drawing.Point(120, 96)
        Me.txtMemberMobile.Name = "txtMemberMobile"
        Me.txtMemberMobile.Size = New System.Drawing.Size(160, 24)
        Me.txtMemberMobile.TabIndex = 20
        Me.txtMemberMobile.Text = "[휴대폰]"
        Me.txtMemberMobile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAuthConfirm
        '
        Me.btnAuthConfirm.BackColor = System.Drawing.Color.White
        Me.btnAuthConfirm.Enabled = False
        Me.btnAuthConfirm.ForeColor = System.Drawing.Color.Black
        Me.btnAuthConfirm.Location = New System.Drawing.Point(272, 208)
        Me.btnAuthConfirm.Name = "btnAuthConfirm"
        Me.btnAuthConfirm.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue_Line
        Me.btnAuthConfirm.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnAuthConfirm.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnAuthConfirm.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnAuthConfirm.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnAuthConfirm.SetImageXGap = 0
        Me.btnAuthConfirm.SetImageYGap = 0
        Me.btnAuthConfirm.SetLeftRounding = True
        Me.btnAuthConfirm.SetOnOff = True
        Me.btnAuthConfirm.SetRightRounding = True
        Me.btnAuthConfirm.SetSubTextMode = False
        Me.btnAuthConfirm.SetXGap = 0
        Me.btnAuthConfirm.SetYGap = 0
        Me.btnAuthConfirm.Size = New System.Drawing.Size(104, 24)
        Me.btnAuthConfirm.TabIndex = 29
        Me.btnAuthConfirm.Text = "인증번호 확인"
        Me.btnAuthConfirm.UseVisualStyleBackColor = False
        '
        'lblMobile1
        '
        Me.lblMobile1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMobile1.ForeColor = System.Drawing.Color.DimGray
        Me.lblMobile1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMobile1.Location = New System.Drawing.Point(8, 96)
        Me.lblMobile1.Name = "lblMobile1"
        Me.lblMobile1.Size = New System.Drawing.Size(104, 24)
        Me.lblMobile1.TabIndex = 19
        Me.lblMobile1.Text = "휴대폰"
        Me.lblMobile1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 208)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "인증 번호"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemberName
        '
        Me.txtMemberName.BackColor = System.Drawing.Color.Transparent
        Me.txtMemberName.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberName.ForeColor = System.Drawing.Color.Black
        Me.txtMemberName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMemberName.Location = New System.Drawing.Point(120, 64)
        Me.txtMemberName.Name = "txtMemberName"
        Me.txtMemberName.Size = New System.Drawing.Size(160, 24)
        Me.txtMemberName.TabIndex = 18
        Me.txtMemberName.Text = "[이름]"
        Me.txtMemberName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAuthNum
        '
        Me.txtAuthNum.BackColor = System.Drawing.Color.White
        Me.txtAuthNum.Enabled = False
        Me.txtAuthNum.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.txtAuthNum.ForeColor = System.Drawing.Color.Black
        Me.txtAuthNum.Location = New System.Drawing.Point(120, 209)
        Me.txtAuthNum.MaxLength = 4
        Me.txtAuthNum.Name = "txtAuthNum"
        Me.txtAuthNum.SetBackColor = System.Drawing.Color.White
        Me.txtAuthNum.SetBackColorChange = True
        Me.txtAuthNum.SetEnterToTabTF = False
        Me.txtAuthNum.SetForeColor = System.Drawing.Color.Black
        Me.txtAuthNum.SetInputAutoComma = True
        Me.txtAuthNum.SetInputDecimalPoint = False
        Me.txtAuthNum.SetInputMinus = False
        Me.txtAuthNum.SetInputNumber = False
        Me.txtAuthNum.SetInputPlus = False
        Me.txtAuthNum.Size = New System.Drawing.Size(144, 23)
        Me.txtAuthNum.TabIndex = 28
        Me.txtAuthNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtAuthNum.TextDefault = ""
        '
        'lblMemberName
        '
        Me.lblMemberName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMemberName.ForeColor = System.Drawing.Color.DimGray
        Me.lblMemberName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMemberName.Location = New System.Drawing.Point(8, 64)
        Me.lblMemberName.Name = "lblMemberName"
        Me.lblMemberName.Size = New System.Drawing.Size(104, 24)
        Me.lblMemberName.TabIndex = 17
        Me.lblMemberName.Text = "이름"
        Me.lblMemberName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "회원 인증"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMemberAuth
        '
        Me.ClientSize = New System.Drawing.Size(488, 288)
        Me.DoubleBuffered = True
        Me.Name = "frmMemberAuth"
        Me.Text = "회원 인증"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboSender As RiverControl.RiverCombo
    Friend WithEvents Label7 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents chkAuthMethod As RiverControl.rcSwitch
    Friend WithEvents RcDottedLine2 As RiverControl.rcDottedLine
    Friend WithEvents btnSendAuth As RiverControl.RiverButton
    Friend WithEvents txtMemberMobile As Label
    Friend WithEvents btnAuthConfirm As RiverControl.RiverButton
    Friend WithEvents lblMobile1 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txtMemberName As Label
    Friend WithEvents txtAuthNum As RiverControl.RiverTextBox
    Friend WithEvents lblMemberName As Label
    Friend WithEvents Label14 As Label
End Class
