<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigCompanyInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigCompanyInfo))
        Me.Label5 = New System.Windows.Forms.Label()
        Me.RcCommentLabel1 = New RiverControl.rcCommentLabel()
        Me.txteSeroEmail = New RiverControl.rcEmailBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtCompanyAddress = New RiverControl.RiverTextBox()
        Me.txtBusinessNum3 = New RiverControl.RiverTextBox()
        Me.txtBusinessNum2 = New RiverControl.RiverTextBox()
        Me.txtBusinessNum1 = New RiverControl.RiverTextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtBusinessItem = New RiverControl.RiverTextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtBusinessType = New RiverControl.RiverTextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtOwnerName = New RiverControl.RiverTextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtCompanyTitle = New RiverControl.RiverTextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.RcCommentLabel12 = New RiverControl.rcCommentLabel()
        Me.btnCompanyImageFind = New RiverControl.RiverButton()
        Me.txtCompanyImage = New RiverControl.RiverTextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.btnBizNumValid = New RiverControl.RiverButton()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(488, 424)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(392, 424)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.btnBizNumValid)
        Me.pnlMain.Controls.Add(Me.RcCommentLabel12)
        Me.pnlMain.Controls.Add(Me.btnCompanyImageFind)
        Me.pnlMain.Controls.Add(Me.txtCompanyImage)
        Me.pnlMain.Controls.Add(Me.Label51)
        Me.pnlMain.Controls.Add(Me.RcDottedLine1)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.RcCommentLabel1)
        Me.pnlMain.Controls.Add(Me.txteSeroEmail)
        Me.pnlMain.Controls.Add(Me.Label23)
        Me.pnlMain.Controls.Add(Me.txtCompanyAddress)
        Me.pnlMain.Controls.Add(Me.txtBusinessNum3)
        Me.pnlMain.Controls.Add(Me.txtBusinessNum2)
        Me.pnlMain.Controls.Add(Me.txtBusinessNum1)
        Me.pnlMain.Controls.Add(Me.Label35)
        Me.pnlMain.Controls.Add(Me.txtBusinessItem)
        Me.pnlMain.Controls.Add(Me.Label42)
        Me.pnlMain.Controls.Add(Me.txtBusinessType)
        Me.pnlMain.Controls.Add(Me.Label44)
        Me.pnlMain.Controls.Add(Me.txtOwnerName)
        Me.pnlMain.Controls.Add(Me.Label45)
        Me.pnlMain.Controls.Add(Me.txtCompanyTitle)
        Me.pnlMain.Controls.Add(Me.Label46)
        Me.pnlMain.Controls.Add(Me.Label47)
        Me.pnlMain.Controls.Add(Me.Label48)
        Me.pnlMain.Size = New System.Drawing.Size(568, 408)
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(552, 32)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "세금계산서 발행을 위해서 정확한 정보를 입력하여 주시기 바랍니다. 부정확한 정보로 입력할 경우 반려 처리가 됩니다."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcCommentLabel1
        '
        Me.RcCommentLabel1.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel1.fnSetText = "전자세금계산서를 받을 이메일 주소를 입력하여 주세요."
        Me.RcCommentLabel1.Location = New System.Drawing.Point(120, 296)
        Me.RcCommentLabel1.Name = "RcCommentLabel1"
        Me.RcCommentLabel1.Size = New System.Drawing.Size(440, 24)
        Me.RcCommentLabel1.TabIndex = 19
        '
        'txteSeroEmail
        '
        Me.txteSeroEmail.BackColor = System.Drawing.Color.Transparent
        Me.txteSeroEmail.fnSetEmailAddress = ""
        Me.txteSeroEmail.fnSetMailServer = ""
        Me.txteSeroEmail.fnSetUserID = ""
        Me.txteSeroEmail.Location = New System.Drawing.Point(120, 264)
        Me.txteSeroEmail.Name = "txteSeroEmail"
        Me.txteSeroEmail.Size = New System.Drawing.Size(360, 24)
        Me.txteSeroEmail.TabIndex = 18
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label23.ForeColor = System.Drawing.Color.DimGray
        Me.Label23.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label23.Location = New System.Drawing.Point(8, 264)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(104, 24)
        Me.Label23.TabIndex = 17
        Me.Label23.Text = "이메일"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCompanyAddress
        '
        Me.txtCompanyAddress.BackColor = System.Drawing.Color.White
        Me.txtCompanyAddress.ForeColor = System.Drawing.Color.Black
        Me.txtCompanyAddress.Location = New System.Drawing.Point(120, 169)
        Me.txtCompanyAddress.MaxLength = 40
        Me.txtCompanyAddress.Name = "txtCompanyAddress"
        Me.txtCompanyAddress.SetBackColor = System.Drawing.Color.White
        Me.txtCompanyAddress.SetBackColorChange = True
        Me.txtCompanyAddress.SetEnterToTabTF = False
        Me.txtCompanyAddress.SetForeColor = System.Drawing.Color.Black
        Me.txtCompanyAddress.SetInputAutoComma = False
        Me.txtCompanyAddress.SetInputDecimalPoint = False
        Me.txtCompanyAddress.SetInputMinus = False
        Me.txtCompanyAddress.SetInputNumber = False
        Me.txtCompanyAddress.SetInputPlus = False
        Me.txtCompanyAddress.Size = New System.Drawing.Size(440, 23)
        Me.txtCompanyAddress.TabIndex = 12
        Me.txtCompanyAddress.TextDefault = ""
        '
        'txtBusinessNum3
        '
        Me.txtBusinessNum3.BackColor = System.Drawing.Color.White
        Me.txtBusinessNum3.ForeColor = System.Drawing.Color.Black
        Me.txtBusinessNum3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBusinessNum3.Location = New System.Drawing.Point(248, 137)
        Me.txtBusinessNum3.MaxLength = 5
        Me.txtBusinessNum3.Name = "txtBusinessNum3"
        Me.txtBusinessNum3.SetBackColor = System.Drawing.Color.White
        Me.txtBusinessNum3.SetBackColorChange = True
        Me.txtBusinessNum3.SetEnterToTabTF = False
        Me.txtBusinessNum3.SetForeColor = System.Drawing.Color.Black
        Me.txtBusinessNum3.SetInputAutoComma = False
        Me.txtBusinessNum3.SetInputDecimalPoint = False
        Me.txtBusinessNum3.SetInputMinus = False
        Me.txtBusinessNum3.SetInputNumber = True
        Me.txtBusinessNum3.SetInputPlus = False
        Me.txtBusinessNum3.Size = New System.Drawing.Size(96, 23)
        Me.txtBusinessNum3.TabIndex = 9
        Me.txtBusinessNum3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtBusinessNum3.TextDefault = ""
        '
        'txtBusinessNum2
        '
        Me.txtBusinessNum2.BackColor = System.Drawing.Color.White
        Me.txtBusinessNum2.ForeColor = System.Drawing.Color.Black
        Me.txtBusinessNum2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBusinessNum2.Location = New System.Drawing.Point(192, 137)
        Me.txtBusinessNum2.MaxLength = 2
        Me.txtBusinessNum2.Name = "txtBusinessNum2"
        Me.txtBusinessNum2.SetBackColor = System.Drawing.Color.White
        Me.txtBusinessNum2.SetBackColorChange = True
        Me.txtBusinessNum2.SetEnterToTabTF = False
        Me.txtBusinessNum2.SetForeColor = System.Drawing.Color.Black
        Me.txtBusinessNum2.SetInputAutoComma = False
        Me.txtBusinessNum2.SetInputDecimalPoint = False
        Me.txtBusinessNum2.SetInputMinus = False
        Me.txtBusinessNum2.SetInputNumber = True
        Me.txtBusinessNum2.SetInputPlus = False
        Me.txtBusinessNum2.Size = New System.Drawing.Size(48, 23)
        Me.txtBusinessNum2.TabIndex = 8
        Me.txtBusinessNum2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtBusinessNum2.TextDefault = ""
        '
        'txtBusinessNum1
        '
        Me.txtBusinessNum1.BackColor = System.Drawing.Color.White
        Me.txtBusinessNum1.ForeColor = System.Drawing.Color.Black
        Me.txtBusinessNum1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBusinessNum1.Location = New System.Drawing.Point(120, 137)
        Me.txtBusinessNum1.MaxLength = 3
        Me.txtBusinessNum1.Name = "txtBusinessNum1"
        Me.txtBusinessNum1.SetBackColor = System.Drawing.Color.White
        Me.txtBusinessNum1.SetBackColorChange = True
        Me.txtBusinessNum1.SetEnterToTabTF = False
        Me.txtBusinessNum1.SetForeColor = System.Drawing.Color.Black
        Me.txtBusinessNum1.SetInputAutoComma = False
        Me.txtBusinessNum1.SetInputDecimalPoint = False
        Me.txtBusinessNum1.SetInputMinus = False
        Me.txtBusinessNum1.SetInputNumber = True
        Me.txtBusinessNum1.SetInputPlus = False
        Me.txtBusinessNum1.Size = New System.Drawing.Size(64, 23)
        Me.txtBusinessNum1.TabIndex = 7
        Me.txtBusinessNum1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtBusinessNum1.TextDefault = ""
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label35.ForeColor = System.Drawing.Color.DimGray
        Me.Label35.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label35.Location = New System.Drawing.Point(8, 232)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(104, 24)
        Me.Label35.TabIndex = 15
        Me.Label35.Text = "종목"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBusinessItem
        '
        Me.txtBusinessItem.BackColor = System.Drawing.Color.White
        Me.txtBusinessItem.ForeColor = System.Drawing.Color.Black
        Me.txtBusinessItem.Location = New System.Drawing.Point(120, 233)
        Me.txtBusinessItem.MaxLength = 40
        Me.txtBusinessItem.Name = "txtBusinessItem"
        Me.txtBusinessItem.SetBackColor = System.Drawing.Color.White
        Me.txtBusinessItem.SetBackColorChange = True
        Me.txtBusinessItem.SetEnterToTabTF = False
        Me.txtBusinessItem.SetForeColor = System.Drawing.Color.Black
        Me.txtBusinessItem.SetInputAutoComma = False
        Me.txtBusinessItem.SetInputDecimalPoint = False
        Me.txtBusinessItem.SetInputMinus = False
        Me.txtBusinessItem.SetInputNumber = False
        Me.txtBusinessItem.SetInputPlus = False
        Me.txtBusinessItem.Size = New System.Drawing.Size(120, 23)
        Me.txtBusinessItem.TabIndex = 16
        Me.txtBusinessItem.TextDefault = ""
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label42.ForeColor = System.Drawing.Color.DimGray
        Me.Label42.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label42.Location = New System.Drawing.Point(8, 200)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(104, 24)
        Me.Label42.TabIndex = 13
        Me.Label42.Text = "업태"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBusinessType
        '
        Me.txtBusinessType.BackColor = System.Drawing.Color.White
        Me.txtBusinessType.ForeColor = System.Drawing.Color.Black
        Me.txtBusinessType.Location = New System.Drawing.Point(120, 201)
        Me.txtBusinessType.MaxLength = 40
        Me.txtBusinessType.Name = "txtBusinessType"
        Me.txtBusinessType.SetBackColor = System.Drawing.Color.White
        Me.txtBusinessType.SetBackColorChange = True
        Me.txtBusinessType.SetEnterToTabTF = False
        Me.txtBusinessType.SetForeColor = System.Drawing.Color.Black
        Me.txtBusinessType.SetInputAutoComma = False
        Me.txtBusinessType.SetInputDecimalPoint = False
        Me.txtBusinessType.SetInputMinus = False
        Me.txtBusinessType.SetInputNumber = False
        Me.txtBusinessType.SetInputPlus = False
        Me.txtBusinessType.Size = New System.Drawing.Size(120, 23)
        Me.txtBusinessType.TabIndex = 14
        Me.txtBusinessType.TextDefault = ""
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label44.ForeColor = System.Drawing.Color.DimGray
        Me.Label44.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label44.Location = New System.Drawing.Point(8, 168)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(104, 24)
        Me.Label44.TabIndex = 11
        Me.Label44.Text = "소재지"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOwnerName
        '
        Me.txtOwnerName.BackColor = System.Drawing.Color.White
        Me.txtOwnerName.ForeColor = System.Drawing.Color.Black
        Me.txtOwnerName.Location = New System.Drawing.Point(120, 105)
        Me.txtOwnerName.MaxLength = 40
        Me.txtOwnerName.Name = "txtOwnerName"
        Me.txtOwnerName.SetBackColor = System.Drawing.Color.White
        Me.txtOwnerName.SetBackColorChange = True
        Me.txtOwnerName.SetEnterToTabTF = False
        Me.txtOwnerName.SetForeColor = System.Drawing.Color.Black
        Me.txtOwnerName.SetInputAutoComma = False
        Me.txtOwnerName.SetInputDecimalPoint = False
        Me.txtOwnerName.SetInputMinus = False
        Me.txtOwnerName.SetInputNumber = False
        Me.txtOwnerName.SetInputPlus = False
        Me.txtOwnerName.Size = New System.Drawing.Size(120, 23)
        Me.txtOwnerName.TabIndex = 5
        Me.txtOwnerName.TextDefault = ""
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label45.ForeColor = System.Drawing.Color.DimGray
        Me.Label45.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label45.Location = New System.Drawing.Point(8, 136)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(104, 24)
        Me.Label45.TabIndex = 6
        Me.Label45.Text = "등록번호"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCompanyTitle
        '
        Me.txtCompanyTitle.BackColor = System.Drawing.Color.White
        Me.txtCompanyTitle.ForeColor = System.Drawing.Color.Black
        Me.txtCompanyTitle.Location = New System.Drawing.Point(120, 73)
        Me.txtCompanyTitle.MaxLength = 40
        Me.txtCompanyTitle.Name = "txtCompanyTitle"
        Me.txtCompanyTitle.SetBackColor = System.Drawing.Color.White
        Me.txtCompanyTitle.SetBackColorChange = True
        Me.txtCompanyTitle.SetEnterToTabTF = False
        Me.txtCompanyTitle.SetForeColor = System.Drawing.Color.Black
        Me.txtCompanyTitle.SetInputAutoComma = False
        Me.txtCompanyTitle.SetInputDecimalPoint = False
        Me.txtCompanyTitle.SetInputMinus = False
        Me.txtCompanyTitle.SetInputNumber = False
        Me.txtCompanyTitle.SetInputPlus = False
        Me.txtCompanyTitle.Size = New System.Drawing.Size(224, 23)
        Me.txtCompanyTitle.TabIndex = 3
        Me.txtCompanyTitle.TextDefault = ""
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label46.ForeColor = System.Drawing.Color.DimGray
        Me.Label46.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label46.Location = New System.Drawing.Point(8, 104)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(104, 24)
        Me.Label46.TabIndex = 4
        Me.Label46.Text = "대표자"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label47.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label47.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label47.Location = New System.Drawing.Point(8, 8)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(552, 23)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "사업자등록정보"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label48.ForeColor = System.Drawing.Color.DimGray
        Me.Label48.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label48.Location = New System.Drawing.Point(8, 72)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(104, 24)
        Me.Label48.TabIndex = 2
        Me.Label48.Text = "상호"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "jpg 파일|*.jpg"
        Me.OpenFileDialog1.Title = "파일 선택"
        '
        'ProgressBar
        '
        Me.ProgressBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar.Location = New System.Drawing.Point(0, 452)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(584, 4)
        Me.ProgressBar.TabIndex = 3
        Me.ProgressBar.Visible = False
        '
        'RcCommentLabel12
        '
        Me.RcCommentLabel12.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel12.fnSetText = "사업자등록증 사본을 첨부하여 주세요."
        Me.RcCommentLabel12.Location = New System.Drawing.Point(120, 376)
        Me.RcCommentLabel12.Name = "RcCommentLabel12"
        Me.RcCommentLabel12.Size = New System.Drawing.Size(440, 24)
        Me.RcCommentLabel12.TabIndex = 24
        '
        'btnCompanyImageFind
        '
        Me.btnCompanyImageFind.ForeColor = System.Drawing.Color.Black
        Me.btnCompanyImageFind.Location = New System.Drawing.Point(472, 344)
        Me.btnCompanyImageFind.Name = "btnCompanyImageFind"
        Me.btnCompanyImageFind.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue_White
        Me.btnCompanyImageFind.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCompanyImageFind.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCompanyImageFind.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCompanyImageFind.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCompanyImageFind.SetImageXGap = 0
        Me.btnCompanyImageFind.SetImageYGap = 0
        Me.btnCompanyImageFind.SetLeftRounding = True
        Me.btnCompanyImageFind.SetOnOff = True
        Me.btnCompanyImageFind.SetRightRounding = True
        Me.btnCompanyImageFind.SetSubTextMode = False
        Me.btnCompanyImageFind.SetXGap = 0
        Me.btnCompanyImageFind.SetYGap = 0
        Me.btnCompanyImageFind.Size = New System.Drawing.Size(88, 24)
        Me.btnCompanyImageFind.TabIndex = 23
        Me.btnCompanyImageFind.Text = "불러오기"
        Me.btnCompanyImageFind.UseVisualStyleBackColor = True
        '
        'txtCompanyImage
        '
        Me.txtCompanyImage.BackColor = System.Drawing.Color.White
        Me.txtCompanyImage.ForeColor = System.Drawing.Color.Black
        Me.txtCompanyImage.Location = New System.Drawing.Point(120, 345)
        Me.txtCompanyImage.MaxLength = 20
        Me.txtCompanyImage.Name = "txtCompanyImage"
        Me.txtCompanyImage.ReadOnly = True
        Me.txtCompanyImage.SetBackColor = System.Drawing.Color.White
        Me.txtCompanyImage.SetBackColorChange = True
        Me.txtCompanyImage.SetEnterToTabTF = False
        Me.txtCompanyImage.SetForeColor = System.Drawing.Color.Black
        Me.txtCompanyImage.SetInputAutoComma = False
        Me.txtCompanyImage.SetInputDecimalPoint = False
        Me.txtCompanyImage.SetInputMinus = False
        Me.txtCompanyImage.SetInputNumber = False
        Me.txtCompanyImage.SetInputPlus = False
        Me.txtCompanyImage.Size = New System.Drawing.Size(344, 23)
        Me.txtCompanyImage.TabIndex = 22
        Me.txtCompanyImage.TextDefault = ""
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label51.ForeColor = System.Drawing.Color.DimGray
        Me.Label51.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label51.Location = New System.Drawing.Point(8, 344)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(104, 24)
        Me.Label51.TabIndex = 21
        Me.Label51.Text = "사업자등록증"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcDottedLine1
        '
        Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine1.Location = New System.Drawing.Point(8, 328)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(552, 9)
        Me.RcDottedLine1.TabIndex = 20
        Me.RcDottedLine1.TabStop = False
        '
        'btnBizNumValid
        '
        Me.btnBizNumValid.ForeColor = System.Drawing.Color.Black
        Me.btnBizNumValid.Location = New System.Drawing.Point(352, 136)
        Me.btnBizNumValid.Name = "btnBizNumValid"
        Me.btnBizNumValid.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue_White
        Me.btnBizNumValid.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBizNumValid.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBizNumValid.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBizNumValid.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBizNumValid.SetImageXGap = 0
        Me.btnBizNumValid.SetImageYGap = 0
        Me.btnBizNumValid.SetLeftRounding = True
        Me.btnBizNumValid.SetOnOff = True
        Me.btnBizNumValid.SetRightRounding = True
        Me.btnBizNumValid.SetSubTextMode = False
        Me.btnBizNumValid.SetXGap = 0
        Me.btnBizNumValid.SetYGap = 0
        Me.btnBizNumValid.Size = New System.Drawing.Size(88, 24)
        Me.btnBizNumValid.TabIndex = 10
        Me.btnBizNumValid.Text = "번호확인"
        Me.btnBizNumValid.UseVisualStyleBackColor = True
        '
        'frmConfigCompanyInfo
        '
        Me.ClientSize = New System.Drawing.Size(584, 456)
        Me.Controls.Add(Me.ProgressBar)
        Me.DoubleBuffered = True
        Me.Name = "frmConfigCompanyInfo"
        Me.Text = "사업자등록정보"
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.Controls.SetChildIndex(Me.btnOk, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.ProgressBar, 0)
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label5 As Label
    Friend WithEvents RcCommentLabel1 As RiverControl.rcCommentLabel
    Friend WithEvents txteSeroEmail As RiverControl.rcEmailBox
    Friend WithEvents Label23 As Label
    Friend WithEvents txtCompanyAddress As RiverControl.RiverTextBox
    Friend WithEvents txtBusinessNum3 As RiverControl.RiverTextBox
    Friend WithEvents txtBusinessNum2 As RiverControl.RiverTextBox
    Friend WithEvents txtBusinessNum1 As RiverControl.RiverTextBox
    Friend WithEvents Label35 As Label
    Friend WithEvents txtBusinessItem As RiverControl.RiverTextBox
    Friend WithEvents Label42 As Label
    Friend WithEvents txtBusinessType As RiverControl.RiverTextBox
    Friend WithEvents Label44 As Label
    Friend WithEvents txtOwnerName As RiverControl.RiverTextBox
    Friend WithEvents Label45 As Label
    Friend WithEvents txtCompanyTitle As RiverControl.RiverTextBox
    Friend WithEvents Label46 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents RcCommentLabel12 As RiverControl.rcCommentLabel
    Friend WithEvents btnCompanyImageFind As RiverControl.RiverButton
    Friend WithEvents txtCompanyImage As RiverControl.RiverTextBox
    Friend WithEvents Label51 As Label
    Friend WithEvents RcDottedLine1 As RiverControl.rcDottedLine
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents ProgressBar As ProgressBar
    Friend WithEvents btnBizNumValid As RiverControl.RiverButton
End Class
