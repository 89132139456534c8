<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSmsDetail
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
        Me.txtResultDesc = New RiverControl.rcCommentLabel()
        Me.txtResultDate = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtSendDate = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtResult = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtMessage = New RiverControl.RiverTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSender = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPhone = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSendDiv = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pnlMmsImage = New RiverControl.RiverPanel()
        Me.picMmsImage = New System.Windows.Forms.PictureBox()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMmsImage.SuspendLayout()
        CType(Me.picMmsImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(496, 528)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(400, 528)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.pnlMmsImage)
        Me.pnlMain.Controls.Add(Me.txtResultDesc)
        Me.pnlMain.Controls.Add(Me.txtResultDate)
        Me.pnlMain.Controls.Add(Me.Label15)
        Me.pnlMain.Controls.Add(Me.txtSendDate)
        Me.pnlMain.Controls.Add(Me.Label13)
        Me.pnlMain.Controls.Add(Me.txtResult)
        Me.pnlMain.Controls.Add(Me.Label7)
        Me.pnlMain.Controls.Add(Me.txtMessage)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.txtSender)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.txtPhone)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.txtSendDiv)
        Me.pnlMain.Controls.Add(Me.Label9)
        Me.pnlMain.Controls.Add(Me.Label8)
        Me.pnlMain.Size = New System.Drawing.Size(576, 512)
        '
        'txtResultDesc
        '
        Me.txtResultDesc.BackColor = System.Drawing.Color.Transparent
        Me.txtResultDesc.fnSetText = ""
        Me.txtResultDesc.Location = New System.Drawing.Point(120, 416)
        Me.txtResultDesc.Name = "txtResultDesc"
        Me.txtResultDesc.Size = New System.Drawing.Size(448, 24)
        Me.txtResultDesc.TabIndex = 33
        '
        'txtResultDate
        '
        Me.txtResultDate.BackColor = System.Drawing.Color.Transparent
        Me.txtResultDate.ForeColor = System.Drawing.Color.Black
        Me.txtResultDate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtResultDate.Location = New System.Drawing.Point(120, 480)
        Me.txtResultDate.Name = "txtResultDate"
        Me.txtResultDate.Size = New System.Drawing.Size(448, 24)
        Me.txtResultDate.TabIndex = 32
        Me.txtResultDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Location = New System.Drawing.Point(8, 480)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(104, 24)
        Me.Label15.TabIndex = 31
        Me.Label15.Text = "응답 시간"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSendDate
        '
        Me.txtSendDate.BackColor = System.Drawing.Color.Transparent
        Me.txtSendDate.ForeColor = System.Drawing.Color.Black
        Me.txtSendDate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtSendDate.Location = New System.Drawing.Point(120, 448)
        Me.txtSendDate.Name = "txtSendDate"
        Me.txtSendDate.Size = New System.Drawing.Size(448, 24)
        Me.txtSendDate.TabIndex = 30
        Me.txtSendDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(8, 448)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 24)
        Me.Label13.TabIndex = 29
        Me.Label13.Text = "요청 시간"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtResult
        '
        Me.txtResult.BackColor = System.Drawing.Color.Transparent
        Me.txtResult.ForeColor = System.Drawing.Color.Black
        Me.txtResult.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtResult.Location = New System.Drawing.Point(120, 384)
        Me.txtResult.Name = "txtResult"
        Me.txtResult.Size = New System.Drawing.Size(448, 24)
        Me.txtResult.TabIndex = 28
        Me.txtResult.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(8, 384)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 24)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "전송 결과"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMessage
        '
        Me.txtMessage.AcceptsReturn = True
        Me.txtMessage.BackColor = System.Drawing.Color.White
        Me.txtMessage.ForeColor = System.Drawing.Color.Black
        Me.txtMessage.Location = New System.Drawing.Point(120, 136)
        Me.txtMessage.MaxLength = 200
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMessage.SetBackColor = System.Drawing.Color.White
        Me.txtMessage.SetBackColorChange = True
        Me.txtMessage.SetEnterToTabTF = False
        Me.txtMessage.SetForeColor = System.Drawing.Color.Black
        Me.txtMessage.SetInputAutoComma = False
        Me.txtMessage.SetInputDecimalPoint = False
        Me.txtMessage.SetInputMinus = False
        Me.txtMessage.SetInputNumber = False
        Me.txtMessage.SetInputPlus = False
        Me.txtMessage.Size = New System.Drawing.Size(448, 232)
        Me.txtMessage.TabIndex = 26
        Me.txtMessage.TextDefault = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "메시지"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSender
        '
        Me.txtSender.BackColor = System.Drawing.Color.Transparent
        Me.txtSender.ForeColor = System.Drawing.Color.Black
        Me.txtSender.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtSender.Location = New System.Drawing.Point(120, 104)
        Me.txtSender.Name = "txtSender"
        Me.txtSender.Size = New System.Drawing.Size(448, 24)
        Me.txtSender.TabIndex = 24
        Me.txtSender.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "보내는 사람"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPhone
        '
        Me.txtPhone.BackColor = System.Drawing.Color.Transparent
        Me.txtPhone.ForeColor = System.Drawing.Color.Black
        Me.txtPhone.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtPhone.Location = New System.Drawing.Point(120, 72)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(448, 24)
        Me.txtPhone.TabIndex = 22
        Me.txtPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "받는 사람"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSendDiv
        '
        Me.txtSendDiv.BackColor = System.Drawing.Color.Transparent
        Me.txtSendDiv.ForeColor = System.Drawing.Color.Black
        Me.txtSendDiv.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtSendDiv.Location = New System.Drawing.Point(120, 40)
        Me.txtSendDiv.Name = "txtSendDiv"
        Me.txtSendDiv.Size = New System.Drawing.Size(448, 24)
        Me.txtSendDiv.TabIndex = 20
        Me.txtSendDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(8, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 24)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "구분"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(8, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(560, 23)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "문자 전송 내역"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlMmsImage
        '
        Me.pnlMmsImage.Controls.Add(Me.picMmsImage)
        Me.pnlMmsImage.fnSetDiameter = 0
        Me.pnlMmsImage.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlMmsImage.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlMmsImage.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlMmsImage.Location = New System.Drawing.Point(384, 136)
        Me.pnlMmsImage.Name = "pnlMmsImage"
        Me.pnlMmsImage.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlMmsImage.Size = New System.Drawing.Size(184, 232)
        Me.pnlMmsImage.TabIndex = 34
        Me.pnlMmsImage.Visible = False
        '
        'picMmsImage
        '
        Me.picMmsImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picMmsImage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMmsImage.Location = New System.Drawing.Point(1, 1)
        Me.picMmsImage.Name = "picMmsImage"
        Me.picMmsImage.Size = New System.Drawing.Size(182, 230)
        Me.picMmsImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMmsImage.TabIndex = 0
        Me.picMmsImage.TabStop = False
        '
        'frmSmsDetail
        '
        Me.ClientSize = New System.Drawing.Size(592, 560)
        Me.DoubleBuffered = True
        Me.Name = "frmSmsDetail"
        Me.Text = "문자 전송 내역"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMmsImage.ResumeLayout(False)
        CType(Me.picMmsImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtResultDesc As RiverControl.rcCommentLabel
    Friend WithEvents txtResultDate As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents txtSendDate As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents txtResult As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents txtMessage As RiverControl.RiverTextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtSender As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents txtPhone As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtSendDiv As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents pnlMmsImage As RiverControl.RiverPanel
    Friend WithEvents picMmsImage As PictureBox
End Class
