<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFaxSend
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFaxSend))
        Me.btnNameAuth = New RiverControl.RiverButton()
        Me.btnSenderList = New RiverControl.RiverButton()
        Me.btnSmsRecharge = New RiverControl.RiverButton()
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RcDottedLine2 = New RiverControl.rcDottedLine()
        Me.txtReceive = New RiverControl.RiverTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RiverPanel1 = New RiverControl.RiverPanel()
        Me.txtErrorMsg = New RiverControl.RiverTextBox()
        Me.picMmsImage = New System.Windows.Forms.PictureBox()
        Me.txtFaxTitle = New RiverControl.RiverTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboSender = New RiverControl.RiverCombo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtRemidInfo = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.dtpReserveDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpReserveTime = New System.Windows.Forms.DateTimePicker()
        Me.btnAttachImage = New RiverControl.RiverButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkReserveTF = New RiverControl.rcCheckBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RiverPanel1.SuspendLayout()
        CType(Me.picMmsImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(288, 512)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(192, 512)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.btnNameAuth)
        Me.pnlMain.Controls.Add(Me.btnSenderList)
        Me.pnlMain.Controls.Add(Me.btnSmsRecharge)
        Me.pnlMain.Controls.Add(Me.RcDottedLine1)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.RcDottedLine2)
        Me.pnlMain.Controls.Add(Me.txtReceive)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.RiverPanel1)
        Me.pnlMain.Controls.Add(Me.txtFaxTitle)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.cboSender)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.txtRemidInfo)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Controls.Add(Me.dtpReserveDate)
        Me.pnlMain.Controls.Add(Me.dtpReserveTime)
        Me.pnlMain.Controls.Add(Me.btnAttachImage)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.chkReserveTF)
        Me.pnlMain.Size = New System.Drawing.Size(368, 496)
        '
        'btnNameAuth
        '
        Me.btnNameAuth.BackColor = System.Drawing.Color.White
        Me.btnNameAuth.ForeColor = System.Drawing.Color.Black
        Me.btnNameAuth.Location = New System.Drawing.Point(8, 464)
        Me.btnNameAuth.Name = "btnNameAuth"
        Me.btnNameAuth.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.GrayStyle
        Me.btnNameAuth.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnNameAuth.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnNameAuth.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnNameAuth.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnNameAuth.SetFocusMark = True
        Me.btnNameAuth.SetImageXGap = 0
        Me.btnNameAuth.SetImageYGap = 0
        Me.btnNameAuth.SetLeftRounding = True
        Me.btnNameAuth.SetOnOff = True
        Me.btnNameAuth.SetRightRounding = True
        Me.btnNameAuth.SetSubTextMode = False
        Me.btnNameAuth.SetXGap = 0
        Me.btnNameAuth.SetYGap = 0
        Me.btnNameAuth.Size = New System.Drawing.Size(112, 24)
        Me.btnNameAuth.TabIndex = 37
        Me.btnNameAuth.Text = "본인 인증"
        Me.btnNameAuth.UseVisualStyleBackColor = False
        '
        'btnSenderList
        '
        Me.btnSenderList.BackColor = System.Drawing.Color.White
        Me.btnSenderList.ForeColor = System.Drawing.Color.Black
        Me.btnSenderList.Location = New System.Drawing.Point(248, 464)
        Me.btnSenderList.Name = "btnSenderList"
        Me.btnSenderList.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.GrayStyle
        Me.btnSenderList.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSenderList.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSenderList.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSenderList.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSenderList.SetFocusMark = True
        Me.btnSenderList.SetImageXGap = 0
        Me.btnSenderList.SetImageYGap = 0
        Me.btnSenderList.SetLeftRounding = True
        Me.btnSenderList.SetOnOff = True
        Me.btnSenderList.SetRightRounding = True
        Me.btnSenderList.SetSubTextMode = False
        Me.btnSenderList.SetXGap = 0
        Me.btnSenderList.SetYGap = 0
        Me.btnSenderList.Size = New System.Drawing.Size(112, 24)
        Me.btnSenderList.TabIndex = 39
        Me.btnSenderList.Text = "발신번호 등록"
        Me.btnSenderList.UseVisualStyleBackColor = False
        '
        'btnSmsRecharge
        '
        Me.btnSmsRecharge.BackColor = System.Drawing.Color.White
        Me.btnSmsRecharge.ForeColor = System.Drawing.Color.Black
        Me.btnSmsRecharge.Location = New System.Drawing.Point(128, 464)
        Me.btnSmsRecharge.Name = "btnSmsRecharge"
        Me.btnSmsRecharge.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.GrayStyle
        Me.btnSmsRecharge.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSmsRecharge.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSmsRecharge.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSmsRecharge.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSmsRecharge.SetFocusMark = True
        Me.btnSmsRecharge.SetImageXGap = 0
        Me.btnSmsRecharge.SetImageYGap = 0
        Me.btnSmsRecharge.SetLeftRounding = True
        Me.btnSmsRecharge.SetOnOff = True
        Me.btnSmsRecharge.SetRightRounding = True
        Me.btnSmsRecharge.SetSubTextMode = False
        Me.btnSmsRecharge.SetXGap = 0
        Me.btnSmsRecharge.SetYGap = 0
        Me.btnSmsRecharge.Size = New System.Drawing.Size(112, 24)
        Me.btnSmsRecharge.TabIndex = 38
        Me.btnSmsRecharge.Text = "충전 신청"
        Me.btnSmsRecharge.UseVisualStyleBackColor = False
        '
        'RcDottedLine1
        '
        Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine1.Location = New System.Drawing.Point(8, 448)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(352, 9)
        Me.RcDottedLine1.TabIndex = 36
        Me.RcDottedLine1.TabStop = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 416)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "예약 전송"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcDottedLine2
        '
        Me.RcDottedLine2.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine2.BackgroundImage = CType(resources.GetObject("RcDottedLine2.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine2.Location = New System.Drawing.Point(8, 272)
        Me.RcDottedLine2.Name = "RcDottedLine2"
        Me.RcDottedLine2.Size = New System.Drawing.Size(352, 9)
        Me.RcDottedLine2.TabIndex = 23
        Me.RcDottedLine2.TabStop = False
        '
        'txtReceive
        '
        Me.txtReceive.BackColor = System.Drawing.Color.White
        Me.txtReceive.ForeColor = System.Drawing.Color.Black
        Me.txtReceive.Location = New System.Drawing.Point(120, 353)
        Me.txtReceive.MaxLength = 40
        Me.txtReceive.Name = "txtReceive"
        Me.txtReceive.ReadOnly = True
        Me.txtReceive.SetBackColor = System.Drawing.Color.White
        Me.txtReceive.SetBackColorChange = True
        Me.txtReceive.SetEnterToTabTF = False
        Me.txtReceive.SetForeColor = System.Drawing.Color.Black
        Me.txtReceive.SetInputAutoComma = False
        Me.txtReceive.SetInputDecimalPoint = False
        Me.txtReceive.SetInputMinus = False
        Me.txtReceive.SetInputNumber = False
        Me.txtReceive.SetInputPlus = False
        Me.txtReceive.Size = New System.Drawing.Size(240, 23)
        Me.txtReceive.TabIndex = 29
        Me.txtReceive.TabStop = False
        Me.txtReceive.TextDefault = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 352)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "받는 사람"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RiverPanel1
        '
        Me.RiverPanel1.Controls.Add(Me.txtErrorMsg)
        Me.RiverPanel1.Controls.Add(Me.picMmsImage)
        Me.RiverPanel1.fnSetDiameter = 0
        Me.RiverPanel1.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel1.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel1.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel1.Location = New System.Drawing.Point(8, 40)
        Me.RiverPanel1.Name = "RiverPanel1"
        Me.RiverPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel1.Size = New System.Drawing.Size(352, 192)
        Me.RiverPanel1.TabIndex = 21
        '
        'txtErrorMsg
        '
        Me.txtErrorMsg.AcceptsReturn = True
        Me.txtErrorMsg.BackColor = System.Drawing.Color.White
        Me.txtErrorMsg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtErrorMsg.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtErrorMsg.ForeColor = System.Drawing.Color.Black
        Me.txtErrorMsg.Location = New System.Drawing.Point(1, 1)
        Me.txtErrorMsg.MaxLength = 40
        Me.txtErrorMsg.Multiline = True
        Me.txtErrorMsg.Name = "txtErrorMsg"
        Me.txtErrorMsg.SetBackColor = System.Drawing.Color.White
        Me.txtErrorMsg.SetBackColorChange = True
        Me.txtErrorMsg.SetEnterToTabTF = False
        Me.txtErrorMsg.SetForeColor = System.Drawing.Color.Black
        Me.txtErrorMsg.SetInputAutoComma = False
        Me.txtErrorMsg.SetInputDecimalPoint = False
        Me.txtErrorMsg.SetInputMinus = False
        Me.txtErrorMsg.SetInputNumber = False
        Me.txtErrorMsg.SetInputPlus = False
        Me.txtErrorMsg.Size = New System.Drawing.Size(350, 167)
        Me.txtErrorMsg.TabIndex = 0
        Me.txtErrorMsg.TextDefault = ""
        Me.txtErrorMsg.Visible = False
        '
        'picMmsImage
        '
        Me.picMmsImage.BackColor = System.Drawing.Color.White
        Me.picMmsImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picMmsImage.Location = New System.Drawing.Point(1, 1)
        Me.picMmsImage.Name = "picMmsImage"
        Me.picMmsImage.Size = New System.Drawing.Size(350, 190)
        Me.picMmsImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMmsImage.TabIndex = 34
        Me.picMmsImage.TabStop = False
        '
        'txtFaxTitle
        '
        Me.txtFaxTitle.BackColor = System.Drawing.Color.White
        Me.txtFaxTitle.ForeColor = System.Drawing.Color.Black
        Me.txtFaxTitle.Location = New System.Drawing.Point(120, 321)
        Me.txtFaxTitle.MaxLength = 40
        Me.txtFaxTitle.Name = "txtFaxTitle"
        Me.txtFaxTitle.SetBackColor = System.Drawing.Color.White
        Me.txtFaxTitle.SetBackColorChange = True
        Me.txtFaxTitle.SetEnterToTabTF = False
        Me.txtFaxTitle.SetForeColor = System.Drawing.Color.Black
        Me.txtFaxTitle.SetInputAutoComma = False
        Me.txtFaxTitle.SetInputDecimalPoint = False
        Me.txtFaxTitle.SetInputMinus = False
        Me.txtFaxTitle.SetInputNumber = False
        Me.txtFaxTitle.SetInputPlus = False
        Me.txtFaxTitle.Size = New System.Drawing.Size(240, 23)
        Me.txtFaxTitle.TabIndex = 27
        Me.txtFaxTitle.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 320)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "팩스 제목"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSender
        '
        Me.cboSender.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboSender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSender.fnSetDefaultTextColor = True
        Me.cboSender.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboSender.FormattingEnabled = True
        Me.cboSender.ItemHeight = 17
        Me.cboSender.Location = New System.Drawing.Point(120, 385)
        Me.cboSender.Name = "cboSender"
        Me.cboSender.Size = New System.Drawing.Size(240, 23)
        Me.cboSender.TabIndex = 31
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 288)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "충전 잔액"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRemidInfo
        '
        Me.txtRemidInfo.BackColor = System.Drawing.Color.Transparent
        Me.txtRemidInfo.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtRemidInfo.ForeColor = System.Drawing.Color.SteelBlue
        Me.txtRemidInfo.Location = New System.Drawing.Point(120, 288)
        Me.txtRemidInfo.Name = "txtRemidInfo"
        Me.txtRemidInfo.Size = New System.Drawing.Size(240, 24)
        Me.txtRemidInfo.TabIndex = 25
        Me.txtRemidInfo.Text = "0원"
        Me.txtRemidInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(344, 23)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "팩스 전송"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpReserveDate
        '
        Me.dtpReserveDate.Enabled = False
        Me.dtpReserveDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpReserveDate.Location = New System.Drawing.Point(144, 417)
        Me.dtpReserveDate.Name = "dtpReserveDate"
        Me.dtpReserveDate.Size = New System.Drawing.Size(88, 23)
        Me.dtpReserveDate.TabIndex = 34
        '
        'dtpReserveTime
        '
        Me.dtpReserveTime.CustomFormat = "tt hh시 mm분"
        Me.dtpReserveTime.Enabled = False
        Me.dtpReserveTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpReserveTime.Location = New System.Drawing.Point(240, 417)
        Me.dtpReserveTime.Name = "dtpReserveTime"
        Me.dtpReserveTime.ShowUpDown = True
        Me.dtpReserveTime.Size = New System.Drawing.Size(120, 23)
        Me.dtpReserveTime.TabIndex = 35
        '
        'btnAttachImage
        '
        Me.btnAttachImage.BackColor = System.Drawing.Color.White
        Me.btnAttachImage.ForeColor = System.Drawing.Color.Black
        Me.btnAttachImage.Location = New System.Drawing.Point(264, 240)
        Me.btnAttachImage.Name = "btnAttachImage"
        Me.btnAttachImage.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.GrayStyle
        Me.btnAttachImage.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnAttachImage.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnAttachImage.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnAttachImage.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnAttachImage.SetFocusMark = True
        Me.btnAttachImage.SetImageXGap = 0
        Me.btnAttachImage.SetImageYGap = 0
        Me.btnAttachImage.SetLeftRounding = True
        Me.btnAttachImage.SetOnOff = True
        Me.btnAttachImage.SetRightRounding = True
        Me.btnAttachImage.SetSubTextMode = False
        Me.btnAttachImage.SetXGap = 0
        Me.btnAttachImage.SetYGap = 0
        Me.btnAttachImage.Size = New System.Drawing.Size(96, 24)
        Me.btnAttachImage.TabIndex = 22
        Me.btnAttachImage.Text = "파일 첨부"
        Me.btnAttachImage.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 384)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "보내는 사람"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkReserveTF
        '
        Me.chkReserveTF.BackColor = System.Drawing.Color.Transparent
        Me.chkReserveTF.Checked = False
        Me.chkReserveTF.EventEnabled = True
        Me.chkReserveTF.fnGetText = " "
        Me.chkReserveTF.Location = New System.Drawing.Point(120, 417)
        Me.chkReserveTF.Name = "chkReserveTF"
        Me.chkReserveTF.Size = New System.Drawing.Size(56, 23)
        Me.chkReserveTF.TabIndex = 33
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "이미지 파일|*.jpg;"
        Me.OpenFileDialog1.Title = "이미지 선택"
        '
        'ProgressBar
        '
        Me.ProgressBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar.Location = New System.Drawing.Point(0, 540)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(384, 4)
        Me.ProgressBar.TabIndex = 7
        Me.ProgressBar.Value = 40
        Me.ProgressBar.Visible = False
        '
        'frmFaxSend
        '
        Me.ClientSize = New System.Drawing.Size(384, 544)
        Me.Controls.Add(Me.ProgressBar)
        Me.DoubleBuffered = True
        Me.Name = "frmFaxSend"
        Me.Text = "팩스 전송"
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.Controls.SetChildIndex(Me.btnOk, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.ProgressBar, 0)
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RiverPanel1.ResumeLayout(False)
        Me.RiverPanel1.PerformLayout()
        CType(Me.picMmsImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnNameAuth As RiverControl.RiverButton
    Friend WithEvents btnSenderList As RiverControl.RiverButton
    Friend WithEvents btnSmsRecharge As RiverControl.RiverButton
    Friend WithEvents RcDottedLine1 As RiverControl.rcDottedLine
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RcDottedLine2 As RiverControl.rcDottedLine
    Friend WithEvents txtReceive As RiverControl.RiverTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RiverPanel1 As RiverControl.RiverPanel
    Friend WithEvents txtErrorMsg As RiverControl.RiverTextBox
    Friend WithEvents picMmsImage As System.Windows.Forms.PictureBox
    Friend WithEvents txtFaxTitle As RiverControl.RiverTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboSender As RiverControl.RiverCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtRemidInfo As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents dtpReserveDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpReserveTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnAttachImage As RiverControl.RiverButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkReserveTF As RiverControl.rcCheckBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
End Class
