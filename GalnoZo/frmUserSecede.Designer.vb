<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserSecede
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
    '코드 편집기는 사용하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RcCommentLabel3 = New RiverControl.rcCommentLabel()
        Me.RcCommentLabel2 = New RiverControl.rcCommentLabel()
        Me.RcCommentLabel1 = New RiverControl.rcCommentLabel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtUserEmailId = New RiverControl.RiverTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtLastFeed = New RiverControl.RiverTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtUserPwd = New RiverControl.RiverTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RcCommentLabel4 = New RiverControl.rcCommentLabel()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(496, 304)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(400, 304)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.RcCommentLabel4)
        Me.pnlMain.Controls.Add(Me.RcCommentLabel3)
        Me.pnlMain.Controls.Add(Me.RcCommentLabel2)
        Me.pnlMain.Controls.Add(Me.RcCommentLabel1)
        Me.pnlMain.Controls.Add(Me.Label15)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Controls.Add(Me.txtUserEmailId)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.txtLastFeed)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.txtUserPwd)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Size = New System.Drawing.Size(576, 288)
        '
        'RcCommentLabel3
        '
        Me.RcCommentLabel3.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel3.fnSetText = "탈퇴시 바로 로그아웃되니 탈퇴전 모든 데이터를 개별 백업하시기 바랍니다."
        Me.RcCommentLabel3.Location = New System.Drawing.Point(8, 128)
        Me.RcCommentLabel3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RcCommentLabel3.Name = "RcCommentLabel3"
        Me.RcCommentLabel3.Size = New System.Drawing.Size(560, 24)
        Me.RcCommentLabel3.TabIndex = 4
        '
        'RcCommentLabel2
        '
        Me.RcCommentLabel2.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel2.fnSetText = "확인과 동시에 회원 탈퇴가 진행되며, 모든 데이터는 바로 삭제됩니다. (복구 불가)"
        Me.RcCommentLabel2.Location = New System.Drawing.Point(8, 96)
        Me.RcCommentLabel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RcCommentLabel2.Name = "RcCommentLabel2"
        Me.RcCommentLabel2.Size = New System.Drawing.Size(560, 24)
        Me.RcCommentLabel2.TabIndex = 3
        '
        'RcCommentLabel1
        '
        Me.RcCommentLabel1.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel1.fnSetText = "최종 사용자 확인을 위하여 아이디, 비밀번호를 입력하여 주세요."
        Me.RcCommentLabel1.Location = New System.Drawing.Point(8, 64)
        Me.RcCommentLabel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RcCommentLabel1.Name = "RcCommentLabel1"
        Me.RcCommentLabel1.Size = New System.Drawing.Size(560, 24)
        Me.RcCommentLabel1.TabIndex = 2
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Location = New System.Drawing.Point(8, 32)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(560, 23)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "그동안 엔트로FIT을 이용해 주셔서 대단히 감사합니다."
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
        Me.Label14.Size = New System.Drawing.Size(560, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "엔트로FIT 회원 탈퇴"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserEmailId
        '
        Me.txtUserEmailId.BackColor = System.Drawing.Color.White
        Me.txtUserEmailId.ForeColor = System.Drawing.Color.Black
        Me.txtUserEmailId.Location = New System.Drawing.Point(120, 192)
        Me.txtUserEmailId.MaxLength = 40
        Me.txtUserEmailId.Name = "txtUserEmailId"
        Me.txtUserEmailId.SetBackColor = System.Drawing.Color.White
        Me.txtUserEmailId.SetBackColorChange = True
        Me.txtUserEmailId.SetEnterToTabTF = False
        Me.txtUserEmailId.SetForeColor = System.Drawing.Color.Black
        Me.txtUserEmailId.SetInputAutoComma = False
        Me.txtUserEmailId.SetInputDecimalPoint = False
        Me.txtUserEmailId.SetInputMinus = False
        Me.txtUserEmailId.SetInputNumber = False
        Me.txtUserEmailId.SetInputPlus = False
        Me.txtUserEmailId.Size = New System.Drawing.Size(144, 23)
        Me.txtUserEmailId.TabIndex = 6
        Me.txtUserEmailId.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUserEmailId.TextDefault = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 256)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "마지막 한마디"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLastFeed
        '
        Me.txtLastFeed.BackColor = System.Drawing.Color.White
        Me.txtLastFeed.ForeColor = System.Drawing.Color.Black
        Me.txtLastFeed.Location = New System.Drawing.Point(120, 256)
        Me.txtLastFeed.MaxLength = 16
        Me.txtLastFeed.Name = "txtLastFeed"
        Me.txtLastFeed.SetBackColor = System.Drawing.Color.White
        Me.txtLastFeed.SetBackColorChange = True
        Me.txtLastFeed.SetEnterToTabTF = False
        Me.txtLastFeed.SetForeColor = System.Drawing.Color.Black
        Me.txtLastFeed.SetInputAutoComma = False
        Me.txtLastFeed.SetInputDecimalPoint = False
        Me.txtLastFeed.SetInputMinus = False
        Me.txtLastFeed.SetInputNumber = False
        Me.txtLastFeed.SetInputPlus = False
        Me.txtLastFeed.Size = New System.Drawing.Size(448, 23)
        Me.txtLastFeed.TabIndex = 10
        Me.txtLastFeed.TextDefault = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 224)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "비밀번호"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserPwd
        '
        Me.txtUserPwd.BackColor = System.Drawing.Color.White
        Me.txtUserPwd.ForeColor = System.Drawing.Color.Black
        Me.txtUserPwd.Location = New System.Drawing.Point(120, 224)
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
        Me.txtUserPwd.Size = New System.Drawing.Size(144, 23)
        Me.txtUserPwd.TabIndex = 8
        Me.txtUserPwd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUserPwd.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 192)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "아이디"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcCommentLabel4
        '
        Me.RcCommentLabel4.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel4.fnSetText = "탈퇴시 사용했던 아이디는 재사용 불가합니다."
        Me.RcCommentLabel4.Location = New System.Drawing.Point(8, 160)
        Me.RcCommentLabel4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RcCommentLabel4.Name = "RcCommentLabel4"
        Me.RcCommentLabel4.Size = New System.Drawing.Size(560, 24)
        Me.RcCommentLabel4.TabIndex = 12
        '
        'frmUserSecede
        '
        Me.ClientSize = New System.Drawing.Size(592, 336)
        Me.DoubleBuffered = True
        Me.Name = "frmUserSecede"
        Me.Text = "엔트로FIT 회원 탈퇴"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents RcCommentLabel3 As RiverControl.rcCommentLabel
    Friend WithEvents RcCommentLabel2 As RiverControl.rcCommentLabel
    Friend WithEvents RcCommentLabel1 As RiverControl.rcCommentLabel
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents txtUserEmailId As RiverControl.RiverTextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtLastFeed As RiverControl.RiverTextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtUserPwd As RiverControl.RiverTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents RcCommentLabel4 As RiverControl.rcCommentLabel
End Class
