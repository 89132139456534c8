<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmUserIdPwdFind
    Inherits frm00ShowDialog

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUserIdPwdFind))
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtMobileAuthNum = New RiverControl.RiverTextBox()
        Me.btnSendAuthNum = New RiverControl.RiverButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtUserMobileAuth = New RiverControl.RiverTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtUserPwd2 = New RiverControl.RiverTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtUserPwd = New RiverControl.RiverTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnAuthentication = New RiverControl.RiverButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.btnPwdModify = New RiverControl.RiverButton()
        Me.txtUserEmailId = New RiverControl.RiverTextBox()
        Me.lvUserEmailId = New RiverControl.RiverLsitView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.RcDottedLine2 = New RiverControl.rcDottedLine()
        Me.btnFindId = New RiverControl.RiverButton()
        Me.txtUserMobile = New RiverControl.RiverTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtUserName = New RiverControl.RiverTextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.RcCommentLabel3 = New RiverControl.rcCommentLabel()
        Me.RcCommentLabel2 = New RiverControl.rcCommentLabel()
        Me.RcCommentLabel1 = New RiverControl.rcCommentLabel()
        Me.btnNameAuthPwd = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(488, 592)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(392, 592)
        Me.btnOk.Visible = False
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.btnNameAuthPwd)
        Me.pnlMain.Controls.Add(Me.RcCommentLabel3)
        Me.pnlMain.Controls.Add(Me.RcCommentLabel2)
        Me.pnlMain.Controls.Add(Me.RcCommentLabel1)
        Me.pnlMain.Controls.Add(Me.lvUserEmailId)
        Me.pnlMain.Controls.Add(Me.Label12)
        Me.pnlMain.Controls.Add(Me.RcDottedLine2)
        Me.pnlMain.Controls.Add(Me.btnFindId)
        Me.pnlMain.Controls.Add(Me.txtUserMobile)
        Me.pnlMain.Controls.Add(Me.Label11)
        Me.pnlMain.Controls.Add(Me.txtUserName)
        Me.pnlMain.Controls.Add(Me.Label10)
        Me.pnlMain.Controls.Add(Me.Label13)
        Me.pnlMain.Controls.Add(Me.txtUserEmailId)
        Me.pnlMain.Controls.Add(Me.btnPwdModify)
        Me.pnlMain.Controls.Add(Me.RcDottedLine1)
        Me.pnlMain.Controls.Add(Me.Label8)
        Me.pnlMain.Controls.Add(Me.btnAuthentication)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.txtMobileAuthNum)
        Me.pnlMain.Controls.Add(Me.btnSendAuthNum)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.txtUserMobileAuth)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.txtUserPwd2)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.txtUserPwd)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Size = New System.Drawing.Size(568, 568)
        Me.pnlMain.Tag = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 392)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "인증번호"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMobileAuthNum
        '
        Me.txtMobileAuthNum.BackColor = System.Drawing.Color.White
        Me.txtMobileAuthNum.ForeColor = System.Drawing.Color.Black
        Me.txtMobileAuthNum.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMobileAuthNum.Location = New System.Drawing.Point(120, 393)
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
        Me.txtMobileAuthNum.TabIndex = 18
        Me.txtMobileAuthNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMobileAuthNum.TextDefault = ""
        '
        'btnSendAuthNum
        '
        Me.btnSendAuthNum.ForeColor = System.Drawing.Color.Black
        Me.btnSendAuthNum.Location = New System.Drawing.Point(280, 360)
        Me.btnSendAuthNum.Name = "btnSendAuthNum"
        Me.btnSendAuthNum.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue_FLAT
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
        Me.btnSendAuthNum.Size = New System.Drawing.Size(104, 24)
        Me.btnSendAuthNum.TabIndex = 16
        Me.btnSendAuthNum.Text = "인증번호 전송"
        Me.btnSendAuthNum.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 360)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "휴대폰"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserMobileAuth
        '
        Me.txtUserMobileAuth.BackColor = System.Drawing.Color.White
        Me.txtUserMobileAuth.ForeColor = System.Drawing.Color.Black
        Me.txtUserMobileAuth.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUserMobileAuth.Location = New System.Drawing.Point(120, 361)
        Me.txtUserMobileAuth.MaxLength = 11
        Me.txtUserMobileAuth.Name = "txtUserMobileAuth"
        Me.txtUserMobileAuth.SetBackColor = System.Drawing.Color.White
        Me.txtUserMobileAuth.SetBackColorChange = True
        Me.txtUserMobileAuth.SetEnterToTabTF = False
        Me.txtUserMobileAuth.SetForeColor = System.Drawing.Color.Black
        Me.txtUserMobileAuth.SetInputAutoComma = False
        Me.txtUserMobileAuth.SetInputDecimalPoint = False
        Me.txtUserMobileAuth.SetInputMinus = False
        Me.txtUserMobileAuth.SetInputNumber = True
        Me.txtUserMobileAuth.SetInputPlus = False
        Me.txtUserMobileAuth.Size = New System.Drawing.Size(152, 23)
        Me.txtUserMobileAuth.TabIndex = 15
        Me.txtUserMobileAuth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUserMobileAuth.TextDefault = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 536)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "비밀번호 확인"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserPwd2
        '
        Me.txtUserPwd2.BackColor = System.Drawing.Color.White
        Me.txtUserPwd2.Enabled = False
        Me.txtUserPwd2.ForeColor = System.Drawing.Color.Black
        Me.txtUserPwd2.Location = New System.Drawing.Point(120, 537)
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
        Me.txtUserPwd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUserPwd2.TextDefault = ""
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 264)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(560, 23)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "2. 비밀번호 찾기"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserPwd
        '
        Me.txtUserPwd.BackColor = System.Drawing.Color.White
        Me.txtUserPwd.Enabled = False
        Me.txtUserPwd.ForeColor = System.Drawing.Color.Black
        Me.txtUserPwd.Location = New System.Drawing.Point(120, 505)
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
        Me.txtUserPwd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUserPwd.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 296)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "아이디"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAuthentication
        '
        Me.btnAuthentication.ForeColor = System.Drawing.Color.Black
        Me.btnAuthentication.Location = New System.Drawing.Point(280, 392)
        Me.btnAuthentication.Name = "btnAuthentication"
        Me.btnAuthentication.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue_FLAT
        Me.btnAuthentication.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnAuthentication.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnAuthentication.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnAuthentication.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnAuthentication.SetImageXGap = 0
        Me.btnAuthentication.SetImageYGap = 0
        Me.btnAuthentication.SetLeftRounding = True
        Me.btnAuthentication.SetOnOff = True
        Me.btnAuthentication.SetRightRounding = True
        Me.btnAuthentication.SetSubTextMode = False
        Me.btnAuthentication.SetXGap = 0
        Me.btnAuthentication.SetYGap = 0
        Me.btnAuthentication.Size = New System.Drawing.Size(104, 24)
        Me.btnAuthentication.TabIndex = 19
        Me.btnAuthentication.Text = "인증번호 확인"
        Me.btnAuthentication.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 504)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "비밀번호"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(8, 472)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(560, 23)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "3. 새 비밀번호 설정"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcDottedLine1
        '
        Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine1.Location = New System.Drawing.Point(8, 456)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(552, 9)
        Me.RcDottedLine1.TabIndex = 21
        Me.RcDottedLine1.TabStop = False
        '
        'btnPwdModify
        '
        Me.btnPwdModify.Enabled = False
        Me.btnPwdModify.ForeColor = System.Drawing.Color.Black
        Me.btnPwdModify.Location = New System.Drawing.Point(280, 536)
        Me.btnPwdModify.Name = "btnPwdModify"
        Me.btnPwdModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue_FLAT
        Me.btnPwdModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPwdModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPwdModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPwdModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPwdModify.SetImageXGap = 0
        Me.btnPwdModify.SetImageYGap = 0
        Me.btnPwdModify.SetLeftRounding = True
        Me.btnPwdModify.SetOnOff = True
        Me.btnPwdModify.SetRightRounding = True
        Me.btnPwdModify.SetSubTextMode = False
        Me.btnPwdModify.SetXGap = 0
        Me.btnPwdModify.SetYGap = 0
        Me.btnPwdModify.Size = New System.Drawing.Size(104, 24)
        Me.btnPwdModify.TabIndex = 27
        Me.btnPwdModify.Text = "비밀번호 변경"
        Me.btnPwdModify.UseVisualStyleBackColor = True
        '
        'txtUserEmailId
        '
        Me.txtUserEmailId.BackColor = System.Drawing.Color.White
        Me.txtUserEmailId.ForeColor = System.Drawing.Color.Black
        Me.txtUserEmailId.Location = New System.Drawing.Point(120, 297)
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
        Me.txtUserEmailId.Size = New System.Drawing.Size(152, 23)
        Me.txtUserEmailId.TabIndex = 12
        Me.txtUserEmailId.TextDefault = ""
        '
        'lvUserEmailId
        '
        Me.lvUserEmailId.AllowColumnReorder = True
        Me.lvUserEmailId.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvUserEmailId.AutoNoResult = False
        Me.lvUserEmailId.AutoSort = True
        Me.lvUserEmailId.AutoSortEndUpdate = True
        Me.lvUserEmailId.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvUserEmailId.fnSetColumnSizeSaveTF = True
        Me.lvUserEmailId.fnUseFilterTF = False
        Me.lvUserEmailId.FullRowSelect = True
        Me.lvUserEmailId.GridLines = True
        Me.lvUserEmailId.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvUserEmailId.HideSelection = False
        Me.lvUserEmailId.Location = New System.Drawing.Point(120, 104)
        Me.lvUserEmailId.MultiSelect = False
        Me.lvUserEmailId.Name = "lvUserEmailId"
        Me.lvUserEmailId.Size = New System.Drawing.Size(440, 104)
        Me.lvUserEmailId.TabIndex = 7
        Me.lvUserEmailId.UseCompatibleStateImageBehavior = False
        Me.lvUserEmailId.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "아이디"
        Me.ColumnHeader1.Width = 300
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "등록일자"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 100
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Location = New System.Drawing.Point(8, 104)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 24)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "아이디"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcDottedLine2
        '
        Me.RcDottedLine2.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine2.BackgroundImage = CType(resources.GetObject("RcDottedLine2.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine2.Location = New System.Drawing.Point(8, 248)
        Me.RcDottedLine2.Name = "RcDottedLine2"
        Me.RcDottedLine2.Size = New System.Drawing.Size(552, 9)
        Me.RcDottedLine2.TabIndex = 9
        Me.RcDottedLine2.TabStop = False
        '
        'btnFindId
        '
        Me.btnFindId.ForeColor = System.Drawing.Color.Black
        Me.btnFindId.Location = New System.Drawing.Point(280, 72)
        Me.btnFindId.Name = "btnFindId"
        Me.btnFindId.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue_FLAT
        Me.btnFindId.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnFindId.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnFindId.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnFindId.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnFindId.SetImageXGap = 0
        Me.btnFindId.SetImageYGap = 0
        Me.btnFindId.SetLeftRounding = True
        Me.btnFindId.SetOnOff = True
        Me.btnFindId.SetRightRounding = True
        Me.btnFindId.SetSubTextMode = False
        Me.btnFindId.SetXGap = 0
        Me.btnFindId.SetYGap = 0
        Me.btnFindId.Size = New System.Drawing.Size(104, 24)
        Me.btnFindId.TabIndex = 5
        Me.btnFindId.Text = "아이디 찾기"
        Me.btnFindId.UseVisualStyleBackColor = True
        '
        'txtUserMobile
        '
        Me.txtUserMobile.BackColor = System.Drawing.Color.White
        Me.txtUserMobile.ForeColor = System.Drawing.Color.Black
        Me.txtUserMobile.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUserMobile.Location = New System.Drawing.Point(120, 73)
        Me.txtUserMobile.MaxLength = 20
        Me.txtUserMobile.Name = "txtUserMobile"
        Me.txtUserMobile.SetBackColor = System.Drawing.Color.White
        Me.txtUserMobile.SetBackColorChange = True
        Me.txtUserMobile.SetEnterToTabTF = False
        Me.txtUserMobile.SetForeColor = System.Drawing.Color.Black
        Me.txtUserMobile.SetInputAutoComma = False
        Me.txtUserMobile.SetInputDecimalPoint = False
        Me.txtUserMobile.SetInputMinus = True
        Me.txtUserMobile.SetInputNumber = True
        Me.txtUserMobile.SetInputPlus = False
        Me.txtUserMobile.Size = New System.Drawing.Size(152, 23)
        Me.txtUserMobile.TabIndex = 4
        Me.txtUserMobile.TextDefault = ""
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Location = New System.Drawing.Point(8, 72)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 24)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "휴대폰"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserName
        '
        Me.txtUserName.BackColor = System.Drawing.Color.White
        Me.txtUserName.ForeColor = System.Drawing.Color.Black
        Me.txtUserName.Location = New System.Drawing.Point(120, 41)
        Me.txtUserName.MaxLength = 20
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
        Me.txtUserName.TabIndex = 2
        Me.txtUserName.TextDefault = ""
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(8, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 24)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "이름"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(8, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(560, 23)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "1. 아이디 찾기"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcCommentLabel3
        '
        Me.RcCommentLabel3.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel3.fnSetText = "휴대폰으로 전송된 인증번호를 정확히 입력하여 주세요."
        Me.RcCommentLabel3.Location = New System.Drawing.Point(120, 424)
        Me.RcCommentLabel3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RcCommentLabel3.Name = "RcCommentLabel3"
        Me.RcCommentLabel3.Size = New System.Drawing.Size(440, 24)
        Me.RcCommentLabel3.TabIndex = 30
        '
        'RcCommentLabel2
        '
        Me.RcCommentLabel2.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel2.fnSetText = "마스킹이 해제된 아이디를 입력하여 주세요."
        Me.RcCommentLabel2.Location = New System.Drawing.Point(120, 328)
        Me.RcCommentLabel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RcCommentLabel2.Name = "RcCommentLabel2"
        Me.RcCommentLabel2.Size = New System.Drawing.Size(440, 24)
        Me.RcCommentLabel2.TabIndex = 29
        '
        'RcCommentLabel1
        '
        Me.RcCommentLabel1.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel1.fnSetText = "개인 정보 보호를 위해 일부 내용은 마스킹 처리됩니다."
        Me.RcCommentLabel1.Location = New System.Drawing.Point(120, 216)
        Me.RcCommentLabel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RcCommentLabel1.Name = "RcCommentLabel1"
        Me.RcCommentLabel1.Size = New System.Drawing.Size(440, 24)
        Me.RcCommentLabel1.TabIndex = 28
        '
        'btnNameAuthPwd
        '
        Me.btnNameAuthPwd.BackColor = System.Drawing.Color.Transparent
        Me.btnNameAuthPwd.Font = New System.Drawing.Font("맑은 고딕", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnNameAuthPwd.ForeColor = System.Drawing.Color.SteelBlue
        Me.btnNameAuthPwd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNameAuthPwd.Location = New System.Drawing.Point(392, 360)
        Me.btnNameAuthPwd.Name = "btnNameAuthPwd"
        Me.btnNameAuthPwd.Size = New System.Drawing.Size(168, 24)
        Me.btnNameAuthPwd.TabIndex = 31
        Me.btnNameAuthPwd.Text = "휴대폰 번호가 바뀌었다면?"
        Me.btnNameAuthPwd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmUserIdPwdFind
        '
        Me.ClientSize = New System.Drawing.Size(584, 624)
        Me.DoubleBuffered = True
        Me.Name = "frmUserIdPwdFind"
        Me.Text = "아이디·비밀번호 찾기"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtMobileAuthNum As RiverControl.RiverTextBox
    Friend WithEvents btnSendAuthNum As RiverControl.RiverButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtUserMobileAuth As RiverControl.RiverTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtUserPwd2 As RiverControl.RiverTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtUserPwd As RiverControl.RiverTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnAuthentication As RiverControl.RiverButton
    Friend WithEvents RcDottedLine1 As RiverControl.rcDottedLine
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnPwdModify As RiverControl.RiverButton
    Friend WithEvents txtUserEmailId As RiverControl.RiverTextBox
    Friend WithEvents lvUserEmailId As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents RcDottedLine2 As RiverControl.rcDottedLine
    Friend WithEvents btnFindId As RiverControl.RiverButton
    Friend WithEvents txtUserMobile As RiverControl.RiverTextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtUserName As RiverControl.RiverTextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents RcCommentLabel3 As RiverControl.rcCommentLabel
    Friend WithEvents RcCommentLabel2 As RiverControl.rcCommentLabel
    Friend WithEvents RcCommentLabel1 As RiverControl.rcCommentLabel
    Friend WithEvents btnNameAuthPwd As System.Windows.Forms.Label
End Class
