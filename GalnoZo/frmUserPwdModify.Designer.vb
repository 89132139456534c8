<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserPwdModify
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUserPwdModify))
        Me.txtOldPwd = New RiverControl.RiverTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtUserId = New RiverControl.RiverTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtUserPwd2 = New RiverControl.RiverTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtUserPwd = New RiverControl.RiverTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.RcPwdSafeGrade1 = New RiverControl.rcPwdSafeGrade()
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(368, 200)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(272, 200)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.RcPwdSafeGrade1)
        Me.pnlMain.Controls.Add(Me.RcDottedLine1)
        Me.pnlMain.Controls.Add(Me.txtOldPwd)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.txtUserId)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.txtUserPwd2)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.txtUserPwd)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(448, 184)
        '
        'txtOldPwd
        '
        Me.txtOldPwd.BackColor = System.Drawing.Color.White
        Me.txtOldPwd.ForeColor = System.Drawing.Color.Black
        Me.txtOldPwd.Location = New System.Drawing.Point(120, 73)
        Me.txtOldPwd.MaxLength = 16
        Me.txtOldPwd.Name = "txtOldPwd"
        Me.txtOldPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtOldPwd.SetBackColor = System.Drawing.Color.White
        Me.txtOldPwd.SetBackColorChange = True
        Me.txtOldPwd.SetEnterToTabTF = False
        Me.txtOldPwd.SetForeColor = System.Drawing.Color.Black
        Me.txtOldPwd.SetInputAutoComma = False
        Me.txtOldPwd.SetInputDecimalPoint = False
        Me.txtOldPwd.SetInputMinus = False
        Me.txtOldPwd.SetInputNumber = False
        Me.txtOldPwd.SetInputPlus = False
        Me.txtOldPwd.Size = New System.Drawing.Size(152, 23)
        Me.txtOldPwd.TabIndex = 13
        Me.txtOldPwd.TextDefault = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "기존 비밀번호"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserId
        '
        Me.txtUserId.BackColor = System.Drawing.Color.White
        Me.txtUserId.ForeColor = System.Drawing.Color.Black
        Me.txtUserId.Location = New System.Drawing.Point(120, 41)
        Me.txtUserId.MaxLength = 16
        Me.txtUserId.Name = "txtUserId"
        Me.txtUserId.ReadOnly = True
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
        Me.txtUserId.TabIndex = 11
        Me.txtUserId.TabStop = False
        Me.txtUserId.TextDefault = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 152)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "비밀번호 확인"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserPwd2
        '
        Me.txtUserPwd2.BackColor = System.Drawing.Color.White
        Me.txtUserPwd2.ForeColor = System.Drawing.Color.Black
        Me.txtUserPwd2.Location = New System.Drawing.Point(120, 153)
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
        Me.txtUserPwd2.TextDefault = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "새 비밀번호"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserPwd
        '
        Me.txtUserPwd.BackColor = System.Drawing.Color.White
        Me.txtUserPwd.ForeColor = System.Drawing.Color.Black
        Me.txtUserPwd.Location = New System.Drawing.Point(120, 121)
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
        Me.txtUserPwd.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "사용자"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(408, 23)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "비밀번호 변경"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcPwdSafeGrade1
        '
        Me.RcPwdSafeGrade1.BackColor = System.Drawing.Color.Transparent
        Me.RcPwdSafeGrade1.Location = New System.Drawing.Point(280, 152)
        Me.RcPwdSafeGrade1.Margin = New System.Windows.Forms.Padding(3, 16, 3, 16)
        Me.RcPwdSafeGrade1.Name = "RcPwdSafeGrade1"
        Me.RcPwdSafeGrade1.SetTextBox = Me.txtUserPwd
        Me.RcPwdSafeGrade1.SetTextBoxPwd = Me.txtUserPwd2
        Me.RcPwdSafeGrade1.Size = New System.Drawing.Size(160, 24)
        Me.RcPwdSafeGrade1.TabIndex = 19
        Me.RcPwdSafeGrade1.TabStop = False
        '
        'RcDottedLine1
        '
        Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine1.Location = New System.Drawing.Point(8, 104)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(432, 9)
        Me.RcDottedLine1.TabIndex = 18
        Me.RcDottedLine1.TabStop = False
        '
        'frmUserPwdModify
        '
        Me.ClientSize = New System.Drawing.Size(464, 232)
        Me.DoubleBuffered = True
        Me.Name = "frmUserPwdModify"
        Me.Text = "비밀번호 변경"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtOldPwd As RiverControl.RiverTextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtUserId As RiverControl.RiverTextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtUserPwd2 As RiverControl.RiverTextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtUserPwd As RiverControl.RiverTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents RcPwdSafeGrade1 As RiverControl.rcPwdSafeGrade
    Friend WithEvents RcDottedLine1 As RiverControl.rcDottedLine
End Class
