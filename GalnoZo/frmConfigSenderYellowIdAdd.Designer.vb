<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigSenderYellowIdAdd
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
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtTimeTableDesc = New System.Windows.Forms.Label()
        Me.btnKakaoLink = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnChannelError = New RiverControl.RiverButton()
        Me.cboCategory = New RiverControl.RiverCombo()
        Me.txtRemainTime = New RiverControl.rcCommentLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtAuthToken = New RiverControl.RiverTextBox()
        Me.btnGetToken = New RiverControl.RiverButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPhone = New RiverControl.rcPhoneBox()
        Me.RcCommentLabel4 = New RiverControl.rcCommentLabel()
        Me.RcCommentLabel2 = New RiverControl.rcCommentLabel()
        Me.btnConfirmId = New RiverControl.RiverButton()
        Me.txtYellowId = New RiverControl.RiverTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(440, 376)
        '
        'btnOk
        '
        Me.btnOk.Enabled = False
        Me.btnOk.Location = New System.Drawing.Point(344, 376)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.cboCategory)
        Me.pnlMain.Controls.Add(Me.txtRemainTime)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.txtAuthToken)
        Me.pnlMain.Controls.Add(Me.btnGetToken)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.txtPhone)
        Me.pnlMain.Controls.Add(Me.RcCommentLabel4)
        Me.pnlMain.Controls.Add(Me.RcCommentLabel2)
        Me.pnlMain.Controls.Add(Me.btnConfirmId)
        Me.pnlMain.Controls.Add(Me.txtYellowId)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.Panel4)
        Me.pnlMain.Controls.Add(Me.Label31)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(520, 360)
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.DimGray
        Me.Panel4.Controls.Add(Me.txtTimeTableDesc)
        Me.Panel4.Controls.Add(Me.btnKakaoLink)
        Me.Panel4.Location = New System.Drawing.Point(8, 80)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(504, 40)
        Me.Panel4.TabIndex = 2
        '
        'txtTimeTableDesc
        '
        Me.txtTimeTableDesc.BackColor = System.Drawing.Color.Transparent
        Me.txtTimeTableDesc.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtTimeTableDesc.ForeColor = System.Drawing.Color.Gold
        Me.txtTimeTableDesc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtTimeTableDesc.Location = New System.Drawing.Point(8, 8)
        Me.txtTimeTableDesc.Name = "txtTimeTableDesc"
        Me.txtTimeTableDesc.Size = New System.Drawing.Size(352, 24)
        Me.txtTimeTableDesc.TabIndex = 0
        Me.txtTimeTableDesc.Text = "카카오에서 카카오톡채널 관리자를 먼저 등록하여 주세요."
        Me.txtTimeTableDesc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnKakaoLink
        '
        Me.btnKakaoLink.BackColor = System.Drawing.Color.Transparent
        Me.btnKakaoLink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnKakaoLink.Font = New System.Drawing.Font("맑은 고딕", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnKakaoLink.ForeColor = System.Drawing.Color.White
        Me.btnKakaoLink.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnKakaoLink.Location = New System.Drawing.Point(360, 9)
        Me.btnKakaoLink.Name = "btnKakaoLink"
        Me.btnKakaoLink.Size = New System.Drawing.Size(136, 23)
        Me.btnKakaoLink.TabIndex = 1
        Me.btnKakaoLink.Text = "카카오 바로가기"
        Me.btnKakaoLink.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.Color.DimGray
        Me.Label31.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label31.Location = New System.Drawing.Point(8, 32)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(504, 40)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = "카카오톡으로 메시지를 전송하기 위해서 카카오톡채널 아이디를 등록하여야 합니다. 카카오톡이 아닌 일반 문자 메시지 전송을 할 경우 별도 등록을 하지" & _
    " 않아도 됩니다."
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(384, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "카카오톡채널 아이디 등록"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnChannelError
        '
        Me.btnChannelError.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnChannelError.BackColor = System.Drawing.Color.White
        Me.btnChannelError.ForeColor = System.Drawing.Color.White
        Me.btnChannelError.Location = New System.Drawing.Point(8, 376)
        Me.btnChannelError.Name = "btnChannelError"
        Me.btnChannelError.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Bright
        Me.btnChannelError.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnChannelError.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnChannelError.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnChannelError.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnChannelError.SetFocusMark = True
        Me.btnChannelError.SetImageXGap = 0
        Me.btnChannelError.SetImageYGap = 0
        Me.btnChannelError.SetLeftRounding = True
        Me.btnChannelError.SetOnOff = True
        Me.btnChannelError.SetRightRounding = True
        Me.btnChannelError.SetSubTextMode = False
        Me.btnChannelError.SetXGap = 0
        Me.btnChannelError.SetYGap = 0
        Me.btnChannelError.Size = New System.Drawing.Size(152, 24)
        Me.btnChannelError.TabIndex = 6
        Me.btnChannelError.Text = "등록 방법 바로가기"
        Me.btnChannelError.UseVisualStyleBackColor = False
        '
        'cboCategory
        '
        Me.cboCategory.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCategory.fnSetDefaultTextColor = True
        Me.cboCategory.Font = New System.Drawing.Font("맑은 고딕", 9.75!)
        Me.cboCategory.ItemHeight = 19
        Me.cboCategory.Location = New System.Drawing.Point(120, 200)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(280, 25)
        Me.cboCategory.TabIndex = 50
        '
        'txtRemainTime
        '
        Me.txtRemainTime.BackColor = System.Drawing.Color.Transparent
        Me.txtRemainTime.fnSetText = "카카오톡으로 전송된 토큰 번호를 입력해 주세요."
        Me.txtRemainTime.Location = New System.Drawing.Point(120, 328)
        Me.txtRemainTime.Name = "txtRemainTime"
        Me.txtRemainTime.Size = New System.Drawing.Size(392, 24)
        Me.txtRemainTime.TabIndex = 48
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 296)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 47
        Me.Label4.Text = "인증토큰"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 200)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 49
        Me.Label3.Text = "카테고리"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAuthToken
        '
        Me.txtAuthToken.BackColor = System.Drawing.Color.White
        Me.txtAuthToken.Enabled = False
        Me.txtAuthToken.ForeColor = System.Drawing.Color.Black
        Me.txtAuthToken.Location = New System.Drawing.Point(120, 296)
        Me.txtAuthToken.MaxLength = 40
        Me.txtAuthToken.Name = "txtAuthToken"
        Me.txtAuthToken.SetBackColor = System.Drawing.Color.White
        Me.txtAuthToken.SetBackColorChange = True
        Me.txtAuthToken.SetEnterToTabTF = False
        Me.txtAuthToken.SetForeColor = System.Drawing.Color.Black
        Me.txtAuthToken.SetInputAutoComma = False
        Me.txtAuthToken.SetInputDecimalPoint = False
        Me.txtAuthToken.SetInputMinus = False
        Me.txtAuthToken.SetInputNumber = False
        Me.txtAuthToken.SetInputPlus = False
        Me.txtAuthToken.Size = New System.Drawing.Size(184, 23)
        Me.txtAuthToken.TabIndex = 46
        Me.txtAuthToken.TextDefault = ""
        '
        'btnGetToken
        '
        Me.btnGetToken.Enabled = False
        Me.btnGetToken.ForeColor = System.Drawing.Color.Black
        Me.btnGetToken.Location = New System.Drawing.Point(408, 232)
        Me.btnGetToken.Name = "btnGetToken"
        Me.btnGetToken.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ButtonImage
        Me.btnGetToken.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnGetToken.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnGetToken.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnGetToken.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnGetToken.SetFocusMark = True
        Me.btnGetToken.SetImageXGap = 0
        Me.btnGetToken.SetImageYGap = 0
        Me.btnGetToken.SetLeftRounding = True
        Me.btnGetToken.SetOnOff = True
        Me.btnGetToken.SetRightRounding = True
        Me.btnGetToken.SetSubTextMode = False
        Me.btnGetToken.SetXGap = 0
        Me.btnGetToken.SetYGap = 0
        Me.btnGetToken.Size = New System.Drawing.Size(104, 24)
        Me.btnGetToken.TabIndex = 45
        Me.btnGetToken.Text = "인증토큰 요청"
        Me.btnGetToken.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 232)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 44
        Me.Label2.Text = "휴대폰"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPhone
        '
        Me.txtPhone.BackColor = System.Drawing.Color.Transparent
        Me.txtPhone.Enabled = False
        Me.txtPhone.fnSetAreaNumberTF = False
        Me.txtPhone.fnSetAreaNumberType = RiverControl.rcPhoneBox.NumberType.Phone
        Me.txtPhone.Location = New System.Drawing.Point(120, 232)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(280, 25)
        Me.txtPhone.TabIndex = 43
        '
        'RcCommentLabel4
        '
        Me.RcCommentLabel4.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel4.fnSetText = "채널 ID 생성 시 인증받은 휴대폰 번호를 입력해 주세요."
        Me.RcCommentLabel4.Location = New System.Drawing.Point(120, 264)
        Me.RcCommentLabel4.Name = "RcCommentLabel4"
        Me.RcCommentLabel4.Size = New System.Drawing.Size(392, 24)
        Me.RcCommentLabel4.TabIndex = 42
        '
        'RcCommentLabel2
        '
        Me.RcCommentLabel2.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel2.fnSetText = "카카오톡채널 검색용 아이디를 입력하여 주세요."
        Me.RcCommentLabel2.Location = New System.Drawing.Point(120, 168)
        Me.RcCommentLabel2.Name = "RcCommentLabel2"
        Me.RcCommentLabel2.Size = New System.Drawing.Size(392, 24)
        Me.RcCommentLabel2.TabIndex = 41
        '
        'btnConfirmId
        '
        Me.btnConfirmId.ForeColor = System.Drawing.Color.Black
        Me.btnConfirmId.Location = New System.Drawing.Point(408, 136)
        Me.btnConfirmId.Name = "btnConfirmId"
        Me.btnConfirmId.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ButtonImage
        Me.btnConfirmId.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnConfirmId.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnConfirmId.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnConfirmId.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnConfirmId.SetFocusMark = True
        Me.btnConfirmId.SetImageXGap = 0
        Me.btnConfirmId.SetImageYGap = 0
        Me.btnConfirmId.SetLeftRounding = True
        Me.btnConfirmId.SetOnOff = True
        Me.btnConfirmId.SetRightRounding = True
        Me.btnConfirmId.SetSubTextMode = False
        Me.btnConfirmId.SetXGap = 0
        Me.btnConfirmId.SetYGap = 0
        Me.btnConfirmId.Size = New System.Drawing.Size(104, 24)
        Me.btnConfirmId.TabIndex = 39
        Me.btnConfirmId.Text = "아이디 확인"
        Me.btnConfirmId.UseVisualStyleBackColor = True
        '
        'txtYellowId
        '
        Me.txtYellowId.BackColor = System.Drawing.Color.White
        Me.txtYellowId.ForeColor = System.Drawing.Color.Black
        Me.txtYellowId.Location = New System.Drawing.Point(144, 136)
        Me.txtYellowId.MaxLength = 20
        Me.txtYellowId.Name = "txtYellowId"
        Me.txtYellowId.SetBackColor = System.Drawing.Color.White
        Me.txtYellowId.SetBackColorChange = True
        Me.txtYellowId.SetEnterToTabTF = False
        Me.txtYellowId.SetForeColor = System.Drawing.Color.Black
        Me.txtYellowId.SetInputAutoComma = False
        Me.txtYellowId.SetInputDecimalPoint = False
        Me.txtYellowId.SetInputMinus = False
        Me.txtYellowId.SetInputNumber = False
        Me.txtYellowId.SetInputPlus = False
        Me.txtYellowId.Size = New System.Drawing.Size(256, 23)
        Me.txtYellowId.TabIndex = 38
        Me.txtYellowId.TextDefault = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "카카오톡채널"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(120, 137)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 23)
        Me.Label5.TabIndex = 40
        Me.Label5.Text = "@"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmConfigSenderYellowIdAdd
        '
        Me.ClientSize = New System.Drawing.Size(536, 408)
        Me.Controls.Add(Me.btnChannelError)
        Me.DoubleBuffered = True
        Me.Name = "frmConfigSenderYellowIdAdd"
        Me.Text = "카카오톡채널 아이디 등록"
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.Controls.SetChildIndex(Me.btnOk, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnChannelError, 0)
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents txtTimeTableDesc As System.Windows.Forms.Label
    Friend WithEvents btnKakaoLink As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btnChannelError As RiverControl.RiverButton
    Friend WithEvents cboCategory As RiverControl.RiverCombo
    Friend WithEvents txtRemainTime As RiverControl.rcCommentLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtAuthToken As RiverControl.RiverTextBox
    Friend WithEvents btnGetToken As RiverControl.RiverButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPhone As RiverControl.rcPhoneBox
    Friend WithEvents RcCommentLabel4 As RiverControl.rcCommentLabel
    Friend WithEvents RcCommentLabel2 As RiverControl.rcCommentLabel
    Friend WithEvents btnConfirmId As RiverControl.RiverButton
    Friend WithEvents txtYellowId As RiverControl.RiverTextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label5 As Label
End Class
