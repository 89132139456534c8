<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserPwdConfirm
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
        Me.txtOldPwd = New RiverControl.RiverTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtUserId = New RiverControl.RiverTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(368, 120)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(272, 120)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.txtOldPwd)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.txtUserId)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(448, 104)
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
        Me.txtOldPwd.TabIndex = 9
        Me.txtOldPwd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "비밀번호"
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
        Me.txtUserId.TabIndex = 7
        Me.txtUserId.TabStop = False
        Me.txtUserId.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUserId.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "사용자"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "비밀번호 확인"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmUserPwdConfirm
        '
        Me.ClientSize = New System.Drawing.Size(464, 152)
        Me.DoubleBuffered = True
        Me.Name = "frmUserPwdConfirm"
        Me.Text = "비밀번호 확인"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtOldPwd As RiverControl.RiverTextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtUserId As RiverControl.RiverTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label14 As Label
End Class
