<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmConfigAutoSmsEdit
    Inherits GalnoZo.frm00ShowDialog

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigAutoSmsEdit))
        Me.cboSendTime = New RiverControl.RiverCombo()
        Me.txtSmsMessage = New System.Windows.Forms.TextBox()
        Me.txtSmsTypeDesc = New System.Windows.Forms.Label()
        Me.txtSmsTypeName = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboSender = New RiverControl.RiverCombo()
        Me.chkUseTF = New RiverControl.rcCheckBox()
        Me.chkLmsTF = New RiverControl.rcCheckBox()
        Me.RcCommentLabel3 = New RiverControl.rcCommentLabel()
        Me.btnRestoreDefault = New RiverControl.RiverButton()
        Me.txtRealTimeSmsType = New RiverControl.rcCommentLabel()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(480, 440)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(384, 440)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.txtRealTimeSmsType)
        Me.pnlMain.Controls.Add(Me.btnRestoreDefault)
        Me.pnlMain.Controls.Add(Me.RcCommentLabel3)
        Me.pnlMain.Controls.Add(Me.chkLmsTF)
        Me.pnlMain.Controls.Add(Me.chkUseTF)
        Me.pnlMain.Controls.Add(Me.cboSender)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.cboSendTime)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.txtSmsMessage)
        Me.pnlMain.Controls.Add(Me.txtSmsTypeDesc)
        Me.pnlMain.Controls.Add(Me.txtSmsTypeName)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Controls.Add(Me.RcDottedLine1)
        Me.pnlMain.Controls.Add(Me.Label10)
        Me.pnlMain.Controls.Add(Me.Label9)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Size = New System.Drawing.Size(560, 424)
        '
        'cboSendTime
        '
        Me.cboSendTime.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboSendTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSendTime.fnSetDefaultTextColor = CType(True, Boolean)
        Me.cboSendTime.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboSendTime.ItemHeight = 17
        Me.cboSendTime.Location = New System.Drawing.Point(120, 297)
        Me.cboSendTime.Name = "cboSendTime"
        Me.cboSendTime.Size = New System.Drawing.Size(152, 23)
        Me.cboSendTime.TabIndex = 14
        '
        'txtSmsMessage
        '
        Me.txtSmsMessage.AcceptsReturn = True
        Me.txtSmsMessage.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSmsMessage.Location = New System.Drawing.Point(120, 152)
        Me.txtSmsMessage.MaxLength = 1000
        Me.txtSmsMessage.Multiline = True
        Me.txtSmsMessage.Name = "txtSmsMessage"
        Me.txtSmsMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSmsMessage.Size = New System.Drawing.Size(432, 104)
        Me.txtSmsMessage.TabIndex = 9
        '
        'txtSmsTypeDesc
        '
        Me.txtSmsTypeDesc.BackColor = System.Drawing.Color.Transparent
        Me.txtSmsTypeDesc.ForeColor = System.Drawing.Color.Black
        Me.txtSmsTypeDesc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtSmsTypeDesc.Location = New System.Drawing.Point(120, 72)
        Me.txtSmsTypeDesc.Name = "txtSmsTypeDesc"
        Me.txtSmsTypeDesc.Size = New System.Drawing.Size(432, 24)
        Me.txtSmsTypeDesc.TabIndex = 4
        Me.txtSmsTypeDesc.Text = " "
        Me.txtSmsTypeDesc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSmsTypeName
        '
        Me.txtSmsTypeName.BackColor = System.Drawing.Color.Transparent
        Me.txtSmsTypeName.ForeColor = System.Drawing.Color.Black
        Me.txtSmsTypeName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtSmsTypeName.Location = New System.Drawing.Point(120, 40)
        Me.txtSmsTypeName.Name = "txtSmsTypeName"
        Me.txtSmsTypeName.Size = New System.Drawing.Size(432, 24)
        Me.txtSmsTypeName.TabIndex = 2
        Me.txtSmsTypeName.Text = " "
        Me.txtSmsTypeName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(520, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "자동 문자 설정"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 264)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "발신 번호"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 296)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "발송 시간"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcDottedLine1
        '
        Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine1.Location = New System.Drawing.Point(8, 104)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(544, 9)
        Me.RcDottedLine1.TabIndex = 5
        Me.RcDottedLine1.TabStop = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(8, 120)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 24)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "사용"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(8, 152)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 24)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "발송 내용"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "설명"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "항목"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 360)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "장문 전송"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSender
        '
        Me.cboSender.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboSender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSender.fnSetDefaultTextColor = CType(True, Boolean)
        Me.cboSender.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboSender.ItemHeight = 17
        Me.cboSender.Location = New System.Drawing.Point(120, 265)
        Me.cboSender.Name = "cboSender"
        Me.cboSender.Size = New System.Drawing.Size(152, 23)
        Me.cboSender.TabIndex = 12
        '
        'chkUseTF
        '
        Me.chkUseTF.BackColor = System.Drawing.Color.Transparent
        Me.chkUseTF.Checked = True
        Me.chkUseTF.EventEnabled = True
        Me.chkUseTF.fnGetText = "사용"
        Me.chkUseTF.Location = New System.Drawing.Point(120, 121)
        Me.chkUseTF.Name = "chkUseTF"
        Me.chkUseTF.Size = New System.Drawing.Size(72, 23)
        Me.chkUseTF.TabIndex = 7
        '
        'chkLmsTF
        '
        Me.chkLmsTF.BackColor = System.Drawing.Color.Transparent
        Me.chkLmsTF.Checked = True
        Me.chkLmsTF.EventEnabled = True
        Me.chkLmsTF.fnGetText = "장문 메시지로 전송"
        Me.chkLmsTF.Location = New System.Drawing.Point(120, 360)
        Me.chkLmsTF.Name = "chkLmsTF"
        Me.chkLmsTF.Size = New System.Drawing.Size(150, 23)
        Me.chkLmsTF.TabIndex = 17
        '
        'RcCommentLabel3
        '
        Me.RcCommentLabel3.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel3.fnSetText = "단문 메시지 전송시 긴 내용은 일부 소실될 수 있습니다."
        Me.RcCommentLabel3.Location = New System.Drawing.Point(120, 392)
        Me.RcCommentLabel3.Name = "RcCommentLabel3"
        Me.RcCommentLabel3.Size = New System.Drawing.Size(432, 24)
        Me.RcCommentLabel3.TabIndex = 18
        '
        'btnRestoreDefault
        '
        Me.btnRestoreDefault.ForeColor = System.Drawing.Color.Black
        Me.btnRestoreDefault.Location = New System.Drawing.Point(464, 264)
        Me.btnRestoreDefault.Name = "btnRestoreDefault"
        Me.btnRestoreDefault.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.BtnGray
        Me.btnRestoreDefault.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnRestoreDefault.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnRestoreDefault.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnRestoreDefault.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnRestoreDefault.SetImageXGap = 0
        Me.btnRestoreDefault.SetImageYGap = 0
        Me.btnRestoreDefault.SetLeftRounding = True
        Me.btnRestoreDefault.SetOnOff = True
        Me.btnRestoreDefault.SetRightRounding = True
        Me.btnRestoreDefault.SetSubTextMode = False
        Me.btnRestoreDefault.SetXGap = 0
        Me.btnRestoreDefault.SetYGap = 0
        Me.btnRestoreDefault.Size = New System.Drawing.Size(88, 24)
        Me.btnRestoreDefault.TabIndex = 10
        Me.btnRestoreDefault.Text = "기본값 복구"
        Me.btnRestoreDefault.UseVisualStyleBackColor = True
        '
        'txtRealTimeSmsType
        '
        Me.txtRealTimeSmsType.BackColor = System.Drawing.Color.Transparent
        Me.txtRealTimeSmsType.fnSetText = "해당 이벤트 발생시 즉시 전송됩니다."
        Me.txtRealTimeSmsType.Location = New System.Drawing.Point(120, 328)
        Me.txtRealTimeSmsType.Name = "txtRealTimeSmsType"
        Me.txtRealTimeSmsType.Size = New System.Drawing.Size(432, 24)
        Me.txtRealTimeSmsType.TabIndex = 20
        '
        'frmConfigAutoSmsEdit
        '
        Me.ClientSize = New System.Drawing.Size(576, 472)
        Me.DoubleBuffered = True
        Me.Name = "frmConfigAutoSmsEdit"
        Me.Text = "자동 문자 설정"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label3 As Label
    Friend WithEvents cboSendTime As RiverControl.RiverCombo
    Friend WithEvents Label1 As Label
    Friend WithEvents txtSmsMessage As TextBox
    Friend WithEvents txtSmsTypeDesc As Label
    Friend WithEvents txtSmsTypeName As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents RcDottedLine1 As RiverControl.rcDottedLine
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents cboSender As RiverControl.RiverCombo
    Friend WithEvents chkLmsTF As RiverControl.rcCheckBox
    Friend WithEvents chkUseTF As RiverControl.rcCheckBox
    Friend WithEvents btnRestoreDefault As RiverControl.RiverButton
    Friend WithEvents RcCommentLabel3 As RiverControl.rcCommentLabel
    Friend WithEvents txtRealTimeSmsType As RiverControl.rcCommentLabel
End Class
