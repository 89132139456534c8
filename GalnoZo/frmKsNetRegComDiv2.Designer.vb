<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmKsNetRegComDiv2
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
        Me.lblPayTitle = New System.Windows.Forms.Label()
        Me.RcCommentLabel7 = New RiverControl.rcCommentLabel()
        Me.btnImageEtc = New RiverControl.RiverButton()
        Me.txtImageEtc = New RiverControl.RiverTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnImageInterior = New RiverControl.RiverButton()
        Me.txtImageInterior = New RiverControl.RiverTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnImageSign = New RiverControl.RiverButton()
        Me.txtImageSign = New RiverControl.RiverTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnImageBank = New RiverControl.RiverButton()
        Me.txtImageBank = New RiverControl.RiverTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnImageId = New RiverControl.RiverButton()
        Me.txtImageId = New RiverControl.RiverTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnImageCompany = New RiverControl.RiverButton()
        Me.txtImageCompany = New RiverControl.RiverTextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtKsComEmail = New RiverControl.RiverTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtKsComTel = New RiverControl.RiverTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboKsComMobileCom = New RiverControl.RiverCombo()
        Me.txtKsComMobile = New RiverControl.RiverTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtKsComName = New RiverControl.RiverTextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.btnImageDojang = New RiverControl.RiverButton()
        Me.txtImageDojang = New RiverControl.RiverTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnImageCopy1 = New RiverControl.RiverButton()
        Me.txtImageCopy1 = New RiverControl.RiverTextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnImageCopy2 = New RiverControl.RiverButton()
        Me.txtImageCopy2 = New RiverControl.RiverTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnImageDojang2 = New RiverControl.RiverButton()
        Me.txtImageDojang2 = New RiverControl.RiverTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.btnImageSign2 = New RiverControl.RiverButton()
        Me.txtImageSign2 = New RiverControl.RiverTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnImageInterior2 = New RiverControl.RiverButton()
        Me.txtImageInterior2 = New RiverControl.RiverTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(496, 600)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(400, 600)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.btnImageInterior2)
        Me.pnlMain.Controls.Add(Me.txtImageInterior2)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Controls.Add(Me.btnImageSign2)
        Me.pnlMain.Controls.Add(Me.txtImageSign2)
        Me.pnlMain.Controls.Add(Me.Label13)
        Me.pnlMain.Controls.Add(Me.btnImageDojang2)
        Me.pnlMain.Controls.Add(Me.txtImageDojang2)
        Me.pnlMain.Controls.Add(Me.Label12)
        Me.pnlMain.Controls.Add(Me.btnImageCopy2)
        Me.pnlMain.Controls.Add(Me.txtImageCopy2)
        Me.pnlMain.Controls.Add(Me.Label11)
        Me.pnlMain.Controls.Add(Me.btnImageCopy1)
        Me.pnlMain.Controls.Add(Me.txtImageCopy1)
        Me.pnlMain.Controls.Add(Me.Label10)
        Me.pnlMain.Controls.Add(Me.btnImageDojang)
        Me.pnlMain.Controls.Add(Me.txtImageDojang)
        Me.pnlMain.Controls.Add(Me.Label9)
        Me.pnlMain.Controls.Add(Me.RcCommentLabel7)
        Me.pnlMain.Controls.Add(Me.btnImageEtc)
        Me.pnlMain.Controls.Add(Me.txtImageEtc)
        Me.pnlMain.Controls.Add(Me.Label8)
        Me.pnlMain.Controls.Add(Me.btnImageInterior)
        Me.pnlMain.Controls.Add(Me.txtImageInterior)
        Me.pnlMain.Controls.Add(Me.Label7)
        Me.pnlMain.Controls.Add(Me.btnImageSign)
        Me.pnlMain.Controls.Add(Me.txtImageSign)
        Me.pnlMain.Controls.Add(Me.Label6)
        Me.pnlMain.Controls.Add(Me.btnImageBank)
        Me.pnlMain.Controls.Add(Me.txtImageBank)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.btnImageId)
        Me.pnlMain.Controls.Add(Me.txtImageId)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.btnImageCompany)
        Me.pnlMain.Controls.Add(Me.txtImageCompany)
        Me.pnlMain.Controls.Add(Me.Label39)
        Me.pnlMain.Controls.Add(Me.txtKsComEmail)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.txtKsComTel)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.cboKsComMobileCom)
        Me.pnlMain.Controls.Add(Me.txtKsComMobile)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.txtKsComName)
        Me.pnlMain.Controls.Add(Me.Label29)
        Me.pnlMain.Controls.Add(Me.lblPayTitle)
        Me.pnlMain.Size = New System.Drawing.Size(576, 584)
        '
        'lblPayTitle
        '
        Me.lblPayTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblPayTitle.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblPayTitle.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblPayTitle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPayTitle.Location = New System.Drawing.Point(8, 8)
        Me.lblPayTitle.Name = "lblPayTitle"
        Me.lblPayTitle.Size = New System.Drawing.Size(392, 23)
        Me.lblPayTitle.TabIndex = 0
        Me.lblPayTitle.Text = "KSNET 가맹점 등록 (법인사업자)"
        Me.lblPayTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcCommentLabel7
        '
        Me.RcCommentLabel7.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel7.fnSetText = "외식업, 학원, 병원, 정육일 경우 구청 인허가증 첨부"
        Me.RcCommentLabel7.Location = New System.Drawing.Point(120, 552)
        Me.RcCommentLabel7.Name = "RcCommentLabel7"
        Me.RcCommentLabel7.Size = New System.Drawing.Size(448, 24)
        Me.RcCommentLabel7.TabIndex = 46
        '
        'btnImageEtc
        '
        Me.btnImageEtc.ForeColor = System.Drawing.Color.Black
        Me.btnImageEtc.Location = New System.Drawing.Point(480, 520)
        Me.btnImageEtc.Name = "btnImageEtc"
        Me.btnImageEtc.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Office2013
        Me.btnImageEtc.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnImageEtc.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnImageEtc.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnImageEtc.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnImageEtc.SetImageXGap = 0
        Me.btnImageEtc.SetImageYGap = 0
        Me.btnImageEtc.SetLeftRounding = True
        Me.btnImageEtc.SetOnOff = True
        Me.btnImageEtc.SetRightRounding = True
        Me.btnImageEtc.SetSubTextMode = False
        Me.btnImageEtc.SetXGap = 0
        Me.btnImageEtc.SetYGap = 0
        Me.btnImageEtc.Size = New System.Drawing.Size(88, 24)
        Me.btnImageEtc.TabIndex = 45
        Me.btnImageEtc.Text = "불러오기"
        Me.btnImageEtc.UseVisualStyleBackColor = True
        '
        'txtImageEtc
        '
        Me.txtImageEtc.BackColor = System.Drawing.Color.White
        Me.txtImageEtc.ForeColor = System.Drawing.Color.Black
        Me.txtImageEtc.Location = New System.Drawing.Point(120, 520)
        Me.txtImageEtc.MaxLength = 20
        Me.txtImageEtc.Name = "txtImageEtc"
        Me.txtImageEtc.ReadOnly = True
        Me.txtImageEtc.SetBackColor = System.Drawing.Color.White
        Me.txtImageEtc.SetBackColorChange = True
        Me.txtImageEtc.SetEnterToTabTF = False
        Me.txtImageEtc.SetForeColor = System.Drawing.Color.Black
        Me.txtImageEtc.SetInputAutoComma = False
        Me.txtImageEtc.SetInputDecimalPoint = False
        Me.txtImageEtc.SetInputMinus = False
        Me.txtImageEtc.SetInputNumber = False
        Me.txtImageEtc.SetInputPlus = False
        Me.txtImageEtc.Size = New System.Drawing.Size(352, 23)
        Me.txtImageEtc.TabIndex = 44
        Me.txtImageEtc.TabStop = False
        Me.txtImageEtc.TextDefault = ""
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(8, 520)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 24)
        Me.Label8.TabIndex = 43
        Me.Label8.Text = "기타"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnImageInterior
        '
        Me.btnImageInterior.ForeColor = System.Drawing.Color.Black
        Me.btnImageInterior.Location = New System.Drawing.Point(480, 456)
        Me.btnImageInterior.Name = "btnImageInterior"
        Me.btnImageInterior.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Office2013
        Me.btnImageInterior.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnImageInterior.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnImageInterior.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnImageInterior.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnImageInterior.SetImageXGap = 0
        Me.btnImageInterior.SetImageYGap = 0
        Me.btnImageInterior.SetLeftRounding = True
        Me.btnImageInterior.SetOnOff = True
        Me.btnImageInterior.SetRightRounding = True
        Me.btnImageInterior.SetSubTextMode = False
        Me.btnImageInterior.SetXGap = 0
        Me.btnImageInterior.SetYGap = 0
        Me.btnImageInterior.Size = New System.Drawing.Size(88, 24)
        Me.btnImageInterior.TabIndex = 39
        Me.btnImageInterior.Text = "불러오기"
        Me.btnImageInterior.UseVisualStyleBackColor = True
        '
        'txtImageInterior
        '
        Me.txtImageInterior.BackColor = System.Drawing.Color.White
        Me.txtImageInterior.ForeColor = System.Drawing.Color.Black
        Me.txtImageInterior.Location = New System.Drawing.Point(120, 456)
        Me.txtImageInterior.MaxLength = 20
        Me.txtImageInterior.Name = "txtImageInterior"
        Me.txtImageInterior.ReadOnly = True
        Me.txtImageInterior.SetBackColor = System.Drawing.Color.White
        Me.txtImageInterior.SetBackColorChange = True
        Me.txtImageInterior.SetEnterToTabTF = False
        Me.txtImageInterior.SetForeColor = System.Drawing.Color.Black
        Me.txtImageInterior.SetInputAutoComma = False
        Me.txtImageInterior.SetInputDecimalPoint = False
        Me.txtImageInterior.SetInputMinus = False
        Me.txtImageInterior.SetInputNumber = False
        Me.txtImageInterior.SetInputPlus = False
        Me.txtImageInterior.Size = New System.Drawing.Size(352, 23)
        Me.txtImageInterior.TabIndex = 38
        Me.txtImageInterior.TabStop = False
        Me.txtImageInterior.TextDefault = ""
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(8, 456)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 24)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "현장 내부 #1"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnImageSign
        '
        Me.btnImageSign.ForeColor = System.Drawing.Color.Black
        Me.btnImageSign.Location = New System.Drawing.Point(480, 392)
        Me.btnImageSign.Name = "btnImageSign"
        Me.btnImageSign.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Office2013
        Me.btnImageSign.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnImageSign.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnImageSign.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnImageSign.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnImageSign.SetImageXGap = 0
        Me.btnImageSign.SetImageYGap = 0
        Me.btnImageSign.SetLeftRounding = True
        Me.btnImageSign.SetOnOff = True
        Me.btnImageSign.SetRightRounding = True
        Me.btnImageSign.SetSubTextMode = False
        Me.btnImageSign.SetXGap = 0
        Me.btnImageSign.SetYGap = 0
        Me.btnImageSign.Size = New System.Drawing.Size(88, 24)
        Me.btnImageSign.TabIndex = 33
        Me.btnImageSign.Text = "불러오기"
        Me.btnImageSign.UseVisualStyleBackColor = True
        '
        'txtImageSign
        '
        Me.txtImageSign.BackColor = System.Drawing.Color.White
        Me.txtImageSign.ForeColor = System.Drawing.Color.Black
        Me.txtImageSign.Location = New System.Drawing.Point(120, 392)
        Me.txtImageSign.MaxLength = 20
        Me.txtImageSign.Name = "txtImageSign"
        Me.txtImageSign.ReadOnly = True
        Me.txtImageSign.SetBackColor = System.Drawing.Color.White
        Me.txtImageSign.SetBackColorChange = True
        Me.txtImageSign.SetEnterToTabTF = False
        Me.txtImageSign.SetForeColor = System.Drawing.Color.Black
        Me.txtImageSign.SetInputAutoComma = False
        Me.txtImageSign.SetInputDecimalPoint = False
        Me.txtImageSign.SetInputMinus = False
        Me.txtImageSign.SetInputNumber = False
        Me.txtImageSign.SetInputPlus = False
        Me.txtImageSign.Size = New System.Drawing.Size(352, 23)
        Me.txtImageSign.TabIndex = 32
        Me.txtImageSign.TabStop = False
        Me.txtImageSign.TextDefault = ""
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(8, 392)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 24)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "현장 외부 #1"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnImageBank
        '
        Me.btnImageBank.ForeColor = System.Drawing.Color.Black
        Me.btnImageBank.Location = New System.Drawing.Point(480, 232)
        Me.btnImageBank.Name = "btnImageBank"
        Me.btnImageBank.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Office2013
        Me.btnImageBank.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnImageBank.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnImageBank.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnImageBank.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnImageBank.SetImageXGap = 0
        Me.btnImageBank.SetImageYGap = 0
        Me.btnImageBank.SetLeftRounding = True
        Me.btnImageBank.SetOnOff = True
        Me.btnImageBank.SetRightRounding = True
        Me.btnImageBank.SetSubTextMode = False
        Me.btnImageBank.SetXGap = 0
        Me.btnImageBank.SetYGap = 0
        Me.btnImageBank.Size = New System.Drawing.Size(88, 24)
        Me.btnImageBank.TabIndex = 18
        Me.btnImageBank.Text = "불러오기"
        Me.btnImageBank.UseVisualStyleBackColor = True
        '
        'txtImageBank
        '
        Me.txtImageBank.BackColor = System.Drawing.Color.White
        Me.txtImageBank.ForeColor = System.Drawing.Color.Black
        Me.txtImageBank.Location = New System.Drawing.Point(120, 232)
        Me.txtImageBank.MaxLength = 20
        Me.txtImageBank.Name = "txtImageBank"
        Me.txtImageBank.ReadOnly = True
        Me.txtImageBank.SetBackColor = System.Drawing.Color.White
        Me.txtImageBank.SetBackColorChange = True
        Me.txtImageBank.SetEnterToTabTF = False
        Me.txtImageBank.SetForeColor = System.Drawing.Color.Black
        Me.txtImageBank.SetInputAutoComma = False
        Me.txtImageBank.SetInputDecimalPoint = False
        Me.txtImageBank.SetInputMinus = False
        Me.txtImageBank.SetInputNumber = False
        Me.txtImageBank.SetInputPlus = False
        Me.txtImageBank.Size = New System.Drawing.Size(352, 23)
        Me.txtImageBank.TabIndex = 17
        Me.txtImageBank.TabStop = False
        Me.txtImageBank.TextDefault = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 232)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "통장 사본"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnImageId
        '
        Me.btnImageId.ForeColor = System.Drawing.Color.Black
        Me.btnImageId.Location = New System.Drawing.Point(480, 200)
        Me.btnImageId.Name = "btnImageId"
        Me.btnImageId.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Office2013
        Me.btnImageId.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnImageId.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnImageId.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnImageId.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnImageId.SetImageXGap = 0
        Me.btnImageId.SetImageYGap = 0
        Me.btnImageId.SetLeftRounding = True
        Me.btnImageId.SetOnOff = True
        Me.btnImageId.SetRightRounding = True
        Me.btnImageId.SetSubTextMode = False
        Me.btnImageId.SetXGap = 0
        Me.btnImageId.SetYGap = 0
        Me.btnImageId.Size = New System.Drawing.Size(88, 24)
        Me.btnImageId.TabIndex = 15
        Me.btnImageId.Text = "불러오기"
        Me.btnImageId.UseVisualStyleBackColor = True
        '
        'txtImageId
        '
        Me.txtImageId.BackColor = System.Drawing.Color.White
        Me.txtImageId.ForeColor = System.Drawing.Color.Black
        Me.txtImageId.Location = New System.Drawing.Point(120, 200)
        Me.txtImageId.MaxLength = 20
        Me.txtImageId.Name = "txtImageId"
        Me.txtImageId.ReadOnly = True
        Me.txtImageId.SetBackColor = System.Drawing.Color.White
        Me.txtImageId.SetBackColorChange = True
        Me.txtImageId.SetEnterToTabTF = False
        Me.txtImageId.SetForeColor = System.Drawing.Color.Black
        Me.txtImageId.SetInputAutoComma = False
        Me.txtImageId.SetInputDecimalPoint = False
        Me.txtImageId.SetInputMinus = False
        Me.txtImageId.SetInputNumber = False
        Me.txtImageId.SetInputPlus = False
        Me.txtImageId.Size = New System.Drawing.Size(352, 23)
        Me.txtImageId.TabIndex = 14
        Me.txtImageId.TabStop = False
        Me.txtImageId.TextDefault = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 200)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "대표자 신분증"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnImageCompany
        '
        Me.btnImageCompany.ForeColor = System.Drawing.Color.Black
        Me.btnImageCompany.Location = New System.Drawing.Point(480, 168)
        Me.btnImageCompany.Name = "btnImageCompany"
        Me.btnImageCompany.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Office2013
        Me.btnImageCompany.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnImageCompany.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnImageCompany.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnImageCompany.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnImageCompany.SetImageXGap = 0
        Me.btnImageCompany.SetImageYGap = 0
        Me.btnImageCompany.SetLeftRounding = True
        Me.btnImageCompany.SetOnOff = True
        Me.btnImageCompany.SetRightRounding = True
        Me.btnImageCompany.SetSubTextMode = False
        Me.btnImageCompany.SetXGap = 0
        Me.btnImageCompany.SetYGap = 0
        Me.btnImageCompany.Size = New System.Drawing.Size(88, 24)
        Me.btnImageCompany.TabIndex = 12
        Me.btnImageCompany.Text = "불러오기"
        Me.btnImageCompany.UseVisualStyleBackColor = True
        '
        'txtImageCompany
        '
        Me.txtImageCompany.BackColor = System.Drawing.Color.White
        Me.txtImageCompany.ForeColor = System.Drawing.Color.Black
        Me.txtImageCompany.Location = New System.Drawing.Point(120, 168)
        Me.txtImageCompany.MaxLength = 20
        Me.txtImageCompany.Name = "txtImageCompany"
        Me.txtImageCompany.ReadOnly = True
        Me.txtImageCompany.SetBackColor = System.Drawing.Color.White
        Me.txtImageCompany.SetBackColorChange = True
        Me.txtImageCompany.SetEnterToTabTF = False
        Me.txtImageCompany.SetForeColor = System.Drawing.Color.Black
        Me.txtImageCompany.SetInputAutoComma = False
        Me.txtImageCompany.SetInputDecimalPoint = False
        Me.txtImageCompany.SetInputMinus = False
        Me.txtImageCompany.SetInputNumber = False
        Me.txtImageCompany.SetInputPlus = False
        Me.txtImageCompany.Size = New System.Drawing.Size(352, 23)
        Me.txtImageCompany.TabIndex = 11
        Me.txtImageCompany.TabStop = False
        Me.txtImageCompany.TextDefault = ""
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label39.ForeColor = System.Drawing.Color.DimGray
        Me.Label39.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label39.Location = New System.Drawing.Point(8, 168)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(104, 24)
        Me.Label39.TabIndex = 10
        Me.Label39.Text = "사업자등록증"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKsComEmail
        '
        Me.txtKsComEmail.BackColor = System.Drawing.Color.White
        Me.txtKsComEmail.ForeColor = System.Drawing.Color.Black
        Me.txtKsComEmail.Location = New System.Drawing.Point(120, 72)
        Me.txtKsComEmail.MaxLength = 40
        Me.txtKsComEmail.Name = "txtKsComEmail"
        Me.txtKsComEmail.SetBackColor = System.Drawing.Color.White
        Me.txtKsComEmail.SetBackColorChange = True
        Me.txtKsComEmail.SetEnterToTabTF = False
        Me.txtKsComEmail.SetForeColor = System.Drawing.Color.Black
        Me.txtKsComEmail.SetInputAutoComma = False
        Me.txtKsComEmail.SetInputDecimalPoint = False
        Me.txtKsComEmail.SetInputMinus = False
        Me.txtKsComEmail.SetInputNumber = False
        Me.txtKsComEmail.SetInputPlus = False
        Me.txtKsComEmail.Size = New System.Drawing.Size(152, 23)
        Me.txtKsComEmail.TabIndex = 4
        Me.txtKsComEmail.TextDefault = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "이메일"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKsComTel
        '
        Me.txtKsComTel.BackColor = System.Drawing.Color.White
        Me.txtKsComTel.ForeColor = System.Drawing.Color.Black
        Me.txtKsComTel.Location = New System.Drawing.Point(120, 136)
        Me.txtKsComTel.MaxLength = 40
        Me.txtKsComTel.Name = "txtKsComTel"
        Me.txtKsComTel.SetBackColor = System.Drawing.Color.White
        Me.txtKsComTel.SetBackColorChange = True
        Me.txtKsComTel.SetEnterToTabTF = False
        Me.txtKsComTel.SetForeColor = System.Drawing.Color.Black
        Me.txtKsComTel.SetInputAutoComma = False
        Me.txtKsComTel.SetInputDecimalPoint = False
        Me.txtKsComTel.SetInputMinus = False
        Me.txtKsComTel.SetInputNumber = False
        Me.txtKsComTel.SetInputPlus = False
        Me.txtKsComTel.Size = New System.Drawing.Size(152, 23)
        Me.txtKsComTel.TabIndex = 9
        Me.txtKsComTel.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 136)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "전화번호"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboKsComMobileCom
        '
        Me.cboKsComMobileCom.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboKsComMobileCom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKsComMobileCom.fnSetDefaultTextColor = True
        Me.cboKsComMobileCom.Font = New System.Drawing.Font("맑은 고딕", 9.75!)
        Me.cboKsComMobileCom.ItemHeight = 19
        Me.cboKsComMobileCom.Location = New System.Drawing.Point(280, 104)
        Me.cboKsComMobileCom.Name = "cboKsComMobileCom"
        Me.cboKsComMobileCom.Size = New System.Drawing.Size(112, 25)
        Me.cboKsComMobileCom.TabIndex = 7
        '
        'txtKsComMobile
        '
        Me.txtKsComMobile.BackColor = System.Drawing.Color.White
        Me.txtKsComMobile.ForeColor = System.Drawing.Color.Black
        Me.txtKsComMobile.Location = New System.Drawing.Point(120, 104)
        Me.txtKsComMobile.MaxLength = 40
        Me.txtKsComMobile.Name = "txtKsComMobile"
        Me.txtKsComMobile.SetBackColor = System.Drawing.Color.White
        Me.txtKsComMobile.SetBackColorChange = True
        Me.txtKsComMobile.SetEnterToTabTF = False
        Me.txtKsComMobile.SetForeColor = System.Drawing.Color.Black
        Me.txtKsComMobile.SetInputAutoComma = False
        Me.txtKsComMobile.SetInputDecimalPoint = False
        Me.txtKsComMobile.SetInputMinus = False
        Me.txtKsComMobile.SetInputNumber = False
        Me.txtKsComMobile.SetInputPlus = False
        Me.txtKsComMobile.Size = New System.Drawing.Size(152, 23)
        Me.txtKsComMobile.TabIndex = 6
        Me.txtKsComMobile.TextDefault = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "휴대폰"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKsComName
        '
        Me.txtKsComName.BackColor = System.Drawing.Color.White
        Me.txtKsComName.ForeColor = System.Drawing.Color.Black
        Me.txtKsComName.Location = New System.Drawing.Point(120, 40)
        Me.txtKsComName.MaxLength = 40
        Me.txtKsComName.Name = "txtKsComName"
        Me.txtKsComName.SetBackColor = System.Drawing.Color.White
        Me.txtKsComName.SetBackColorChange = True
        Me.txtKsComName.SetEnterToTabTF = False
        Me.txtKsComName.SetForeColor = System.Drawing.Color.Black
        Me.txtKsComName.SetInputAutoComma = False
        Me.txtKsComName.SetInputDecimalPoint = False
        Me.txtKsComName.SetInputMinus = False
        Me.txtKsComName.SetInputNumber = False
        Me.txtKsComName.SetInputPlus = False
        Me.txtKsComName.Size = New System.Drawing.Size(152, 23)
        Me.txtKsComName.TabIndex = 2
        Me.txtKsComName.TextDefault = ""
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label29.ForeColor = System.Drawing.Color.DimGray
        Me.Label29.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label29.Location = New System.Drawing.Point(8, 40)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(104, 24)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "대표자"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnImageDojang
        '
        Me.btnImageDojang.ForeColor = System.Drawing.Color.Black
        Me.btnImageDojang.Location = New System.Drawing.Point(480, 264)
        Me.btnImageDojang.Name = "btnImageDojang"
        Me.btnImageDojang.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Office2013
        Me.btnImageDojang.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnImageDojang.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnImageDojang.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnImageDojang.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnImageDojang.SetImageXGap = 0
        Me.btnImageDojang.SetImageYGap = 0
        Me.btnImageDojang.SetLeftRounding = True
        Me.btnImageDojang.SetOnOff = True
        Me.btnImageDojang.SetRightRounding = True
        Me.btnImageDojang.SetSubTextMode = False
        Me.btnImageDojang.SetXGap = 0
        Me.btnImageDojang.SetYGap = 0
        Me.btnImageDojang.Size = New System.Drawing.Size(88, 24)
        Me.btnImageDojang.TabIndex = 21
        Me.btnImageDojang.Text = "불러오기"
        Me.btnImageDojang.UseVisualStyleBackColor = True
        '
        'txtImageDojang
        '
        Me.txtImageDojang.BackColor = System.Drawing.Color.White
        Me.txtImageDojang.ForeColor = System.Drawing.Color.Black
        Me.txtImageDojang.Location = New System.Drawing.Point(120, 264)
        Me.txtImageDojang.MaxLength = 20
        Me.txtImageDojang.Name = "txtImageDojang"
        Me.txtImageDojang.ReadOnly = True
        Me.txtImageDojang.SetBackColor = System.Drawing.Color.White
        Me.txtImageDojang.SetBackColorChange = True
        Me.txtImageDojang.SetEnterToTabTF = False
        Me.txtImageDojang.SetForeColor = System.Drawing.Color.Black
        Me.txtImageDojang.SetInputAutoComma = False
        Me.txtImageDojang.SetInputDecimalPoint = False
        Me.txtImageDojang.SetInputMinus = False
        Me.txtImageDojang.SetInputNumber = False
        Me.txtImageDojang.SetInputPlus = False
        Me.txtImageDojang.Size = New System.Drawing.Size(352, 23)
        Me.txtImageDojang.TabIndex = 20
        Me.txtImageDojang.TabStop = False
        Me.txtImageDojang.TextDefault = ""
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(8, 264)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 24)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "법인인감증명서"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnImageCopy1
        '
        Me.btnImageCopy1.ForeColor = System.Drawing.Color.Black
        Me.btnImageCopy1.Location = New System.Drawing.Point(480, 328)
        Me.btnImageCopy1.Name = "btnImageCopy1"
        Me.btnImageCopy1.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Office2013
        Me.btnImageCopy1.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnImageCopy1.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnImageCopy1.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnImageCopy1.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnImageCopy1.SetImageXGap = 0
        Me.btnImageCopy1.SetImageYGap = 0
        Me.btnImageCopy1.SetLeftRounding = True
        Me.btnImageCopy1.SetOnOff = True
        Me.btnImageCopy1.SetRightRounding = True
        Me.btnImageCopy1.SetSubTextMode = False
        Me.btnImageCopy1.SetXGap = 0
        Me.btnImageCopy1.SetYGap = 0
        Me.btnImageCopy1.Size = New System.Drawing.Size(88, 24)
        Me.btnImageCopy1.TabIndex = 27
        Me.btnImageCopy1.Text = "불러오기"
        Me.btnImageCopy1.UseVisualStyleBackColor = True
        '
        'txtImageCopy1
        '
        Me.txtImageCopy1.BackColor = System.Drawing.Color.White
        Me.txtImageCopy1.ForeColor = System.Drawing.Color.Black
        Me.txtImageCopy1.Location = New System.Drawing.Point(120, 328)
        Me.txtImageCopy1.MaxLength = 20
        Me.txtImageCopy1.Name = "txtImageCopy1"
        Me.txtImageCopy1.ReadOnly = True
        Me.txtImageCopy1.SetBackColor = System.Drawing.Color.White
        Me.txtImageCopy1.SetBackColorChange = True
        Me.txtImageCopy1.SetEnterToTabTF = False
        Me.txtImageCopy1.SetForeColor = System.Drawing.Color.Black
        Me.txtImageCopy1.SetInputAutoComma = False
        Me.txtImageCopy1.SetInputDecimalPoint = False
        Me.txtImageCopy1.SetInputMinus = False
        Me.txtImageCopy1.SetInputNumber = False
        Me.txtImageCopy1.SetInputPlus = False
        Me.txtImageCopy1.Size = New System.Drawing.Size(352, 23)
        Me.txtImageCopy1.TabIndex = 26
        Me.txtImageCopy1.TabStop = False
        Me.txtImageCopy1.TextDefault = ""
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(8, 328)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 24)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "법인등기부등본"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnImageCopy2
        '
        Me.btnImageCopy2.ForeColor = System.Drawing.Color.Black
        Me.btnImageCopy2.Location = New System.Drawing.Point(480, 360)
        Me.btnImageCopy2.Name = "btnImageCopy2"
        Me.btnImageCopy2.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Office2013
        Me.btnImageCopy2.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnImageCopy2.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnImageCopy2.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnImageCopy2.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnImageCopy2.SetImageXGap = 0
        Me.btnImageCopy2.SetImageYGap = 0
        Me.btnImageCopy2.SetLeftRounding = True
        Me.btnImageCopy2.SetOnOff = True
        Me.btnImageCopy2.SetRightRounding = True
        Me.btnImageCopy2.SetSubTextMode = False
        Me.btnImageCopy2.SetXGap = 0
        Me.btnImageCopy2.SetYGap = 0
        Me.btnImageCopy2.Size = New System.Drawing.Size(88, 24)
        Me.btnImageCopy2.TabIndex = 30
        Me.btnImageCopy2.Text = "불러오기"
        Me.btnImageCopy2.UseVisualStyleBackColor = True
        '
        'txtImageCopy2
        '
        Me.txtImageCopy2.BackColor = System.Drawing.Color.White
        Me.txtImageCopy2.ForeColor = System.Drawing.Color.Black
        Me.txtImageCopy2.Location = New System.Drawing.Point(120, 360)
        Me.txtImageCopy2.MaxLength = 20
        Me.txtImageCopy2.Name = "txtImageCopy2"
        Me.txtImageCopy2.ReadOnly = True
        Me.txtImageCopy2.SetBackColor = System.Drawing.Color.White
        Me.txtImageCopy2.SetBackColorChange = True
        Me.txtImageCopy2.SetEnterToTabTF = False
        Me.txtImageCopy2.SetForeColor = System.Drawing.Color.Black
        Me.txtImageCopy2.SetInputAutoComma = False
        Me.txtImageCopy2.SetInputDecimalPoint = False
        Me.txtImageCopy2.SetInputMinus = False
        Me.txtImageCopy2.SetInputNumber = False
        Me.txtImageCopy2.SetInputPlus = False
        Me.txtImageCopy2.Size = New System.Drawing.Size(352, 23)
        Me.txtImageCopy2.TabIndex = 29
        Me.txtImageCopy2.TabStop = False
        Me.txtImageCopy2.TextDefault = ""
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Location = New System.Drawing.Point(8, 360)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 24)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "주주 명부"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnImageDojang2
        '
        Me.btnImageDojang2.ForeColor = System.Drawing.Color.Black
        Me.btnImageDojang2.Location = New System.Drawing.Point(480, 296)
        Me.btnImageDojang2.Name = "btnImageDojang2"
        Me.btnImageDojang2.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Office2013
        Me.btnImageDojang2.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnImageDojang2.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnImageDojang2.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnImageDojang2.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnImageDojang2.SetImageXGap = 0
        Me.btnImageDojang2.SetImageYGap = 0
        Me.btnImageDojang2.SetLeftRounding = True
        Me.btnImageDojang2.SetOnOff = True
        Me.btnImageDojang2.SetRightRounding = True
        Me.btnImageDojang2.SetSubTextMode = False
        Me.btnImageDojang2.SetXGap = 0
        Me.btnImageDojang2.SetYGap = 0
        Me.btnImageDojang2.Size = New System.Drawing.Size(88, 24)
        Me.btnImageDojang2.TabIndex = 24
        Me.btnImageDojang2.Text = "불러오기"
        Me.btnImageDojang2.UseVisualStyleBackColor = True
        '
        'txtImageDojang2
        '
        Me.txtImageDojang2.BackColor = System.Drawing.Color.White
        Me.txtImageDojang2.ForeColor = System.Drawing.Color.Black
        Me.txtImageDojang2.Location = New System.Drawing.Point(120, 296)
        Me.txtImageDojang2.MaxLength = 20
        Me.txtImageDojang2.Name = "txtImageDojang2"
        Me.txtImageDojang2.ReadOnly = True
        Me.txtImageDojang2.SetBackColor = System.Drawing.Color.White
        Me.txtImageDojang2.SetBackColorChange = True
        Me.txtImageDojang2.SetEnterToTabTF = False
        Me.txtImageDojang2.SetForeColor = System.Drawing.Color.Black
        Me.txtImageDojang2.SetInputAutoComma = False
        Me.txtImageDojang2.SetInputDecimalPoint = False
        Me.txtImageDojang2.SetInputMinus = False
        Me.txtImageDojang2.SetInputNumber = False
        Me.txtImageDojang2.SetInputPlus = False
        Me.txtImageDojang2.Size = New System.Drawing.Size(352, 23)
        Me.txtImageDojang2.TabIndex = 23
        Me.txtImageDojang2.TabStop = False
        Me.txtImageDojang2.TextDefault = ""
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Location = New System.Drawing.Point(8, 296)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 24)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "사용인감계"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ProgressBar
        '
        Me.ProgressBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar.Location = New System.Drawing.Point(0, 628)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(592, 4)
        Me.ProgressBar.TabIndex = 50
        Me.ProgressBar.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "첨부 파일|*.jpg;*.jpeg;*.pdf"
        Me.OpenFileDialog1.Title = "파일 선택"
        '
        'btnImageSign2
        '
        Me.btnImageSign2.ForeColor = System.Drawing.Color.Black
        Me.btnImageSign2.Location = New System.Drawing.Point(480, 424)
        Me.btnImageSign2.Name = "btnImageSign2"
        Me.btnImageSign2.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Office2013
        Me.btnImageSign2.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnImageSign2.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnImageSign2.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnImageSign2.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnImageSign2.SetImageXGap = 0
        Me.btnImageSign2.SetImageYGap = 0
        Me.btnImageSign2.SetLeftRounding = True
        Me.btnImageSign2.SetOnOff = True
        Me.btnImageSign2.SetRightRounding = True
        Me.btnImageSign2.SetSubTextMode = False
        Me.btnImageSign2.SetXGap = 0
        Me.btnImageSign2.SetYGap = 0
        Me.btnImageSign2.Size = New System.Drawing.Size(88, 24)
        Me.btnImageSign2.TabIndex = 36
        Me.btnImageSign2.Text = "불러오기"
        Me.btnImageSign2.UseVisualStyleBackColor = True
        '
        'txtImageSign2
        '
        Me.txtImageSign2.BackColor = System.Drawing.Color.White
        Me.txtImageSign2.ForeColor = System.Drawing.Color.Black
        Me.txtImageSign2.Location = New System.Drawing.Point(120, 424)
        Me.txtImageSign2.MaxLength = 20
        Me.txtImageSign2.Name = "txtImageSign2"
        Me.txtImageSign2.ReadOnly = True
        Me.txtImageSign2.SetBackColor = System.Drawing.Color.White
        Me.txtImageSign2.SetBackColorChange = True
        Me.txtImageSign2.SetEnterToTabTF = False
        Me.txtImageSign2.SetForeColor = System.Drawing.Color.Black
        Me.txtImageSign2.SetInputAutoComma = False
        Me.txtImageSign2.SetInputDecimalPoint = False
        Me.txtImageSign2.SetInputMinus = False
        Me.txtImageSign2.SetInputNumber = False
        Me.txtImageSign2.SetInputPlus = False
        Me.txtImageSign2.Size = New System.Drawing.Size(352, 23)
        Me.txtImageSign2.TabIndex = 35
        Me.txtImageSign2.TabStop = False
        Me.txtImageSign2.TextDefault = ""
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(8, 424)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 24)
        Me.Label13.TabIndex = 34
        Me.Label13.Text = "현장 외부 #2"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnImageInterior2
        '
        Me.btnImageInterior2.ForeColor = System.Drawing.Color.Black
        Me.btnImageInterior2.Location = New System.Drawing.Point(480, 488)
        Me.btnImageInterior2.Name = "btnImageInterior2"
        Me.btnImageInterior2.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Office2013
        Me.btnImageInterior2.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnImageInterior2.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnImageInterior2.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnImageInterior2.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnImageInterior2.SetImageXGap = 0
        Me.btnImageInterior2.SetImageYGap = 0
        Me.btnImageInterior2.SetLeftRounding = True
        Me.btnImageInterior2.SetOnOff = True
        Me.btnImageInterior2.SetRightRounding = True
        Me.btnImageInterior2.SetSubTextMode = False
        Me.btnImageInterior2.SetXGap = 0
        Me.btnImageInterior2.SetYGap = 0
        Me.btnImageInterior2.Size = New System.Drawing.Size(88, 24)
        Me.btnImageInterior2.TabIndex = 42
        Me.btnImageInterior2.Text = "불러오기"
        Me.btnImageInterior2.UseVisualStyleBackColor = True
        '
        'txtImageInterior2
        '
        Me.txtImageInterior2.BackColor = System.Drawing.Color.White
        Me.txtImageInterior2.ForeColor = System.Drawing.Color.Black
        Me.txtImageInterior2.Location = New System.Drawing.Point(120, 488)
        Me.txtImageInterior2.MaxLength = 20
        Me.txtImageInterior2.Name = "txtImageInterior2"
        Me.txtImageInterior2.ReadOnly = True
        Me.txtImageInterior2.SetBackColor = System.Drawing.Color.White
        Me.txtImageInterior2.SetBackColorChange = True
        Me.txtImageInterior2.SetEnterToTabTF = False
        Me.txtImageInterior2.SetForeColor = System.Drawing.Color.Black
        Me.txtImageInterior2.SetInputAutoComma = False
        Me.txtImageInterior2.SetInputDecimalPoint = False
        Me.txtImageInterior2.SetInputMinus = False
        Me.txtImageInterior2.SetInputNumber = False
        Me.txtImageInterior2.SetInputPlus = False
        Me.txtImageInterior2.Size = New System.Drawing.Size(352, 23)
        Me.txtImageInterior2.TabIndex = 41
        Me.txtImageInterior2.TabStop = False
        Me.txtImageInterior2.TextDefault = ""
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 488)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(104, 24)
        Me.Label14.TabIndex = 40
        Me.Label14.Text = "현장 내부 #2"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmKsNetRegComDiv2
        '
        Me.ClientSize = New System.Drawing.Size(592, 632)
        Me.Controls.Add(Me.ProgressBar)
        Me.DoubleBuffered = True
        Me.Name = "frmKsNetRegComDiv2"
        Me.Text = "KSNET 가맹점 등록 "
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.Controls.SetChildIndex(Me.btnOk, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.ProgressBar, 0)
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblPayTitle As Label
    Friend WithEvents btnImageCopy1 As RiverControl.RiverButton
    Friend WithEvents txtImageCopy1 As RiverControl.RiverTextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents btnImageDojang As RiverControl.RiverButton
    Friend WithEvents txtImageDojang As RiverControl.RiverTextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents RcCommentLabel7 As RiverControl.rcCommentLabel
    Friend WithEvents btnImageEtc As RiverControl.RiverButton
    Friend WithEvents txtImageEtc As RiverControl.RiverTextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents btnImageInterior As RiverControl.RiverButton
    Friend WithEvents txtImageInterior As RiverControl.RiverTextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents btnImageSign As RiverControl.RiverButton
    Friend WithEvents txtImageSign As RiverControl.RiverTextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents btnImageBank As RiverControl.RiverButton
    Friend WithEvents txtImageBank As RiverControl.RiverTextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents btnImageId As RiverControl.RiverButton
    Friend WithEvents txtImageId As RiverControl.RiverTextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents btnImageCompany As RiverControl.RiverButton
    Friend WithEvents txtImageCompany As RiverControl.RiverTextBox
    Friend WithEvents Label39 As Label
    Friend WithEvents txtKsComEmail As RiverControl.RiverTextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtKsComTel As RiverControl.RiverTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents cboKsComMobileCom As RiverControl.RiverCombo
    Friend WithEvents txtKsComMobile As RiverControl.RiverTextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtKsComName As RiverControl.RiverTextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents btnImageDojang2 As RiverControl.RiverButton
    Friend WithEvents txtImageDojang2 As RiverControl.RiverTextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents btnImageCopy2 As RiverControl.RiverButton
    Friend WithEvents txtImageCopy2 As RiverControl.RiverTextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents ProgressBar As ProgressBar
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents btnImageSign2 As RiverControl.RiverButton
    Friend WithEvents txtImageSign2 As RiverControl.RiverTextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents btnImageInterior2 As RiverControl.RiverButton
    Friend WithEvents txtImageInterior2 As RiverControl.RiverTextBox
    Friend WithEvents Label14 As Label
End Class
