Partial Class frmConfigMyPage
    Inherits GalnoZo.frm00ShowDialog

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigMyPage))
        Me.imgConfigType = New System.Windows.Forms.ImageList(Me.components)
        Me.lvConfig = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pnlShopInfo = New RiverControl.RiverPanel()
        Me.btnShopMap = New RiverControl.RiverButton()
        Me.btnShopImagePreview = New RiverControl.RiverButton()
        Me.btnShopInfoModify = New RiverControl.RiverButton()
        Me.txtBankAccount = New RiverControl.RiverTextBox()
        Me.txtShopImage = New RiverControl.RiverTextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtShopKeyword = New RiverControl.RiverTextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtShopIntro = New RiverControl.RiverTextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtShopTalk = New RiverControl.RiverTextBox()
        Me.txtShopLocationHelp = New RiverControl.RiverTextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtShopUrl = New RiverControl.RiverTextBox()
        Me.txtShopAddress = New RiverControl.RiverTextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtShopName = New RiverControl.RiverTextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtShopTel = New RiverControl.RiverTextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.pnlConfigAutoPush = New RiverControl.RiverPanel()
        Me.cboPushAttendTF = New RiverControl.RiverCombo()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.cboPushDelayTF = New RiverControl.RiverCombo()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.RcCommentLabel6 = New RiverControl.rcCommentLabel()
        Me.RcCommentLabel5 = New RiverControl.rcCommentLabel()
        Me.RcCommentLabel4 = New RiverControl.rcCommentLabel()
        Me.RcCommentLabel3 = New RiverControl.rcCommentLabel()
        Me.cboPushPaymentTF = New RiverControl.RiverCombo()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.cboPushNewMemTF = New RiverControl.RiverCombo()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.cboPushLoginTF = New RiverControl.RiverCombo()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.pnlUserInfo = New RiverControl.RiverPanel()
        Me.btnSmsEventDeny = New System.Windows.Forms.Label()
        Me.btnSmsEventAgree = New RiverControl.RiverButton()
        Me.txtSmsEventTF = New RiverControl.RiverTextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnUserNameAuth = New RiverControl.RiverButton()
        Me.txtRealName = New RiverControl.RiverTextBox()
        Me.RcCommentLabel11 = New RiverControl.rcCommentLabel()
        Me.txtUserEmailId = New RiverControl.RiverTextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.cboAddrIdx = New RiverControl.RiverCombo()
        Me.txtUserEmail = New RiverControl.RiverTextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.RiverTextBox1 = New RiverControl.RiverTextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.txtUserTel = New RiverControl.RiverTextBox()
        Me.btnMobileAuth = New RiverControl.RiverButton()
        Me.cboUserDiv = New RiverControl.RiverCombo()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.btnUserPasswordChange = New RiverControl.RiverButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtRegDate = New RiverControl.RiverTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtUserMobile = New RiverControl.RiverTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pnlCompanyInfo = New RiverControl.RiverPanel()
        Me.txteSeroEmail = New RiverControl.RiverTextBox()
        Me.btnCompanyInfoModify = New RiverControl.RiverButton()
        Me.Label6 = New System.Windows.Forms.Label()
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
        Me.pnlUserPayment = New RiverControl.RiverPanel()
        Me.btnTranEstimate = New RiverControl.RiverButton()
        Me.btnPay = New RiverControl.RiverButton()
        Me.btnTranReceipt = New RiverControl.RiverButton()
        Me.btnReceipt = New RiverControl.RiverButton()
        Me.btnPgReceipt = New RiverControl.RiverButton()
        Me.lvPayment = New RiverControl.RiverLsitView()
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.pnlSecurity = New RiverControl.RiverPanel()
        Me.RcCommentLabel13 = New RiverControl.rcCommentLabel()
        Me.chkUnknownIpMobileTF = New RiverControl.rcCheckBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlShopInfo.SuspendLayout()
        Me.pnlConfigAutoPush.SuspendLayout()
        Me.pnlUserInfo.SuspendLayout()
        Me.pnlCompanyInfo.SuspendLayout()
        Me.pnlUserPayment.SuspendLayout()
        Me.pnlSecurity.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(816, 512)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(720, 512)
        '
        'pnlMain
        '
        Me.pnlMain.Location = New System.Drawing.Point(632, 520)
        Me.pnlMain.Size = New System.Drawing.Size(80, 16)
        Me.pnlMain.Visible = False
        '
        'imgConfigType
        '
        Me.imgConfigType.ImageStream = CType(resources.GetObject("imgConfigType.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgConfigType.TransparentColor = System.Drawing.Color.Transparent
        Me.imgConfigType.Images.SetKeyName(0, "default_1arrow.png")
        '
        'lvConfig
        '
        Me.lvConfig.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvConfig.FullRowSelect = True
        Me.lvConfig.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvConfig.HideSelection = False
        Me.lvConfig.Location = New System.Drawing.Point(8, 8)
        Me.lvConfig.MultiSelect = False
        Me.lvConfig.Name = "lvConfig"
        Me.lvConfig.Size = New System.Drawing.Size(192, 496)
        Me.lvConfig.SmallImageList = Me.imgConfigType
        Me.lvConfig.TabIndex = 3
        Me.lvConfig.UseCompatibleStateImageBehavior = False
        Me.lvConfig.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "설정"
        Me.ColumnHeader1.Width = 144
        '
        'pnlShopInfo
        '
        Me.pnlShopInfo.Controls.Add(Me.btnShopMap)
        Me.pnlShopInfo.Controls.Add(Me.btnShopImagePreview)
        Me.pnlShopInfo.Controls.Add(Me.btnShopInfoModify)
        Me.pnlShopInfo.Controls.Add(Me.txtBankAccount)
        Me.pnlShopInfo.Controls.Add(Me.txtShopImage)
        Me.pnlShopInfo.Controls.Add(Me.Label39)
        Me.pnlShopInfo.Controls.Add(Me.txtShopKeyword)
        Me.pnlShopInfo.Controls.Add(Me.Label38)
        Me.pnlShopInfo.Controls.Add(Me.txtShopIntro)
        Me.pnlShopInfo.Controls.Add(Me.Label36)
        Me.pnlShopInfo.Controls.Add(Me.Label34)
        Me.pnlShopInfo.Controls.Add(Me.txtShopTalk)
        Me.pnlShopInfo.Controls.Add(Me.txtShopLocationHelp)
        Me.pnlShopInfo.Controls.Add(Me.Label33)
        Me.pnlShopInfo.Controls.Add(Me.Label32)
        Me.pnlShopInfo.Controls.Add(Me.Label18)
        Me.pnlShopInfo.Controls.Add(Me.txtShopUrl)
        Me.pnlShopInfo.Controls.Add(Me.txtShopAddress)
        Me.pnlShopInfo.Controls.Add(Me.Label26)
        Me.pnlShopInfo.Controls.Add(Me.txtShopName)
        Me.pnlShopInfo.Controls.Add(Me.Label29)
        Me.pnlShopInfo.Controls.Add(Me.Label27)
        Me.pnlShopInfo.Controls.Add(Me.Label28)
        Me.pnlShopInfo.Controls.Add(Me.txtShopTel)
        Me.pnlShopInfo.Controls.Add(Me.Label31)
        Me.pnlShopInfo.fnSetDiameter = 0
        Me.pnlShopInfo.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlShopInfo.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlShopInfo.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlShopInfo.Location = New System.Drawing.Point(208, 8)
        Me.pnlShopInfo.Name = "pnlShopInfo"
        Me.pnlShopInfo.Size = New System.Drawing.Size(696, 496)
        Me.pnlShopInfo.TabIndex = 7
        Me.pnlShopInfo.Visible = False
        '
        'btnShopMap
        '
        Me.btnShopMap.ForeColor = System.Drawing.Color.Black
        Me.btnShopMap.Location = New System.Drawing.Point(552, 224)
        Me.btnShopMap.Name = "btnShopMap"
        Me.btnShopMap.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Custom1
        Me.btnShopMap.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnShopMap.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnShopMap.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnShopMap.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnShopMap.SetFocusMark = True
        Me.btnShopMap.SetImageXGap = 0
        Me.btnShopMap.SetImageYGap = 0
        Me.btnShopMap.SetLeftRounding = True
        Me.btnShopMap.SetOnOff = True
        Me.btnShopMap.SetRightRounding = True
        Me.btnShopMap.SetSubTextMode = False
        Me.btnShopMap.SetXGap = 0
        Me.btnShopMap.SetYGap = 0
        Me.btnShopMap.Size = New System.Drawing.Size(136, 24)
        Me.btnShopMap.TabIndex = 88
        Me.btnShopMap.Text = "지도 보기"
        Me.btnShopMap.UseVisualStyleBackColor = True
        '
        'btnShopImagePreview
        '
        Me.btnShopImagePreview.ForeColor = System.Drawing.Color.Black
        Me.btnShopImagePreview.Location = New System.Drawing.Point(552, 352)
        Me.btnShopImagePreview.Name = "btnShopImagePreview"
        Me.btnShopImagePreview.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Custom1
        Me.btnShopImagePreview.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnShopImagePreview.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnShopImagePreview.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnShopImagePreview.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnShopImagePreview.SetFocusMark = True
        Me.btnShopImagePreview.SetImageXGap = 0
        Me.btnShopImagePreview.SetImageYGap = 0
        Me.btnShopImagePreview.SetLeftRounding = True
        Me.btnShopImagePreview.SetOnOff = True
        Me.btnShopImagePreview.SetRightRounding = True
        Me.btnShopImagePreview.SetSubTextMode = False
        Me.btnShopImagePreview.SetXGap = 0
        Me.btnShopImagePreview.SetYGap = 0
        Me.btnShopImagePreview.Size = New System.Drawing.Size(136, 24)
        Me.btnShopImagePreview.TabIndex = 61
        Me.btnShopImagePreview.Text = "미리보기"
        Me.btnShopImagePreview.UseVisualStyleBackColor = True
        '
        'btnShopInfoModify
        '
        Me.btnShopInfoModify.ForeColor = System.Drawing.Color.Black
        Me.btnShopInfoModify.Location = New System.Drawing.Point(552, 64)
        Me.btnShopInfoModify.Name = "btnShopInfoModify"
        Me.btnShopInfoModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Custom1
        Me.btnShopInfoModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnShopInfoModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnShopInfoModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnShopInfoModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnShopInfoModify.SetFocusMark = True
        Me.btnShopInfoModify.SetImageXGap = 0
        Me.btnShopInfoModify.SetImageYGap = 0
        Me.btnShopInfoModify.SetLeftRounding = True
        Me.btnShopInfoModify.SetOnOff = True
        Me.btnShopInfoModify.SetRightRounding = True
        Me.btnShopInfoModify.SetSubTextMode = False
        Me.btnShopInfoModify.SetXGap = 0
        Me.btnShopInfoModify.SetYGap = 0
        Me.btnShopInfoModify.Size = New System.Drawing.Size(136, 24)
        Me.btnShopInfoModify.TabIndex = 60
        Me.btnShopInfoModify.Text = "매장정보 변경"
        Me.btnShopInfoModify.UseVisualStyleBackColor = True
        '
        'txtBankAccount
        '
        Me.txtBankAccount.BackColor = System.Drawing.Color.White
        Me.txtBankAccount.ForeColor = System.Drawing.Color.Black
        Me.txtBankAccount.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBankAccount.Location = New System.Drawing.Point(120, 289)
        Me.txtBankAccount.MaxLength = 40
        Me.txtBankAccount.Name = "txtBankAccount"
        Me.txtBankAccount.ReadOnly = True
        Me.txtBankAccount.SetBackColor = System.Drawing.Color.White
        Me.txtBankAccount.SetBackColorChange = True
        Me.txtBankAccount.SetEnterToTabTF = False
        Me.txtBankAccount.SetForeColor = System.Drawing.Color.Black
        Me.txtBankAccount.SetInputAutoComma = False
        Me.txtBankAccount.SetInputDecimalPoint = False
        Me.txtBankAccount.SetInputMinus = True
        Me.txtBankAccount.SetInputNumber = True
        Me.txtBankAccount.SetInputPlus = False
        Me.txtBankAccount.Size = New System.Drawing.Size(568, 23)
        Me.txtBankAccount.TabIndex = 29
        Me.txtBankAccount.TextDefault = ""
        '
        'txtShopImage
        '
        Me.txtShopImage.BackColor = System.Drawing.Color.White
        Me.txtShopImage.ForeColor = System.Drawing.Color.Black
        Me.txtShopImage.Location = New System.Drawing.Point(120, 353)
        Me.txtShopImage.MaxLength = 20
        Me.txtShopImage.Name = "txtShopImage"
        Me.txtShopImage.ReadOnly = True
        Me.txtShopImage.SetBackColor = System.Drawing.Color.White
        Me.txtShopImage.SetBackColorChange = True
        Me.txtShopImage.SetEnterToTabTF = False
        Me.txtShopImage.SetForeColor = System.Drawing.Color.Black
        Me.txtShopImage.SetInputAutoComma = False
        Me.txtShopImage.SetInputDecimalPoint = False
        Me.txtShopImage.SetInputMinus = False
        Me.txtShopImage.SetInputNumber = False
        Me.txtShopImage.SetInputPlus = False
        Me.txtShopImage.Size = New System.Drawing.Size(424, 23)
        Me.txtShopImage.TabIndex = 25
        Me.txtShopImage.TextDefault = ""
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label39.ForeColor = System.Drawing.Color.DimGray
        Me.Label39.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label39.Location = New System.Drawing.Point(8, 352)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(104, 24)
        Me.Label39.TabIndex = 24
        Me.Label39.Text = "대표 이미지"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtShopKeyword
        '
        Me.txtShopKeyword.BackColor = System.Drawing.Color.White
        Me.txtShopKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtShopKeyword.Location = New System.Drawing.Point(120, 321)
        Me.txtShopKeyword.MaxLength = 100
        Me.txtShopKeyword.Name = "txtShopKeyword"
        Me.txtShopKeyword.ReadOnly = True
        Me.txtShopKeyword.SetBackColor = System.Drawing.Color.White
        Me.txtShopKeyword.SetBackColorChange = True
        Me.txtShopKeyword.SetEnterToTabTF = False
        Me.txtShopKeyword.SetForeColor = System.Drawing.Color.Black
        Me.txtShopKeyword.SetInputAutoComma = False
        Me.txtShopKeyword.SetInputDecimalPoint = False
        Me.txtShopKeyword.SetInputMinus = False
        Me.txtShopKeyword.SetInputNumber = False
        Me.txtShopKeyword.SetInputPlus = False
        Me.txtShopKeyword.Size = New System.Drawing.Size(568, 23)
        Me.txtShopKeyword.TabIndex = 22
        Me.txtShopKeyword.TextDefault = ""
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label38.ForeColor = System.Drawing.Color.DimGray
        Me.Label38.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label38.Location = New System.Drawing.Point(8, 320)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(104, 24)
        Me.Label38.TabIndex = 21
        Me.Label38.Text = "검색 키워드"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtShopIntro
        '
        Me.txtShopIntro.BackColor = System.Drawing.Color.White
        Me.txtShopIntro.ForeColor = System.Drawing.Color.Black
        Me.txtShopIntro.Location = New System.Drawing.Point(120, 97)
        Me.txtShopIntro.MaxLength = 100
        Me.txtShopIntro.Name = "txtShopIntro"
        Me.txtShopIntro.ReadOnly = True
        Me.txtShopIntro.SetBackColor = System.Drawing.Color.White
        Me.txtShopIntro.SetBackColorChange = True
        Me.txtShopIntro.SetEnterToTabTF = False
        Me.txtShopIntro.SetForeColor = System.Drawing.Color.Black
        Me.txtShopIntro.SetInputAutoComma = False
        Me.txtShopIntro.SetInputDecimalPoint = False
        Me.txtShopIntro.SetInputMinus = False
        Me.txtShopIntro.SetInputNumber = False
        Me.txtShopIntro.SetInputPlus = False
        Me.txtShopIntro.Size = New System.Drawing.Size(568, 23)
        Me.txtShopIntro.TabIndex = 20
        Me.txtShopIntro.TextDefault = ""
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label36.ForeColor = System.Drawing.Color.DimGray
        Me.Label36.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label36.Location = New System.Drawing.Point(8, 96)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(104, 24)
        Me.Label36.TabIndex = 19
        Me.Label36.Text = "한줄 소개"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label34.ForeColor = System.Drawing.Color.DimGray
        Me.Label34.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label34.Location = New System.Drawing.Point(8, 160)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(104, 24)
        Me.Label34.TabIndex = 4
        Me.Label34.Text = "카카오톡"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtShopTalk
        '
        Me.txtShopTalk.BackColor = System.Drawing.Color.White
        Me.txtShopTalk.ForeColor = System.Drawing.Color.Black
        Me.txtShopTalk.Location = New System.Drawing.Point(120, 161)
        Me.txtShopTalk.MaxLength = 40
        Me.txtShopTalk.Name = "txtShopTalk"
        Me.txtShopTalk.ReadOnly = True
        Me.txtShopTalk.SetBackColor = System.Drawing.Color.White
        Me.txtShopTalk.SetBackColorChange = True
        Me.txtShopTalk.SetEnterToTabTF = False
        Me.txtShopTalk.SetForeColor = System.Drawing.Color.Black
        Me.txtShopTalk.SetInputAutoComma = False
        Me.txtShopTalk.SetInputDecimalPoint = False
        Me.txtShopTalk.SetInputMinus = False
        Me.txtShopTalk.SetInputNumber = False
        Me.txtShopTalk.SetInputPlus = False
        Me.txtShopTalk.Size = New System.Drawing.Size(152, 23)
        Me.txtShopTalk.TabIndex = 5
        Me.txtShopTalk.TextDefault = ""
        '
        'txtShopLocationHelp
        '
        Me.txtShopLocationHelp.BackColor = System.Drawing.Color.White
        Me.txtShopLocationHelp.ForeColor = System.Drawing.Color.Black
        Me.txtShopLocationHelp.Location = New System.Drawing.Point(120, 257)
        Me.txtShopLocationHelp.MaxLength = 100
        Me.txtShopLocationHelp.Name = "txtShopLocationHelp"
        Me.txtShopLocationHelp.ReadOnly = True
        Me.txtShopLocationHelp.SetBackColor = System.Drawing.Color.White
        Me.txtShopLocationHelp.SetBackColorChange = True
        Me.txtShopLocationHelp.SetEnterToTabTF = False
        Me.txtShopLocationHelp.SetForeColor = System.Drawing.Color.Black
        Me.txtShopLocationHelp.SetInputAutoComma = False
        Me.txtShopLocationHelp.SetInputDecimalPoint = False
        Me.txtShopLocationHelp.SetInputMinus = False
        Me.txtShopLocationHelp.SetInputNumber = False
        Me.txtShopLocationHelp.SetInputPlus = False
        Me.txtShopLocationHelp.Size = New System.Drawing.Size(568, 23)
        Me.txtShopLocationHelp.TabIndex = 14
        Me.txtShopLocationHelp.TextDefault = ""
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label33.ForeColor = System.Drawing.Color.DimGray
        Me.Label33.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label33.Location = New System.Drawing.Point(8, 256)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(104, 24)
        Me.Label33.TabIndex = 13
        Me.Label33.Text = "오는 방법"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label32.ForeColor = System.Drawing.Color.DimGray
        Me.Label32.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label32.Location = New System.Drawing.Point(8, 288)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(104, 24)
        Me.Label32.TabIndex = 15
        Me.Label32.Text = "계좌 안내"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label18.ForeColor = System.Drawing.Color.DimGray
        Me.Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label18.Location = New System.Drawing.Point(8, 192)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(104, 24)
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "홈페이지"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtShopUrl
        '
        Me.txtShopUrl.BackColor = System.Drawing.Color.White
        Me.txtShopUrl.ForeColor = System.Drawing.Color.Black
        Me.txtShopUrl.Location = New System.Drawing.Point(120, 193)
        Me.txtShopUrl.MaxLength = 80
        Me.txtShopUrl.Name = "txtShopUrl"
        Me.txtShopUrl.ReadOnly = True
        Me.txtShopUrl.SetBackColor = System.Drawing.Color.White
        Me.txtShopUrl.SetBackColorChange = True
        Me.txtShopUrl.SetEnterToTabTF = False
        Me.txtShopUrl.SetForeColor = System.Drawing.Color.Black
        Me.txtShopUrl.SetInputAutoComma = False
        Me.txtShopUrl.SetInputDecimalPoint = False
        Me.txtShopUrl.SetInputMinus = False
        Me.txtShopUrl.SetInputNumber = False
        Me.txtShopUrl.SetInputPlus = False
        Me.txtShopUrl.Size = New System.Drawing.Size(152, 23)
        Me.txtShopUrl.TabIndex = 9
        Me.txtShopUrl.TextDefault = ""
        '
        'txtShopAddress
        '
        Me.txtShopAddress.BackColor = System.Drawing.Color.White
        Me.txtShopAddress.ForeColor = System.Drawing.Color.Black
        Me.txtShopAddress.Location = New System.Drawing.Point(120, 225)
        Me.txtShopAddress.MaxLength = 100
        Me.txtShopAddress.Name = "txtShopAddress"
        Me.txtShopAddress.ReadOnly = True
        Me.txtShopAddress.SetBackColor = System.Drawing.Color.White
        Me.txtShopAddress.SetBackColorChange = True
        Me.txtShopAddress.SetEnterToTabTF = False
        Me.txtShopAddress.SetForeColor = System.Drawing.Color.Black
        Me.txtShopAddress.SetInputAutoComma = False
        Me.txtShopAddress.SetInputDecimalPoint = False
        Me.txtShopAddress.SetInputMinus = False
        Me.txtShopAddress.SetInputNumber = False
        Me.txtShopAddress.SetInputPlus = False
        Me.txtShopAddress.Size = New System.Drawing.Size(424, 23)
        Me.txtShopAddress.TabIndex = 11
        Me.txtShopAddress.TextDefault = ""
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label26.ForeColor = System.Drawing.Color.DimGray
        Me.Label26.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label26.Location = New System.Drawing.Point(8, 224)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(104, 24)
        Me.Label26.TabIndex = 10
        Me.Label26.Text = "매장 주소"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtShopName
        '
        Me.txtShopName.BackColor = System.Drawing.Color.White
        Me.txtShopName.ForeColor = System.Drawing.Color.Black
        Me.txtShopName.Location = New System.Drawing.Point(120, 65)
        Me.txtShopName.MaxLength = 40
        Me.txtShopName.Name = "txtShopName"
        Me.txtShopName.ReadOnly = True
        Me.txtShopName.SetBackColor = System.Drawing.Color.White
        Me.txtShopName.SetBackColorChange = True
        Me.txtShopName.SetEnterToTabTF = False
        Me.txtShopName.SetForeColor = System.Drawing.Color.Black
        Me.txtShopName.SetInputAutoComma = False
        Me.txtShopName.SetInputDecimalPoint = False
        Me.txtShopName.SetInputMinus = False
        Me.txtShopName.SetInputNumber = False
        Me.txtShopName.SetInputPlus = False
        Me.txtShopName.Size = New System.Drawing.Size(424, 23)
        Me.txtShopName.TabIndex = 3
        Me.txtShopName.TextDefault = ""
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label29.ForeColor = System.Drawing.Color.DimGray
        Me.Label29.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label29.Location = New System.Drawing.Point(8, 64)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(104, 24)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "매장명"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Label27.ForeColor = System.Drawing.Color.DimGray
        Me.Label27.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label27.Location = New System.Drawing.Point(8, 32)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(680, 23)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "우리 매장의 이용 정보를 입력하여 주세요."
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label28.ForeColor = System.Drawing.Color.DimGray
        Me.Label28.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label28.Location = New System.Drawing.Point(8, 128)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(104, 24)
        Me.Label28.TabIndex = 6
        Me.Label28.Text = "전화"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtShopTel
        '
        Me.txtShopTel.BackColor = System.Drawing.Color.White
        Me.txtShopTel.ForeColor = System.Drawing.Color.Black
        Me.txtShopTel.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShopTel.Location = New System.Drawing.Point(120, 129)
        Me.txtShopTel.MaxLength = 20
        Me.txtShopTel.Name = "txtShopTel"
        Me.txtShopTel.ReadOnly = True
        Me.txtShopTel.SetBackColor = System.Drawing.Color.White
        Me.txtShopTel.SetBackColorChange = True
        Me.txtShopTel.SetEnterToTabTF = False
        Me.txtShopTel.SetForeColor = System.Drawing.Color.Black
        Me.txtShopTel.SetInputAutoComma = False
        Me.txtShopTel.SetInputDecimalPoint = False
        Me.txtShopTel.SetInputMinus = True
        Me.txtShopTel.SetInputNumber = True
        Me.txtShopTel.SetInputPlus = False
        Me.txtShopTel.Size = New System.Drawing.Size(152, 23)
        Me.txtShopTel.TabIndex = 7
        Me.txtShopTel.TextDefault = ""
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label31.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label31.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label31.Location = New System.Drawing.Point(8, 8)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(680, 23)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "매장 정보"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlConfigAutoPush
        '
        Me.pnlConfigAutoPush.Controls.Add(Me.cboPushAttendTF)
        Me.pnlConfigAutoPush.Controls.Add(Me.Label51)
        Me.pnlConfigAutoPush.Controls.Add(Me.cboPushDelayTF)
        Me.pnlConfigAutoPush.Controls.Add(Me.Label43)
        Me.pnlConfigAutoPush.Controls.Add(Me.RcCommentLabel6)
        Me.pnlConfigAutoPush.Controls.Add(Me.RcCommentLabel5)
        Me.pnlConfigAutoPush.Controls.Add(Me.RcCommentLabel4)
        Me.pnlConfigAutoPush.Controls.Add(Me.RcCommentLabel3)
        Me.pnlConfigAutoPush.Controls.Add(Me.cboPushPaymentTF)
        Me.pnlConfigAutoPush.Controls.Add(Me.Label71)
        Me.pnlConfigAutoPush.Controls.Add(Me.cboPushNewMemTF)
        Me.pnlConfigAutoPush.Controls.Add(Me.Label70)
        Me.pnlConfigAutoPush.Controls.Add(Me.cboPushLoginTF)
        Me.pnlConfigAutoPush.Controls.Add(Me.Label22)
        Me.pnlConfigAutoPush.Controls.Add(Me.Label73)
        Me.pnlConfigAutoPush.Controls.Add(Me.Label74)
        Me.pnlConfigAutoPush.fnSetDiameter = 0
        Me.pnlConfigAutoPush.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlConfigAutoPush.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlConfigAutoPush.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlConfigAutoPush.Location = New System.Drawing.Point(208, 8)
        Me.pnlConfigAutoPush.Name = "pnlConfigAutoPush"
        Me.pnlConfigAutoPush.Size = New System.Drawing.Size(696, 496)
        Me.pnlConfigAutoPush.TabIndex = 8
        Me.pnlConfigAutoPush.Visible = False
        '
        'cboPushAttendTF
        '
        Me.cboPushAttendTF.BackColor = System.Drawing.SystemColors.Window
        Me.cboPushAttendTF.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboPushAttendTF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPushAttendTF.fnSetDefaultTextColor = True
        Me.cboPushAttendTF.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboPushAttendTF.ItemHeight = 17
        Me.cboPushAttendTF.Location = New System.Drawing.Point(120, 161)
        Me.cboPushAttendTF.Name = "cboPushAttendTF"
        Me.cboPushAttendTF.Size = New System.Drawing.Size(200, 23)
        Me.cboPushAttendTF.TabIndex = 21
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label51.ForeColor = System.Drawing.Color.DimGray
        Me.Label51.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label51.Location = New System.Drawing.Point(8, 160)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(104, 24)
        Me.Label51.TabIndex = 20
        Me.Label51.Text = "출입 등록"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPushDelayTF
        '
        Me.cboPushDelayTF.BackColor = System.Drawing.SystemColors.Window
        Me.cboPushDelayTF.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboPushDelayTF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPushDelayTF.fnSetDefaultTextColor = True
        Me.cboPushDelayTF.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboPushDelayTF.ItemHeight = 17
        Me.cboPushDelayTF.Location = New System.Drawing.Point(120, 192)
        Me.cboPushDelayTF.Name = "cboPushDelayTF"
        Me.cboPushDelayTF.Size = New System.Drawing.Size(200, 23)
        Me.cboPushDelayTF.TabIndex = 19
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label43.ForeColor = System.Drawing.Color.DimGray
        Me.Label43.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label43.Location = New System.Drawing.Point(8, 191)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(104, 24)
        Me.Label43.TabIndex = 18
        Me.Label43.Text = "연기 등록"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcCommentLabel6
        '
        Me.RcCommentLabel6.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel6.fnSetText = "푸시 알림은 별도 비용이 발생하지 않습니다."
        Me.RcCommentLabel6.Location = New System.Drawing.Point(8, 464)
        Me.RcCommentLabel6.Name = "RcCommentLabel6"
        Me.RcCommentLabel6.Size = New System.Drawing.Size(680, 24)
        Me.RcCommentLabel6.TabIndex = 17
        '
        'RcCommentLabel5
        '
        Me.RcCommentLabel5.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel5.fnSetText = "엔트로FIT 안드로이드 앱이 설치되어야만 전송이 가능합니다."
        Me.RcCommentLabel5.Location = New System.Drawing.Point(8, 432)
        Me.RcCommentLabel5.Name = "RcCommentLabel5"
        Me.RcCommentLabel5.Size = New System.Drawing.Size(680, 24)
        Me.RcCommentLabel5.TabIndex = 16
        '
        'RcCommentLabel4
        '
        Me.RcCommentLabel4.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel4.fnSetText = "출입 등록 푸시는 PC 자동 출석 또는 앱 출입시 전송됩니다."
        Me.RcCommentLabel4.Location = New System.Drawing.Point(8, 400)
        Me.RcCommentLabel4.Name = "RcCommentLabel4"
        Me.RcCommentLabel4.Size = New System.Drawing.Size(680, 24)
        Me.RcCommentLabel4.TabIndex = 15
        '
        'RcCommentLabel3
        '
        Me.RcCommentLabel3.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel3.fnSetText = "모든 푸시 알림은 PC에서 입력한 경우만 알림으로 전송됩니다. (출입 등록 제외)"
        Me.RcCommentLabel3.Location = New System.Drawing.Point(8, 368)
        Me.RcCommentLabel3.Name = "RcCommentLabel3"
        Me.RcCommentLabel3.Size = New System.Drawing.Size(680, 24)
        Me.RcCommentLabel3.TabIndex = 14
        '
        'cboPushPaymentTF
        '
        Me.cboPushPaymentTF.BackColor = System.Drawing.SystemColors.Window
        Me.cboPushPaymentTF.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboPushPaymentTF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPushPaymentTF.fnSetDefaultTextColor = True
        Me.cboPushPaymentTF.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboPushPaymentTF.ItemHeight = 17
        Me.cboPushPaymentTF.Location = New System.Drawing.Point(120, 129)
        Me.cboPushPaymentTF.Name = "cboPushPaymentTF"
        Me.cboPushPaymentTF.Size = New System.Drawing.Size(200, 23)
        Me.cboPushPaymentTF.TabIndex = 7
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label71.ForeColor = System.Drawing.Color.DimGray
        Me.Label71.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label71.Location = New System.Drawing.Point(8, 128)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(104, 24)
        Me.Label71.TabIndex = 6
        Me.Label71.Text = "납부 등록"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPushNewMemTF
        '
        Me.cboPushNewMemTF.BackColor = System.Drawing.SystemColors.Window
        Me.cboPushNewMemTF.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboPushNewMemTF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPushNewMemTF.fnSetDefaultTextColor = True
        Me.cboPushNewMemTF.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboPushNewMemTF.ItemHeight = 17
        Me.cboPushNewMemTF.Location = New System.Drawing.Point(120, 97)
        Me.cboPushNewMemTF.Name = "cboPushNewMemTF"
        Me.cboPushNewMemTF.Size = New System.Drawing.Size(200, 23)
        Me.cboPushNewMemTF.TabIndex = 5
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label70.ForeColor = System.Drawing.Color.DimGray
        Me.Label70.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label70.Location = New System.Drawing.Point(8, 96)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(104, 24)
        Me.Label70.TabIndex = 4
        Me.Label70.Text = "회원 등록"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPushLoginTF
        '
        Me.cboPushLoginTF.BackColor = System.Drawing.SystemColors.Window
        Me.cboPushLoginTF.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboPushLoginTF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPushLoginTF.fnSetDefaultTextColor = True
        Me.cboPushLoginTF.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboPushLoginTF.ItemHeight = 17
        Me.cboPushLoginTF.Location = New System.Drawing.Point(120, 65)
        Me.cboPushLoginTF.Name = "cboPushLoginTF"
        Me.cboPushLoginTF.Size = New System.Drawing.Size(200, 23)
        Me.cboPushLoginTF.TabIndex = 3
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.DimGray
        Me.Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label22.Location = New System.Drawing.Point(8, 32)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(680, 23)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "푸시 알림은 각 등록 작업시 관리자 또는 담당자에게 휴대폰에 설치된 엔트로FIT 앱으로 알림을 전송합니다."
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label73.ForeColor = System.Drawing.Color.DimGray
        Me.Label73.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label73.Location = New System.Drawing.Point(8, 64)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(104, 24)
        Me.Label73.TabIndex = 2
        Me.Label73.Text = "로그인"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label74.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label74.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label74.Location = New System.Drawing.Point(8, 8)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(680, 23)
        Me.Label74.TabIndex = 0
        Me.Label74.Text = "알림 설정"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlUserInfo
        '
        Me.pnlUserInfo.Controls.Add(Me.btnSmsEventDeny)
        Me.pnlUserInfo.Controls.Add(Me.btnSmsEventAgree)
        Me.pnlUserInfo.Controls.Add(Me.txtSmsEventTF)
        Me.pnlUserInfo.Controls.Add(Me.Label10)
        Me.pnlUserInfo.Controls.Add(Me.btnUserNameAuth)
        Me.pnlUserInfo.Controls.Add(Me.txtRealName)
        Me.pnlUserInfo.Controls.Add(Me.RcCommentLabel11)
        Me.pnlUserInfo.Controls.Add(Me.txtUserEmailId)
        Me.pnlUserInfo.Controls.Add(Me.Label40)
        Me.pnlUserInfo.Controls.Add(Me.cboAddrIdx)
        Me.pnlUserInfo.Controls.Add(Me.txtUserEmail)
        Me.pnlUserInfo.Controls.Add(Me.Label72)
        Me.pnlUserInfo.Controls.Add(Me.Label37)
        Me.pnlUserInfo.Controls.Add(Me.RiverTextBox1)
        Me.pnlUserInfo.Controls.Add(Me.Label63)
        Me.pnlUserInfo.Controls.Add(Me.txtUserTel)
        Me.pnlUserInfo.Controls.Add(Me.btnMobileAuth)
        Me.pnlUserInfo.Controls.Add(Me.cboUserDiv)
        Me.pnlUserInfo.Controls.Add(Me.Label50)
        Me.pnlUserInfo.Controls.Add(Me.btnUserPasswordChange)
        Me.pnlUserInfo.Controls.Add(Me.Label8)
        Me.pnlUserInfo.Controls.Add(Me.txtRegDate)
        Me.pnlUserInfo.Controls.Add(Me.Label3)
        Me.pnlUserInfo.Controls.Add(Me.txtUserMobile)
        Me.pnlUserInfo.Controls.Add(Me.Label2)
        Me.pnlUserInfo.Controls.Add(Me.Label1)
        Me.pnlUserInfo.Controls.Add(Me.Label7)
        Me.pnlUserInfo.Controls.Add(Me.Label4)
        Me.pnlUserInfo.fnSetDiameter = 0
        Me.pnlUserInfo.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlUserInfo.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlUserInfo.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlUserInfo.Location = New System.Drawing.Point(208, 8)
        Me.pnlUserInfo.Name = "pnlUserInfo"
        Me.pnlUserInfo.Size = New System.Drawing.Size(696, 496)
        Me.pnlUserInfo.TabIndex = 9
        Me.pnlUserInfo.Visible = False
        '
        'btnSmsEventDeny
        '
        Me.btnSmsEventDeny.BackColor = System.Drawing.Color.Transparent
        Me.btnSmsEventDeny.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSmsEventDeny.ForeColor = System.Drawing.Color.DimGray
        Me.btnSmsEventDeny.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSmsEventDeny.Location = New System.Drawing.Point(280, 352)
        Me.btnSmsEventDeny.Name = "btnSmsEventDeny"
        Me.btnSmsEventDeny.Size = New System.Drawing.Size(64, 24)
        Me.btnSmsEventDeny.TabIndex = 53
        Me.btnSmsEventDeny.Text = "수신 거부"
        Me.btnSmsEventDeny.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSmsEventDeny.Visible = False
        '
        'btnSmsEventAgree
        '
        Me.btnSmsEventAgree.ForeColor = System.Drawing.Color.Black
        Me.btnSmsEventAgree.Location = New System.Drawing.Point(280, 352)
        Me.btnSmsEventAgree.Name = "btnSmsEventAgree"
        Me.btnSmsEventAgree.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Custom1
        Me.btnSmsEventAgree.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSmsEventAgree.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSmsEventAgree.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSmsEventAgree.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSmsEventAgree.SetFocusMark = True
        Me.btnSmsEventAgree.SetImageXGap = 0
        Me.btnSmsEventAgree.SetImageYGap = 0
        Me.btnSmsEventAgree.SetLeftRounding = True
        Me.btnSmsEventAgree.SetOnOff = True
        Me.btnSmsEventAgree.SetRightRounding = True
        Me.btnSmsEventAgree.SetSubTextMode = False
        Me.btnSmsEventAgree.SetXGap = 0
        Me.btnSmsEventAgree.SetYGap = 0
        Me.btnSmsEventAgree.Size = New System.Drawing.Size(104, 24)
        Me.btnSmsEventAgree.TabIndex = 52
        Me.btnSmsEventAgree.Text = "수신 동의"
        Me.btnSmsEventAgree.UseVisualStyleBackColor = True
        Me.btnSmsEventAgree.Visible = False
        '
        'txtSmsEventTF
        '
        Me.txtSmsEventTF.BackColor = System.Drawing.Color.White
        Me.txtSmsEventTF.ForeColor = System.Drawing.Color.Black
        Me.txtSmsEventTF.Location = New System.Drawing.Point(120, 353)
        Me.txtSmsEventTF.MaxLength = 40
        Me.txtSmsEventTF.Name = "txtSmsEventTF"
        Me.txtSmsEventTF.ReadOnly = True
        Me.txtSmsEventTF.SetBackColor = System.Drawing.Color.White
        Me.txtSmsEventTF.SetBackColorChange = False
        Me.txtSmsEventTF.SetEnterToTabTF = False
        Me.txtSmsEventTF.SetForeColor = System.Drawing.Color.Black
        Me.txtSmsEventTF.SetInputAutoComma = False
        Me.txtSmsEventTF.SetInputDecimalPoint = False
        Me.txtSmsEventTF.SetInputMinus = False
        Me.txtSmsEventTF.SetInputNumber = False
        Me.txtSmsEventTF.SetInputPlus = False
        Me.txtSmsEventTF.Size = New System.Drawing.Size(152, 23)
        Me.txtSmsEventTF.TabIndex = 51
        Me.txtSmsEventTF.TabStop = False
        Me.txtSmsEventTF.TextDefault = ""
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(8, 352)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 24)
        Me.Label10.TabIndex = 50
        Me.Label10.Text = "마케팅 알림"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnUserNameAuth
        '
        Me.btnUserNameAuth.ForeColor = System.Drawing.Color.Black
        Me.btnUserNameAuth.Location = New System.Drawing.Point(280, 64)
        Me.btnUserNameAuth.Name = "btnUserNameAuth"
        Me.btnUserNameAuth.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Custom1
        Me.btnUserNameAuth.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnUserNameAuth.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnUserNameAuth.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnUserNameAuth.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnUserNameAuth.SetFocusMark = True
        Me.btnUserNameAuth.SetImageXGap = 0
        Me.btnUserNameAuth.SetImageYGap = 0
        Me.btnUserNameAuth.SetLeftRounding = True
        Me.btnUserNameAuth.SetOnOff = True
        Me.btnUserNameAuth.SetRightRounding = True
        Me.btnUserNameAuth.SetSubTextMode = False
        Me.btnUserNameAuth.SetXGap = 0
        Me.btnUserNameAuth.SetYGap = 0
        Me.btnUserNameAuth.Size = New System.Drawing.Size(112, 24)
        Me.btnUserNameAuth.TabIndex = 4
        Me.btnUserNameAuth.Text = "본인 확인"
        Me.btnUserNameAuth.UseVisualStyleBackColor = True
        '
        'txtRealName
        '
        Me.txtRealName.BackColor = System.Drawing.Color.White
        Me.txtRealName.Enabled = False
        Me.txtRealName.ForeColor = System.Drawing.Color.Black
        Me.txtRealName.Location = New System.Drawing.Point(120, 65)
        Me.txtRealName.MaxLength = 40
        Me.txtRealName.Name = "txtRealName"
        Me.txtRealName.ReadOnly = True
        Me.txtRealName.SetBackColor = System.Drawing.Color.White
        Me.txtRealName.SetBackColorChange = True
        Me.txtRealName.SetEnterToTabTF = False
        Me.txtRealName.SetForeColor = System.Drawing.Color.Black
        Me.txtRealName.SetInputAutoComma = False
        Me.txtRealName.SetInputDecimalPoint = False
        Me.txtRealName.SetInputMinus = False
        Me.txtRealName.SetInputNumber = False
        Me.txtRealName.SetInputPlus = False
        Me.txtRealName.Size = New System.Drawing.Size(152, 23)
        Me.txtRealName.TabIndex = 3
        Me.txtRealName.TabStop = False
        Me.txtRealName.TextDefault = ""
        '
        'RcCommentLabel11
        '
        Me.RcCommentLabel11.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel11.fnSetText = "아이디는 변경할 수 없습니다."
        Me.RcCommentLabel11.Location = New System.Drawing.Point(280, 96)
        Me.RcCommentLabel11.Name = "RcCommentLabel11"
        Me.RcCommentLabel11.Size = New System.Drawing.Size(408, 24)
        Me.RcCommentLabel11.TabIndex = 40
        '
        'txtUserEmailId
        '
        Me.txtUserEmailId.BackColor = System.Drawing.Color.White
        Me.txtUserEmailId.Enabled = False
        Me.txtUserEmailId.ForeColor = System.Drawing.Color.Black
        Me.txtUserEmailId.Location = New System.Drawing.Point(120, 97)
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
        Me.txtUserEmailId.TabIndex = 38
        Me.txtUserEmailId.TextDefault = ""
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label40.ForeColor = System.Drawing.Color.DimGray
        Me.Label40.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label40.Location = New System.Drawing.Point(8, 288)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(104, 24)
        Me.Label40.TabIndex = 37
        Me.Label40.Text = "지역"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboAddrIdx
        '
        Me.cboAddrIdx.BackColor = System.Drawing.SystemColors.Window
        Me.cboAddrIdx.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboAddrIdx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAddrIdx.fnSetDefaultTextColor = True
        Me.cboAddrIdx.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboAddrIdx.ItemHeight = 17
        Me.cboAddrIdx.Location = New System.Drawing.Point(120, 289)
        Me.cboAddrIdx.Name = "cboAddrIdx"
        Me.cboAddrIdx.Size = New System.Drawing.Size(152, 23)
        Me.cboAddrIdx.TabIndex = 36
        '
        'txtUserEmail
        '
        Me.txtUserEmail.BackColor = System.Drawing.Color.White
        Me.txtUserEmail.ForeColor = System.Drawing.Color.Black
        Me.txtUserEmail.Location = New System.Drawing.Point(120, 193)
        Me.txtUserEmail.MaxLength = 40
        Me.txtUserEmail.Name = "txtUserEmail"
        Me.txtUserEmail.SetBackColor = System.Drawing.Color.White
        Me.txtUserEmail.SetBackColorChange = True
        Me.txtUserEmail.SetEnterToTabTF = False
        Me.txtUserEmail.SetForeColor = System.Drawing.Color.Black
        Me.txtUserEmail.SetInputAutoComma = False
        Me.txtUserEmail.SetInputDecimalPoint = False
        Me.txtUserEmail.SetInputMinus = False
        Me.txtUserEmail.SetInputNumber = False
        Me.txtUserEmail.SetInputPlus = False
        Me.txtUserEmail.Size = New System.Drawing.Size(152, 23)
        Me.txtUserEmail.TabIndex = 13
        Me.txtUserEmail.TextDefault = ""
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.DimGray
        Me.Label72.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label72.Location = New System.Drawing.Point(8, 32)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(680, 23)
        Me.Label72.TabIndex = 1
        Me.Label72.Text = "엔트로FIT에 등록된 회원님의 정보입니다. 항상 최신 상태를 유지하여 주세요."
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label37.ForeColor = System.Drawing.Color.DimGray
        Me.Label37.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label37.Location = New System.Drawing.Point(8, 192)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(104, 24)
        Me.Label37.TabIndex = 12
        Me.Label37.Text = "이메일"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RiverTextBox1
        '
        Me.RiverTextBox1.BackColor = System.Drawing.Color.White
        Me.RiverTextBox1.Enabled = False
        Me.RiverTextBox1.ForeColor = System.Drawing.Color.Black
        Me.RiverTextBox1.Location = New System.Drawing.Point(120, 129)
        Me.RiverTextBox1.MaxLength = 40
        Me.RiverTextBox1.Name = "RiverTextBox1"
        Me.RiverTextBox1.SetBackColor = System.Drawing.Color.White
        Me.RiverTextBox1.SetBackColorChange = True
        Me.RiverTextBox1.SetEnterToTabTF = False
        Me.RiverTextBox1.SetForeColor = System.Drawing.Color.Black
        Me.RiverTextBox1.SetInputAutoComma = False
        Me.RiverTextBox1.SetInputDecimalPoint = False
        Me.RiverTextBox1.SetInputMinus = False
        Me.RiverTextBox1.SetInputNumber = False
        Me.RiverTextBox1.SetInputPlus = False
        Me.RiverTextBox1.Size = New System.Drawing.Size(152, 23)
        Me.RiverTextBox1.TabIndex = 8
        Me.RiverTextBox1.Text = "암호화됨"
        Me.RiverTextBox1.TextDefault = ""
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label63.ForeColor = System.Drawing.Color.DimGray
        Me.Label63.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label63.Location = New System.Drawing.Point(8, 160)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(104, 24)
        Me.Label63.TabIndex = 10
        Me.Label63.Text = "연락처"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserTel
        '
        Me.txtUserTel.BackColor = System.Drawing.Color.White
        Me.txtUserTel.ForeColor = System.Drawing.Color.Black
        Me.txtUserTel.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUserTel.Location = New System.Drawing.Point(120, 160)
        Me.txtUserTel.MaxLength = 40
        Me.txtUserTel.Name = "txtUserTel"
        Me.txtUserTel.SetBackColor = System.Drawing.Color.White
        Me.txtUserTel.SetBackColorChange = True
        Me.txtUserTel.SetEnterToTabTF = False
        Me.txtUserTel.SetForeColor = System.Drawing.Color.Black
        Me.txtUserTel.SetInputAutoComma = False
        Me.txtUserTel.SetInputDecimalPoint = False
        Me.txtUserTel.SetInputMinus = False
        Me.txtUserTel.SetInputNumber = True
        Me.txtUserTel.SetInputPlus = False
        Me.txtUserTel.Size = New System.Drawing.Size(152, 23)
        Me.txtUserTel.TabIndex = 11
        Me.txtUserTel.TextDefault = ""
        '
        'btnMobileAuth
        '
        Me.btnMobileAuth.ForeColor = System.Drawing.Color.Black
        Me.btnMobileAuth.Location = New System.Drawing.Point(280, 224)
        Me.btnMobileAuth.Name = "btnMobileAuth"
        Me.btnMobileAuth.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Custom1
        Me.btnMobileAuth.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMobileAuth.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMobileAuth.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMobileAuth.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMobileAuth.SetFocusMark = True
        Me.btnMobileAuth.SetImageXGap = 0
        Me.btnMobileAuth.SetImageYGap = 0
        Me.btnMobileAuth.SetLeftRounding = True
        Me.btnMobileAuth.SetOnOff = True
        Me.btnMobileAuth.SetRightRounding = True
        Me.btnMobileAuth.SetSubTextMode = False
        Me.btnMobileAuth.SetXGap = 0
        Me.btnMobileAuth.SetYGap = 0
        Me.btnMobileAuth.Size = New System.Drawing.Size(104, 24)
        Me.btnMobileAuth.TabIndex = 16
        Me.btnMobileAuth.Text = "휴대폰 변경"
        Me.btnMobileAuth.UseVisualStyleBackColor = True
        '
        'cboUserDiv
        '
        Me.cboUserDiv.BackColor = System.Drawing.SystemColors.Window
        Me.cboUserDiv.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboUserDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUserDiv.fnSetDefaultTextColor = True
        Me.cboUserDiv.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboUserDiv.ItemHeight = 17
        Me.cboUserDiv.Location = New System.Drawing.Point(120, 257)
        Me.cboUserDiv.Name = "cboUserDiv"
        Me.cboUserDiv.Size = New System.Drawing.Size(152, 23)
        Me.cboUserDiv.TabIndex = 18
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label50.ForeColor = System.Drawing.Color.DimGray
        Me.Label50.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label50.Location = New System.Drawing.Point(8, 256)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(104, 24)
        Me.Label50.TabIndex = 17
        Me.Label50.Text = "업종 분류"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnUserPasswordChange
        '
        Me.btnUserPasswordChange.ForeColor = System.Drawing.Color.Black
        Me.btnUserPasswordChange.Location = New System.Drawing.Point(280, 128)
        Me.btnUserPasswordChange.Name = "btnUserPasswordChange"
        Me.btnUserPasswordChange.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Custom1
        Me.btnUserPasswordChange.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnUserPasswordChange.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnUserPasswordChange.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnUserPasswordChange.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnUserPasswordChange.SetFocusMark = True
        Me.btnUserPasswordChange.SetImageXGap = 0
        Me.btnUserPasswordChange.SetImageYGap = 0
        Me.btnUserPasswordChange.SetLeftRounding = True
        Me.btnUserPasswordChange.SetOnOff = True
        Me.btnUserPasswordChange.SetRightRounding = True
        Me.btnUserPasswordChange.SetSubTextMode = False
        Me.btnUserPasswordChange.SetXGap = 0
        Me.btnUserPasswordChange.SetYGap = 0
        Me.btnUserPasswordChange.Size = New System.Drawing.Size(104, 24)
        Me.btnUserPasswordChange.TabIndex = 9
        Me.btnUserPasswordChange.Text = "비밀번호 변경"
        Me.btnUserPasswordChange.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(8, 320)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 24)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "등록 일자"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRegDate
        '
        Me.txtRegDate.BackColor = System.Drawing.Color.White
        Me.txtRegDate.ForeColor = System.Drawing.Color.Black
        Me.txtRegDate.Location = New System.Drawing.Point(120, 321)
        Me.txtRegDate.MaxLength = 40
        Me.txtRegDate.Name = "txtRegDate"
        Me.txtRegDate.ReadOnly = True
        Me.txtRegDate.SetBackColor = System.Drawing.Color.White
        Me.txtRegDate.SetBackColorChange = True
        Me.txtRegDate.SetEnterToTabTF = False
        Me.txtRegDate.SetForeColor = System.Drawing.Color.Black
        Me.txtRegDate.SetInputAutoComma = False
        Me.txtRegDate.SetInputDecimalPoint = False
        Me.txtRegDate.SetInputMinus = False
        Me.txtRegDate.SetInputNumber = False
        Me.txtRegDate.SetInputPlus = False
        Me.txtRegDate.Size = New System.Drawing.Size(152, 23)
        Me.txtRegDate.TabIndex = 20
        Me.txtRegDate.TabStop = False
        Me.txtRegDate.TextDefault = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 224)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "휴대폰"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserMobile
        '
        Me.txtUserMobile.BackColor = System.Drawing.Color.White
        Me.txtUserMobile.ForeColor = System.Drawing.Color.Black
        Me.txtUserMobile.Location = New System.Drawing.Point(120, 225)
        Me.txtUserMobile.MaxLength = 40
        Me.txtUserMobile.Name = "txtUserMobile"
        Me.txtUserMobile.ReadOnly = True
        Me.txtUserMobile.SetBackColor = System.Drawing.Color.White
        Me.txtUserMobile.SetBackColorChange = True
        Me.txtUserMobile.SetEnterToTabTF = False
        Me.txtUserMobile.SetForeColor = System.Drawing.Color.Black
        Me.txtUserMobile.SetInputAutoComma = False
        Me.txtUserMobile.SetInputDecimalPoint = False
        Me.txtUserMobile.SetInputMinus = False
        Me.txtUserMobile.SetInputNumber = False
        Me.txtUserMobile.SetInputPlus = False
        Me.txtUserMobile.Size = New System.Drawing.Size(152, 23)
        Me.txtUserMobile.TabIndex = 15
        Me.txtUserMobile.TabStop = False
        Me.txtUserMobile.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "이름"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "비밀번호"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(8, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(680, 23)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "내 정보"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "아이디"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlCompanyInfo
        '
        Me.pnlCompanyInfo.Controls.Add(Me.txteSeroEmail)
        Me.pnlCompanyInfo.Controls.Add(Me.btnCompanyInfoModify)
        Me.pnlCompanyInfo.Controls.Add(Me.Label6)
        Me.pnlCompanyInfo.Controls.Add(Me.Label23)
        Me.pnlCompanyInfo.Controls.Add(Me.txtCompanyAddress)
        Me.pnlCompanyInfo.Controls.Add(Me.txtBusinessNum3)
        Me.pnlCompanyInfo.Controls.Add(Me.txtBusinessNum2)
        Me.pnlCompanyInfo.Controls.Add(Me.txtBusinessNum1)
        Me.pnlCompanyInfo.Controls.Add(Me.Label35)
        Me.pnlCompanyInfo.Controls.Add(Me.txtBusinessItem)
        Me.pnlCompanyInfo.Controls.Add(Me.Label42)
        Me.pnlCompanyInfo.Controls.Add(Me.txtBusinessType)
        Me.pnlCompanyInfo.Controls.Add(Me.Label44)
        Me.pnlCompanyInfo.Controls.Add(Me.txtOwnerName)
        Me.pnlCompanyInfo.Controls.Add(Me.Label45)
        Me.pnlCompanyInfo.Controls.Add(Me.txtCompanyTitle)
        Me.pnlCompanyInfo.Controls.Add(Me.Label46)
        Me.pnlCompanyInfo.Controls.Add(Me.Label47)
        Me.pnlCompanyInfo.Controls.Add(Me.Label48)
        Me.pnlCompanyInfo.fnSetDiameter = 0
        Me.pnlCompanyInfo.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlCompanyInfo.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlCompanyInfo.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlCompanyInfo.Location = New System.Drawing.Point(208, 8)
        Me.pnlCompanyInfo.Name = "pnlCompanyInfo"
        Me.pnlCompanyInfo.Size = New System.Drawing.Size(696, 496)
        Me.pnlCompanyInfo.TabIndex = 10
        Me.pnlCompanyInfo.Visible = False
        '
        'txteSeroEmail
        '
        Me.txteSeroEmail.BackColor = System.Drawing.Color.White
        Me.txteSeroEmail.ForeColor = System.Drawing.Color.Black
        Me.txteSeroEmail.Location = New System.Drawing.Point(120, 257)
        Me.txteSeroEmail.MaxLength = 40
        Me.txteSeroEmail.Name = "txteSeroEmail"
        Me.txteSeroEmail.ReadOnly = True
        Me.txteSeroEmail.SetBackColor = System.Drawing.Color.White
        Me.txteSeroEmail.SetBackColorChange = True
        Me.txteSeroEmail.SetEnterToTabTF = False
        Me.txteSeroEmail.SetForeColor = System.Drawing.Color.Black
        Me.txteSeroEmail.SetInputAutoComma = False
        Me.txteSeroEmail.SetInputDecimalPoint = False
        Me.txteSeroEmail.SetInputMinus = False
        Me.txteSeroEmail.SetInputNumber = False
        Me.txteSeroEmail.SetInputPlus = False
        Me.txteSeroEmail.Size = New System.Drawing.Size(224, 23)
        Me.txteSeroEmail.TabIndex = 59
        Me.txteSeroEmail.TabStop = False
        Me.txteSeroEmail.TextDefault = ""
        '
        'btnCompanyInfoModify
        '
        Me.btnCompanyInfoModify.ForeColor = System.Drawing.Color.Black
        Me.btnCompanyInfoModify.Location = New System.Drawing.Point(552, 64)
        Me.btnCompanyInfoModify.Name = "btnCompanyInfoModify"
        Me.btnCompanyInfoModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Custom1
        Me.btnCompanyInfoModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCompanyInfoModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCompanyInfoModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCompanyInfoModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCompanyInfoModify.SetFocusMark = True
        Me.btnCompanyInfoModify.SetImageXGap = 0
        Me.btnCompanyInfoModify.SetImageYGap = 0
        Me.btnCompanyInfoModify.SetLeftRounding = True
        Me.btnCompanyInfoModify.SetOnOff = True
        Me.btnCompanyInfoModify.SetRightRounding = True
        Me.btnCompanyInfoModify.SetSubTextMode = False
        Me.btnCompanyInfoModify.SetXGap = 0
        Me.btnCompanyInfoModify.SetYGap = 0
        Me.btnCompanyInfoModify.Size = New System.Drawing.Size(136, 24)
        Me.btnCompanyInfoModify.TabIndex = 58
        Me.btnCompanyInfoModify.Text = "사업자정보 변경"
        Me.btnCompanyInfoModify.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(8, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(680, 23)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "세금계산서 발행을 원할 경우 사업자등록정보를 정확히 입력하여 주시기 바랍니다."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label23.ForeColor = System.Drawing.Color.DimGray
        Me.Label23.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label23.Location = New System.Drawing.Point(8, 256)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(104, 24)
        Me.Label23.TabIndex = 16
        Me.Label23.Text = "이메일"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCompanyAddress
        '
        Me.txtCompanyAddress.BackColor = System.Drawing.Color.White
        Me.txtCompanyAddress.ForeColor = System.Drawing.Color.Black
        Me.txtCompanyAddress.Location = New System.Drawing.Point(120, 161)
        Me.txtCompanyAddress.MaxLength = 40
        Me.txtCompanyAddress.Name = "txtCompanyAddress"
        Me.txtCompanyAddress.ReadOnly = True
        Me.txtCompanyAddress.SetBackColor = System.Drawing.Color.White
        Me.txtCompanyAddress.SetBackColorChange = True
        Me.txtCompanyAddress.SetEnterToTabTF = False
        Me.txtCompanyAddress.SetForeColor = System.Drawing.Color.Black
        Me.txtCompanyAddress.SetInputAutoComma = False
        Me.txtCompanyAddress.SetInputDecimalPoint = False
        Me.txtCompanyAddress.SetInputMinus = False
        Me.txtCompanyAddress.SetInputNumber = False
        Me.txtCompanyAddress.SetInputPlus = False
        Me.txtCompanyAddress.Size = New System.Drawing.Size(568, 23)
        Me.txtCompanyAddress.TabIndex = 11
        Me.txtCompanyAddress.TextDefault = ""
        '
        'txtBusinessNum3
        '
        Me.txtBusinessNum3.BackColor = System.Drawing.Color.White
        Me.txtBusinessNum3.ForeColor = System.Drawing.Color.Black
        Me.txtBusinessNum3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBusinessNum3.Location = New System.Drawing.Point(248, 129)
        Me.txtBusinessNum3.MaxLength = 5
        Me.txtBusinessNum3.Name = "txtBusinessNum3"
        Me.txtBusinessNum3.ReadOnly = True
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
        Me.txtBusinessNum2.Location = New System.Drawing.Point(192, 129)
        Me.txtBusinessNum2.MaxLength = 2
        Me.txtBusinessNum2.Name = "txtBusinessNum2"
        Me.txtBusinessNum2.ReadOnly = True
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
        Me.txtBusinessNum1.Location = New System.Drawing.Point(120, 129)
        Me.txtBusinessNum1.MaxLength = 3
        Me.txtBusinessNum1.Name = "txtBusinessNum1"
        Me.txtBusinessNum1.ReadOnly = True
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
        Me.Label35.Location = New System.Drawing.Point(8, 224)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(104, 24)
        Me.Label35.TabIndex = 14
        Me.Label35.Text = "종목"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBusinessItem
        '
        Me.txtBusinessItem.BackColor = System.Drawing.Color.White
        Me.txtBusinessItem.ForeColor = System.Drawing.Color.Black
        Me.txtBusinessItem.Location = New System.Drawing.Point(120, 225)
        Me.txtBusinessItem.MaxLength = 40
        Me.txtBusinessItem.Name = "txtBusinessItem"
        Me.txtBusinessItem.ReadOnly = True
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
        Me.txtBusinessItem.TabIndex = 15
        Me.txtBusinessItem.TextDefault = ""
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label42.ForeColor = System.Drawing.Color.DimGray
        Me.Label42.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label42.Location = New System.Drawing.Point(8, 192)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(104, 24)
        Me.Label42.TabIndex = 12
        Me.Label42.Text = "업태"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBusinessType
        '
        Me.txtBusinessType.BackColor = System.Drawing.Color.White
        Me.txtBusinessType.ForeColor = System.Drawing.Color.Black
        Me.txtBusinessType.Location = New System.Drawing.Point(120, 193)
        Me.txtBusinessType.MaxLength = 40
        Me.txtBusinessType.Name = "txtBusinessType"
        Me.txtBusinessType.ReadOnly = True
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
        Me.txtBusinessType.TabIndex = 13
        Me.txtBusinessType.TextDefault = ""
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label44.ForeColor = System.Drawing.Color.DimGray
        Me.Label44.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label44.Location = New System.Drawing.Point(8, 160)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(104, 24)
        Me.Label44.TabIndex = 10
        Me.Label44.Text = "소재지"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOwnerName
        '
        Me.txtOwnerName.BackColor = System.Drawing.Color.White
        Me.txtOwnerName.ForeColor = System.Drawing.Color.Black
        Me.txtOwnerName.Location = New System.Drawing.Point(120, 97)
        Me.txtOwnerName.MaxLength = 40
        Me.txtOwnerName.Name = "txtOwnerName"
        Me.txtOwnerName.ReadOnly = True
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
        Me.Label45.Location = New System.Drawing.Point(8, 128)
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
        Me.txtCompanyTitle.Location = New System.Drawing.Point(120, 65)
        Me.txtCompanyTitle.MaxLength = 40
        Me.txtCompanyTitle.Name = "txtCompanyTitle"
        Me.txtCompanyTitle.ReadOnly = True
        Me.txtCompanyTitle.SetBackColor = System.Drawing.Color.White
        Me.txtCompanyTitle.SetBackColorChange = True
        Me.txtCompanyTitle.SetEnterToTabTF = False
        Me.txtCompanyTitle.SetForeColor = System.Drawing.Color.Black
        Me.txtCompanyTitle.SetInputAutoComma = False
        Me.txtCompanyTitle.SetInputDecimalPoint = False
        Me.txtCompanyTitle.SetInputMinus = False
        Me.txtCompanyTitle.SetInputNumber = False
        Me.txtCompanyTitle.SetInputPlus = False
        Me.txtCompanyTitle.Size = New System.Drawing.Size(424, 23)
        Me.txtCompanyTitle.TabIndex = 3
        Me.txtCompanyTitle.TextDefault = ""
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label46.ForeColor = System.Drawing.Color.DimGray
        Me.Label46.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label46.Location = New System.Drawing.Point(8, 96)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(104, 24)
        Me.Label46.TabIndex = 4
        Me.Label46.Text = "대표"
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
        Me.Label47.Size = New System.Drawing.Size(680, 23)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "사업자 정보"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label48.ForeColor = System.Drawing.Color.DimGray
        Me.Label48.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label48.Location = New System.Drawing.Point(8, 64)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(104, 24)
        Me.Label48.TabIndex = 2
        Me.Label48.Text = "상호"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlUserPayment
        '
        Me.pnlUserPayment.Controls.Add(Me.btnTranEstimate)
        Me.pnlUserPayment.Controls.Add(Me.btnPay)
        Me.pnlUserPayment.Controls.Add(Me.btnTranReceipt)
        Me.pnlUserPayment.Controls.Add(Me.btnReceipt)
        Me.pnlUserPayment.Controls.Add(Me.btnPgReceipt)
        Me.pnlUserPayment.Controls.Add(Me.lvPayment)
        Me.pnlUserPayment.Controls.Add(Me.Label11)
        Me.pnlUserPayment.Controls.Add(Me.Label12)
        Me.pnlUserPayment.fnSetDiameter = 0
        Me.pnlUserPayment.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlUserPayment.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlUserPayment.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlUserPayment.Location = New System.Drawing.Point(208, 8)
        Me.pnlUserPayment.Name = "pnlUserPayment"
        Me.pnlUserPayment.Size = New System.Drawing.Size(696, 496)
        Me.pnlUserPayment.TabIndex = 13
        Me.pnlUserPayment.Visible = False
        '
        'btnTranEstimate
        '
        Me.btnTranEstimate.ForeColor = System.Drawing.Color.Black
        Me.btnTranEstimate.Location = New System.Drawing.Point(456, 464)
        Me.btnTranEstimate.Name = "btnTranEstimate"
        Me.btnTranEstimate.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Custom1
        Me.btnTranEstimate.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnTranEstimate.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnTranEstimate.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnTranEstimate.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnTranEstimate.SetFocusMark = True
        Me.btnTranEstimate.SetImageXGap = 0
        Me.btnTranEstimate.SetImageYGap = 0
        Me.btnTranEstimate.SetLeftRounding = True
        Me.btnTranEstimate.SetOnOff = True
        Me.btnTranEstimate.SetRightRounding = True
        Me.btnTranEstimate.SetSubTextMode = False
        Me.btnTranEstimate.SetXGap = 0
        Me.btnTranEstimate.SetYGap = 0
        Me.btnTranEstimate.Size = New System.Drawing.Size(104, 24)
        Me.btnTranEstimate.TabIndex = 19
        Me.btnTranEstimate.Text = "견적서"
        Me.btnTranEstimate.UseVisualStyleBackColor = True
        '
        'btnPay
        '
        Me.btnPay.ForeColor = System.Drawing.Color.Black
        Me.btnPay.Location = New System.Drawing.Point(8, 464)
        Me.btnPay.Name = "btnPay"
        Me.btnPay.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Custom1
        Me.btnPay.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPay.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPay.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPay.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPay.SetFocusMark = True
        Me.btnPay.SetImageXGap = 0
        Me.btnPay.SetImageYGap = 0
        Me.btnPay.SetLeftRounding = True
        Me.btnPay.SetOnOff = True
        Me.btnPay.SetRightRounding = True
        Me.btnPay.SetSubTextMode = False
        Me.btnPay.SetXGap = 0
        Me.btnPay.SetYGap = 0
        Me.btnPay.Size = New System.Drawing.Size(104, 24)
        Me.btnPay.TabIndex = 13
        Me.btnPay.Text = "결제하기"
        Me.btnPay.UseVisualStyleBackColor = True
        '
        'btnTranReceipt
        '
        Me.btnTranReceipt.ForeColor = System.Drawing.Color.Black
        Me.btnTranReceipt.Location = New System.Drawing.Point(344, 464)
        Me.btnTranReceipt.Name = "btnTranReceipt"
        Me.btnTranReceipt.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Custom1
        Me.btnTranReceipt.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnTranReceipt.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnTranReceipt.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnTranReceipt.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnTranReceipt.SetFocusMark = True
        Me.btnTranReceipt.SetImageXGap = 0
        Me.btnTranReceipt.SetImageYGap = 0
        Me.btnTranReceipt.SetLeftRounding = True
        Me.btnTranReceipt.SetOnOff = True
        Me.btnTranReceipt.SetRightRounding = True
        Me.btnTranReceipt.SetSubTextMode = False
        Me.btnTranReceipt.SetXGap = 0
        Me.btnTranReceipt.SetYGap = 0
        Me.btnTranReceipt.Size = New System.Drawing.Size(104, 24)
        Me.btnTranReceipt.TabIndex = 8
        Me.btnTranReceipt.Text = "거래명세표"
        Me.btnTranReceipt.UseVisualStyleBackColor = True
        '
        'btnReceipt
        '
        Me.btnReceipt.ForeColor = System.Drawing.Color.Black
        Me.btnReceipt.Location = New System.Drawing.Point(232, 464)
        Me.btnReceipt.Name = "btnReceipt"
        Me.btnReceipt.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Custom1
        Me.btnReceipt.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnReceipt.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnReceipt.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnReceipt.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnReceipt.SetFocusMark = True
        Me.btnReceipt.SetImageXGap = 0
        Me.btnReceipt.SetImageYGap = 0
        Me.btnReceipt.SetLeftRounding = True
        Me.btnReceipt.SetOnOff = True
        Me.btnReceipt.SetRightRounding = True
        Me.btnReceipt.SetSubTextMode = False
        Me.btnReceipt.SetXGap = 0
        Me.btnReceipt.SetYGap = 0
        Me.btnReceipt.Size = New System.Drawing.Size(104, 24)
        Me.btnReceipt.TabIndex = 5
        Me.btnReceipt.Text = "구매영수증"
        Me.btnReceipt.UseVisualStyleBackColor = True
        '
        'btnPgReceipt
        '
        Me.btnPgReceipt.ForeColor = System.Drawing.Color.Black
        Me.btnPgReceipt.Location = New System.Drawing.Point(120, 464)
        Me.btnPgReceipt.Name = "btnPgReceipt"
        Me.btnPgReceipt.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Custom1
        Me.btnPgReceipt.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPgReceipt.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPgReceipt.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPgReceipt.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPgReceipt.SetFocusMark = True
        Me.btnPgReceipt.SetImageXGap = 0
        Me.btnPgReceipt.SetImageYGap = 0
        Me.btnPgReceipt.SetLeftRounding = True
        Me.btnPgReceipt.SetOnOff = True
        Me.btnPgReceipt.SetRightRounding = True
        Me.btnPgReceipt.SetSubTextMode = False
        Me.btnPgReceipt.SetXGap = 0
        Me.btnPgReceipt.SetYGap = 0
        Me.btnPgReceipt.Size = New System.Drawing.Size(104, 24)
        Me.btnPgReceipt.TabIndex = 4
        Me.btnPgReceipt.Text = "영수증"
        Me.btnPgReceipt.UseVisualStyleBackColor = True
        '
        'lvPayment
        '
        Me.lvPayment.AllowColumnReorder = True
        Me.lvPayment.AutoNoResult = False
        Me.lvPayment.AutoSort = True
        Me.lvPayment.AutoSortEndUpdate = True
        Me.lvPayment.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14, Me.ColumnHeader9, Me.ColumnHeader15, Me.ColumnHeader17, Me.ColumnHeader16, Me.ColumnHeader18, Me.ColumnHeader2, Me.ColumnHeader8})
        Me.lvPayment.fnSetColumnSizeSaveTF = True
        Me.lvPayment.fnSetCopyTF = True
        Me.lvPayment.fnSetDelTF = True
        Me.lvPayment.fnUseFilterTF = False
        Me.lvPayment.FullRowSelect = True
        Me.lvPayment.GridLines = True
        Me.lvPayment.HideSelection = False
        Me.lvPayment.Location = New System.Drawing.Point(8, 64)
        Me.lvPayment.MultiSelect = False
        Me.lvPayment.Name = "lvPayment"
        Me.lvPayment.Size = New System.Drawing.Size(680, 392)
        Me.lvPayment.TabIndex = 2
        Me.lvPayment.UseCompatibleStateImageBehavior = False
        Me.lvPayment.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "신청일자"
        Me.ColumnHeader14.Width = 100
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "구분"
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "신청금액"
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader15.Width = 80
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "입금자"
        Me.ColumnHeader17.Width = 80
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "결제상태"
        Me.ColumnHeader16.Width = 80
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "처리일자"
        Me.ColumnHeader18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader18.Width = 80
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "결제방법"
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "영수증"
        Me.ColumnHeader8.Width = 100
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Location = New System.Drawing.Point(8, 32)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(680, 23)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "문자 충전 등의 결제한 내역을 확인할 수 있습니다."
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Location = New System.Drawing.Point(8, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(680, 23)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "결제 내역"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSecurity
        '
        Me.pnlSecurity.Controls.Add(Me.RcCommentLabel13)
        Me.pnlSecurity.Controls.Add(Me.chkUnknownIpMobileTF)
        Me.pnlSecurity.Controls.Add(Me.Label62)
        Me.pnlSecurity.Controls.Add(Me.Label64)
        Me.pnlSecurity.Controls.Add(Me.Label65)
        Me.pnlSecurity.fnSetDiameter = 0
        Me.pnlSecurity.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlSecurity.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlSecurity.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlSecurity.Location = New System.Drawing.Point(208, 8)
        Me.pnlSecurity.Name = "pnlSecurity"
        Me.pnlSecurity.Size = New System.Drawing.Size(696, 496)
        Me.pnlSecurity.TabIndex = 44
        Me.pnlSecurity.Visible = False
        '
        'RcCommentLabel13
        '
        Me.RcCommentLabel13.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel13.fnSetText = "최근 3개월내 로그인한 이력이 없는 아이피 로그인시 인증합니다."
        Me.RcCommentLabel13.Location = New System.Drawing.Point(120, 96)
        Me.RcCommentLabel13.Name = "RcCommentLabel13"
        Me.RcCommentLabel13.Size = New System.Drawing.Size(568, 24)
        Me.RcCommentLabel13.TabIndex = 10
        '
        'chkUnknownIpMobileTF
        '
        Me.chkUnknownIpMobileTF.BackColor = System.Drawing.Color.Transparent
        Me.chkUnknownIpMobileTF.Checked = True
        Me.chkUnknownIpMobileTF.EventEnabled = True
        Me.chkUnknownIpMobileTF.fnGetText = "로그인한 이력이 없는 아이피 로그인시 모바일 인증"
        Me.chkUnknownIpMobileTF.Location = New System.Drawing.Point(120, 64)
        Me.chkUnknownIpMobileTF.Name = "chkUnknownIpMobileTF"
        Me.chkUnknownIpMobileTF.Size = New System.Drawing.Size(384, 24)
        Me.chkUnknownIpMobileTF.TabIndex = 9
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label62.ForeColor = System.Drawing.Color.DimGray
        Me.Label62.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label62.Location = New System.Drawing.Point(8, 64)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(104, 24)
        Me.Label62.TabIndex = 8
        Me.Label62.Text = "로그인 이력"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.DimGray
        Me.Label64.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label64.Location = New System.Drawing.Point(8, 32)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(680, 23)
        Me.Label64.TabIndex = 1
        Me.Label64.Text = "엔트로FIT을 더욱 안전하게 사용할 수 있습니다."
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label65.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label65.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label65.Location = New System.Drawing.Point(8, 8)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(680, 23)
        Me.Label65.TabIndex = 0
        Me.Label65.Text = "보안 설정"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmConfigMyPage
        '
        Me.ClientSize = New System.Drawing.Size(912, 544)
        Me.Controls.Add(Me.lvConfig)
        Me.Controls.Add(Me.pnlUserInfo)
        Me.Controls.Add(Me.pnlShopInfo)
        Me.Controls.Add(Me.pnlCompanyInfo)
        Me.Controls.Add(Me.pnlConfigAutoPush)
        Me.Controls.Add(Me.pnlSecurity)
        Me.Controls.Add(Me.pnlUserPayment)
        Me.DoubleBuffered = True
        Me.Name = "frmConfigMyPage"
        Me.Text = "마이 페이지"
        Me.Controls.SetChildIndex(Me.pnlUserPayment, 0)
        Me.Controls.SetChildIndex(Me.pnlSecurity, 0)
        Me.Controls.SetChildIndex(Me.pnlConfigAutoPush, 0)
        Me.Controls.SetChildIndex(Me.pnlCompanyInfo, 0)
        Me.Controls.SetChildIndex(Me.pnlShopInfo, 0)
        Me.Controls.SetChildIndex(Me.pnlUserInfo, 0)
        Me.Controls.SetChildIndex(Me.lvConfig, 0)
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.Controls.SetChildIndex(Me.btnOk, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlShopInfo.ResumeLayout(False)
        Me.pnlShopInfo.PerformLayout()
        Me.pnlConfigAutoPush.ResumeLayout(False)
        Me.pnlUserInfo.ResumeLayout(False)
        Me.pnlUserInfo.PerformLayout()
        Me.pnlCompanyInfo.ResumeLayout(False)
        Me.pnlCompanyInfo.PerformLayout()
        Me.pnlUserPayment.ResumeLayout(False)
        Me.pnlSecurity.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
