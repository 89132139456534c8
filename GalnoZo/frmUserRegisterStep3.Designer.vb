<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserRegisterStep3
    Inherits frm00ShowDialog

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
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnDupliCheck = New RiverControl.RiverButton()
        Me.txtUserId = New RiverControl.RiverTextBox()
        Me.RcPwdSafeGrade1 = New RiverControl.rcPwdSafeGrade()
        Me.txtUserPwd = New RiverControl.RiverTextBox()
        Me.txtUserPwd2 = New RiverControl.RiverTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RcCommentLabel1 = New RiverControl.rcCommentLabel()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCancel.Location = New System.Drawing.Point(408, 208)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(312, 208)
        Me.btnOk.Text = "다음"
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.RcCommentLabel1)
        Me.pnlMain.Controls.Add(Me.btnDupliCheck)
        Me.pnlMain.Controls.Add(Me.txtUserId)
        Me.pnlMain.Controls.Add(Me.RcPwdSafeGrade1)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.txtUserPwd2)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.txtUserPwd)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.Label15)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(488, 192)
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Location = New System.Drawing.Point(8, 32)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(432, 23)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "로그인을 위한 계정을 등록해 주세요."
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
        Me.Label14.Size = New System.Drawing.Size(432, 23)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "계정 등록"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDupliCheck
        '
        Me.btnDupliCheck.ForeColor = System.Drawing.Color.Black
        Me.btnDupliCheck.Location = New System.Drawing.Point(280, 64)
        Me.btnDupliCheck.Name = "btnDupliCheck"
        Me.btnDupliCheck.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.style7
        Me.btnDupliCheck.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnDupliCheck.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnDupliCheck.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnDupliCheck.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnDupliCheck.SetFocusMark = True
        Me.btnDupliCheck.SetImageXGap = 0
        Me.btnDupliCheck.SetImageYGap = 0
        Me.btnDupliCheck.SetLeftRounding = True
        Me.btnDupliCheck.SetOnOff = True
        Me.btnDupliCheck.SetRightRounding = True
        Me.btnDupliCheck.SetSubTextMode = False
        Me.btnDupliCheck.SetXGap = 0
        Me.btnDupliCheck.SetYGap = 0
        Me.btnDupliCheck.Size = New System.Drawing.Size(160, 24)
        Me.btnDupliCheck.TabIndex = 22
        Me.btnDupliCheck.Text = "중복 확인"
        Me.btnDupliCheck.UseVisualStyleBackColor = True
        '
        'txtUserId
        '
        Me.txtUserId.BackColor = System.Drawing.Color.White
        Me.txtUserId.ForeColor = System.Drawing.Color.Black
        Me.txtUserId.Location = New System.Drawing.Point(120, 64)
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
        Me.txtUserId.TabIndex = 21
        Me.txtUserId.TextDefault = ""
        '
        'RcPwdSafeGrade1
        '
        Me.RcPwdSafeGrade1.BackColor = System.Drawing.Color.Transparent
        Me.RcPwdSafeGrade1.Location = New System.Drawing.Point(280, 128)
        Me.RcPwdSafeGrade1.Name = "RcPwdSafeGrade1"
        Me.RcPwdSafeGrade1.SetTextBox = Me.txtUserPwd
        Me.RcPwdSafeGrade1.SetTextBoxPwd = Me.txtUserPwd2
        Me.RcPwdSafeGrade1.Size = New System.Drawing.Size(160, 24)
        Me.RcPwdSafeGrade1.TabIndex = 27
        Me.RcPwdSafeGrade1.TabStop = False
        '
        'txtUserPwd
        '
        Me.txtUserPwd.BackColor = System.Drawing.Color.White
        Me.txtUserPwd.ForeColor = System.Drawing.Color.Black
        Me.txtUserPwd.Location = New System.Drawing.Point(120, 128)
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
        Me.txtUserPwd.TabIndex = 24
        Me.txtUserPwd.TextDefault = ""
        '
        'txtUserPwd2
        '
        Me.txtUserPwd2.BackColor = System.Drawing.Color.White
        Me.txtUserPwd2.ForeColor = System.Drawing.Color.Black
        Me.txtUserPwd2.Location = New System.Drawing.Point(120, 160)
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
        Me.txtUserPwd2.TabIndex = 26
        Me.txtUserPwd2.TextDefault = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "비밀번호 확인"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "비밀번호"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "아이디"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcCommentLabel1
        '
        Me.RcCommentLabel1.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel1.fnSetText = "6자 이상, 영문 소문자, 숫자만 가능"
        Me.RcCommentLabel1.Location = New System.Drawing.Point(120, 96)
        Me.RcCommentLabel1.Name = "RcCommentLabel1"
        Me.RcCommentLabel1.Size = New System.Drawing.Size(320, 24)
        Me.RcCommentLabel1.TabIndex = 29
        '
        'frmUserRegisterStep3
        '
        Me.ClientSize = New System.Drawing.Size(504, 240)
        Me.DoubleBuffered = True
        Me.Name = "frmUserRegisterStep3"
        Me.Text = "계정 등록"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents btnDupliCheck As RiverControl.RiverButton
    Friend WithEvents txtUserId As RiverControl.RiverTextBox
    Friend WithEvents RcPwdSafeGrade1 As RiverControl.rcPwdSafeGrade
    Friend WithEvents txtUserPwd As RiverControl.RiverTextBox
    Friend WithEvents txtUserPwd2 As RiverControl.RiverTextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents RcCommentLabel1 As RiverControl.rcCommentLabel
End Class
