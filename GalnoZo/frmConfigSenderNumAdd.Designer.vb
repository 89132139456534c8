<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigSenderNumAdd
    Inherits frm00ShowDialog

    'Form은 Dispose를 재정의하여 구성요소 목록을 정리합니다.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigSenderNumAdd))
        Me.txtAuthNum = New RiverControl.RiverTextBox()
        Me.txtPhone = New RiverControl.rcPhoneBox()
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.txtTitle = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSendAuthNum = New RiverControl.RiverButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkUseTF = New RiverControl.rcCheckBox()
        Me.Timer_1000 = New System.Windows.Forms.Timer(Me.components)
        Me.txtSenderName = New RiverControl.RiverTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtRemainTime = New RiverControl.rcCommentLabel()
        Me.txtPhoneDiv = New System.Windows.Forms.Label()
        Me.RcCommentLabel1 = New RiverControl.rcCommentLabel()
        Me.txtLimitDate = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(448, 368)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(352, 368)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.txtLimitDate)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.txtPhoneDiv)
        Me.pnlMain.Controls.Add(Me.RcCommentLabel1)
        Me.pnlMain.Controls.Add(Me.txtRemainTime)
        Me.pnlMain.Controls.Add(Me.Label31)
        Me.pnlMain.Controls.Add(Me.txtSenderName)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.chkUseTF)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.btnSendAuthNum)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.Label11)
        Me.pnlMain.Controls.Add(Me.txtTitle)
        Me.pnlMain.Controls.Add(Me.txtAuthNum)
        Me.pnlMain.Controls.Add(Me.txtPhone)
        Me.pnlMain.Controls.Add(Me.RcDottedLine1)
        Me.pnlMain.Size = New System.Drawing.Size(528, 352)
        '
        'txtAuthNum
        '
        Me.txtAuthNum.BackColor = System.Drawing.Color.White
        Me.txtAuthNum.ForeColor = System.Drawing.Color.Black
        Me.txtAuthNum.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAuthNum.Location = New System.Drawing.Point(120, 177)
        Me.txtAuthNum.MaxLength = 40
        Me.txtAuthNum.Name = "txtAuthNum"
        Me.txtAuthNum.SetBackColor = System.Drawing.Color.White
        Me.txtAuthNum.SetBackColorChange = True
        Me.txtAuthNum.SetEnterToTabTF = False
        Me.txtAuthNum.SetForeColor = System.Drawing.Color.Black
        Me.txtAuthNum.SetInputAutoComma = False
        Me.txtAuthNum.SetInputDecimalPoint = False
        Me.txtAuthNum.SetInputMinus = False
        Me.txtAuthNum.SetInputNumber = True
        Me.txtAuthNum.SetInputPlus = False
        Me.txtAuthNum.Size = New System.Drawing.Size(256, 23)
        Me.txtAuthNum.TabIndex = 9
        Me.txtAuthNum.TextDefault = ""
        '
        'txtPhone
        '
        Me.txtPhone.BackColor = System.Drawing.Color.Transparent
        Me.txtPhone.fnSetAreaNumberTF = False
        Me.txtPhone.fnSetAreaNumberType = RiverControl.rcPhoneBox.NumberType.NONE
        Me.txtPhone.Location = New System.Drawing.Point(120, 144)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(256, 25)
        Me.txtPhone.TabIndex = 6
        '
        'RcDottedLine1
        '
        Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine1.Location = New System.Drawing.Point(8, 240)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(512, 9)
        Me.RcDottedLine1.TabIndex = 11
        Me.RcDottedLine1.TabStop = False
        '
        'txtTitle
        '
        Me.txtTitle.BackColor = System.Drawing.Color.Transparent
        Me.txtTitle.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtTitle.ForeColor = System.Drawing.Color.SteelBlue
        Me.txtTitle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtTitle.Location = New System.Drawing.Point(8, 8)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(384, 23)
        Me.txtTitle.TabIndex = 0
        Me.txtTitle.Text = "발신번호 등록"
        Me.txtTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Location = New System.Drawing.Point(8, 80)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 24)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "인증방법"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 144)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "전화번호"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSendAuthNum
        '
        Me.btnSendAuthNum.BackColor = System.Drawing.Color.White
        Me.btnSendAuthNum.ForeColor = System.Drawing.Color.Black
        Me.btnSendAuthNum.Location = New System.Drawing.Point(384, 144)
        Me.btnSendAuthNum.Name = "btnSendAuthNum"
        Me.btnSendAuthNum.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.OUTLOOK_WHITE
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
        Me.btnSendAuthNum.Size = New System.Drawing.Size(136, 24)
        Me.btnSendAuthNum.TabIndex = 7
        Me.btnSendAuthNum.Text = "인증번호 발송"
        Me.btnSendAuthNum.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 176)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "인증번호"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 319)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "사용"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkUseTF
        '
        Me.chkUseTF.BackColor = System.Drawing.Color.Transparent
        Me.chkUseTF.Checked = True
        Me.chkUseTF.EventEnabled = True
        Me.chkUseTF.fnGetText = "사용"
        Me.chkUseTF.Location = New System.Drawing.Point(120, 320)
        Me.chkUseTF.Name = "chkUseTF"
        Me.chkUseTF.Size = New System.Drawing.Size(150, 23)
        Me.chkUseTF.TabIndex = 17
        '
        'Timer_1000
        '
        Me.Timer_1000.Interval = 1000
        '
        'txtSenderName
        '
        Me.txtSenderName.BackColor = System.Drawing.Color.White
        Me.txtSenderName.ForeColor = System.Drawing.Color.Black
        Me.txtSenderName.Location = New System.Drawing.Point(120, 257)
        Me.txtSenderName.MaxLength = 20
        Me.txtSenderName.Name = "txtSenderName"
        Me.txtSenderName.SetBackColor = System.Drawing.Color.White
        Me.txtSenderName.SetBackColorChange = True
        Me.txtSenderName.SetEnterToTabTF = False
        Me.txtSenderName.SetForeColor = System.Drawing.Color.Black
        Me.txtSenderName.SetInputAutoComma = False
        Me.txtSenderName.SetInputDecimalPoint = False
        Me.txtSenderName.SetInputMinus = False
        Me.txtSenderName.SetInputNumber = False
        Me.txtSenderName.SetInputPlus = False
        Me.txtSenderName.Size = New System.Drawing.Size(256, 23)
        Me.txtSenderName.TabIndex = 13
        Me.txtSenderName.TextDefault = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 256)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "발신번호 이름"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Label31.ForeColor = System.Drawing.Color.DimGray
        Me.Label31.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label31.Location = New System.Drawing.Point(8, 32)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(512, 40)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = "정보통신망법에 의하여 인터넷 문자 발송을 위해서는 사전 인증을 받은 번호를 미리 등록 후 발송을 할 수 있습니다."
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRemainTime
        '
        Me.txtRemainTime.BackColor = System.Drawing.Color.Transparent
        Me.txtRemainTime.fnSetText = "입력 제한 시간이 03분 00초 남았습니다."
        Me.txtRemainTime.Location = New System.Drawing.Point(120, 208)
        Me.txtRemainTime.Name = "txtRemainTime"
        Me.txtRemainTime.Size = New System.Drawing.Size(400, 24)
        Me.txtRemainTime.TabIndex = 10
        '
        'txtPhoneDiv
        '
        Me.txtPhoneDiv.BackColor = System.Drawing.Color.Transparent
        Me.txtPhoneDiv.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPhoneDiv.ForeColor = System.Drawing.Color.OrangeRed
        Me.txtPhoneDiv.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtPhoneDiv.Location = New System.Drawing.Point(120, 80)
        Me.txtPhoneDiv.Name = "txtPhoneDiv"
        Me.txtPhoneDiv.Size = New System.Drawing.Size(104, 24)
        Me.txtPhoneDiv.TabIndex = 3
        Me.txtPhoneDiv.Text = "ARS"
        Me.txtPhoneDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcCommentLabel1
        '
        Me.RcCommentLabel1.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel1.fnSetText = "ARS 음성 안내를 듣고 인증번호를 입력하세요."
        Me.RcCommentLabel1.Location = New System.Drawing.Point(120, 112)
        Me.RcCommentLabel1.Name = "RcCommentLabel1"
        Me.RcCommentLabel1.Size = New System.Drawing.Size(400, 24)
        Me.RcCommentLabel1.TabIndex = 4
        '
        'txtLimitDate
        '
        Me.txtLimitDate.BackColor = System.Drawing.Color.Transparent
        Me.txtLimitDate.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtLimitDate.ForeColor = System.Drawing.Color.Black
        Me.txtLimitDate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtLimitDate.Location = New System.Drawing.Point(120, 288)
        Me.txtLimitDate.Name = "txtLimitDate"
        Me.txtLimitDate.Size = New System.Drawing.Size(152, 24)
        Me.txtLimitDate.TabIndex = 15
        Me.txtLimitDate.Text = "발신번호"
        Me.txtLimitDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 288)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "유효기간"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmConfigSenderNumAdd
        '
        Me.ClientSize = New System.Drawing.Size(544, 400)
        Me.DoubleBuffered = True
        Me.Name = "frmConfigSenderNumAdd"
        Me.Text = "발신번호 등록"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtAuthNum As RiverControl.RiverTextBox
    Friend WithEvents txtPhone As RiverControl.rcPhoneBox
    Friend WithEvents RcDottedLine1 As RiverControl.rcDottedLine
    Friend WithEvents txtTitle As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents btnSendAuthNum As RiverControl.RiverButton
    Friend WithEvents chkUseTF As RiverControl.rcCheckBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Timer_1000 As Timer
    Friend WithEvents txtSenderName As RiverControl.RiverTextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtRemainTime As RiverControl.rcCommentLabel
    Friend WithEvents Label31 As Label
    Friend WithEvents txtLimitDate As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txtPhoneDiv As Label
    Friend WithEvents RcCommentLabel1 As RiverControl.rcCommentLabel
End Class
