<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserRegisterFinish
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtUserName = New System.Windows.Forms.Label()
        Me.txtCompanyTitle = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtUserId = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblIcon = New System.Windows.Forms.Label()
        Me.RiverPanel1 = New RiverControl.RiverPanel()
        Me.chkHappyCallDenyTF = New RiverControl.rcSwitch()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RiverPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(8, 440)
        Me.btnCancel.Size = New System.Drawing.Size(320, 48)
        Me.btnCancel.Text = "본인 인증 진행"
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(8, 512)
        Me.btnOk.Size = New System.Drawing.Size(144, 32)
        Me.btnOk.Text = "카페 바로가기"
        Me.btnOk.Visible = False
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.lblIcon)
        Me.pnlMain.Controls.Add(Me.Label7)
        Me.pnlMain.Controls.Add(Me.txtUserId)
        Me.pnlMain.Controls.Add(Me.Label6)
        Me.pnlMain.Controls.Add(Me.txtCompanyTitle)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.txtUserName)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Size = New System.Drawing.Size(320, 360)
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 23)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "이름"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserName
        '
        Me.txtUserName.BackColor = System.Drawing.Color.Transparent
        Me.txtUserName.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.txtUserName.ForeColor = System.Drawing.Color.Black
        Me.txtUserName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtUserName.Location = New System.Drawing.Point(8, 152)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(304, 23)
        Me.txtUserName.TabIndex = 9
        Me.txtUserName.Text = " "
        Me.txtUserName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCompanyTitle
        '
        Me.txtCompanyTitle.BackColor = System.Drawing.Color.Transparent
        Me.txtCompanyTitle.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.txtCompanyTitle.ForeColor = System.Drawing.Color.Black
        Me.txtCompanyTitle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCompanyTitle.Location = New System.Drawing.Point(8, 208)
        Me.txtCompanyTitle.Name = "txtCompanyTitle"
        Me.txtCompanyTitle.Size = New System.Drawing.Size(304, 23)
        Me.txtCompanyTitle.TabIndex = 11
        Me.txtCompanyTitle.Text = " "
        Me.txtCompanyTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 184)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 23)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "회사"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserId
        '
        Me.txtUserId.BackColor = System.Drawing.Color.Transparent
        Me.txtUserId.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.txtUserId.ForeColor = System.Drawing.Color.Black
        Me.txtUserId.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtUserId.Location = New System.Drawing.Point(8, 264)
        Me.txtUserId.Name = "txtUserId"
        Me.txtUserId.Size = New System.Drawing.Size(304, 23)
        Me.txtUserId.TabIndex = 13
        Me.txtUserId.Text = " "
        Me.txtUserId.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(8, 240)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 23)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "아이디"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("맑은 고딕", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(8, 296)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(304, 56)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "엔트로FIT은 회원 가입 후 바로 로그인을 하여 이용을 하실 수가 있습니다. 지금 로그인하여 엔트로FIT의 강력한 회원관리 기능을 경험해 보시기 바랍니다."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblIcon
        '
        Me.lblIcon.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblIcon.BackColor = System.Drawing.Color.Transparent
        Me.lblIcon.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblIcon.ForeColor = System.Drawing.Color.Black
        Me.lblIcon.Image = My.Resources.Resources.icon_ok
        Me.lblIcon.Location = New System.Drawing.Point(112, 16)
        Me.lblIcon.Name = "lblIcon"
        Me.lblIcon.Size = New System.Drawing.Size(96, 96)
        Me.lblIcon.TabIndex = 15
        Me.lblIcon.Text = " "
        Me.lblIcon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RiverPanel1
        '
        Me.RiverPanel1.Controls.Add(Me.chkHappyCallDenyTF)
        Me.RiverPanel1.Controls.Add(Me.Label2)
        Me.RiverPanel1.fnSetDiameter = 0
        Me.RiverPanel1.fnSetGradientColor = System.Drawing.Color.Azure
        Me.RiverPanel1.fnSetGradientColorEnd = System.Drawing.Color.Azure
        Me.RiverPanel1.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel1.Location = New System.Drawing.Point(8, 376)
        Me.RiverPanel1.Name = "RiverPanel1"
        Me.RiverPanel1.Size = New System.Drawing.Size(320, 56)
        Me.RiverPanel1.TabIndex = 3
        '
        'chkHappyCallDenyTF
        '
        Me.chkHappyCallDenyTF.BackColor = System.Drawing.Color.Transparent
        Me.chkHappyCallDenyTF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.chkHappyCallDenyTF.Checked = True
        Me.chkHappyCallDenyTF.fn3rdStatus = False
        Me.chkHappyCallDenyTF.fnChecked = True
        Me.chkHappyCallDenyTF.fnSelected = 0
        Me.chkHappyCallDenyTF.fnSet3rdText = "Center"
        Me.chkHappyCallDenyTF.fnSet3rdValue = "1"
        Me.chkHappyCallDenyTF.fnSetOffText = "거부"
        Me.chkHappyCallDenyTF.fnSetOffValue = "2"
        Me.chkHappyCallDenyTF.fnSetOnText = "동의"
        Me.chkHappyCallDenyTF.fnSetOnValue = "0"
        Me.chkHappyCallDenyTF.Location = New System.Drawing.Point(176, 16)
        Me.chkHappyCallDenyTF.Name = "chkHappyCallDenyTF"
        Me.chkHappyCallDenyTF.Selected = 0
        Me.chkHappyCallDenyTF.Size = New System.Drawing.Size(128, 24)
        Me.chkHappyCallDenyTF.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 24)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "가입안내 해피콜 수신"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmUserRegisterFinish
        '
        Me.ClientSize = New System.Drawing.Size(336, 496)
        Me.Controls.Add(Me.RiverPanel1)
        Me.DoubleBuffered = True
        Me.Name = "frmUserRegisterFinish"
        Me.Text = "회원 가입 완료"
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.Controls.SetChildIndex(Me.btnOk, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.RiverPanel1, 0)
        Me.pnlMain.ResumeLayout(False)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RiverPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label7 As Label
    Friend WithEvents txtUserId As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents txtCompanyTitle As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents txtUserName As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lblIcon As Label
    Friend WithEvents RiverPanel1 As RiverControl.RiverPanel
    Friend WithEvents chkHappyCallDenyTF As RiverControl.rcSwitch
    Friend WithEvents Label2 As Label
End Class
