<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigCatalog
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigCatalog))
        Me.imgConfigType = New System.Windows.Forms.ImageList(Me.components)
        Me.lvConfig = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pnlAppBackground = New RiverControl.RiverPanel()
        Me.btnBackImgDown = New RiverControl.RiverButton()
        Me.btnBackImgUp = New RiverControl.RiverButton()
        Me.btnBackImgRemove = New RiverControl.RiverButton()
        Me.btnBackImgModify = New RiverControl.RiverButton()
        Me.lvBackImg = New RiverControl.RiverLsitView()
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnBackImgAdd = New RiverControl.RiverButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.pnlAgreement = New RiverControl.RiverPanel()
        Me.chkUseEditAgreementTF = New RiverControl.rcCheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtPolicy = New RiverControl.RiverTextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtAgreement = New RiverControl.RiverTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnVitaminAppCatalogView = New RiverControl.RiverButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.pnlKtHelp = New System.Windows.Forms.Panel()
        Me.txtServerHelp = New System.Windows.Forms.Label()
        Me.pnlMemberSign = New RiverControl.RiverPanel()
        Me.RiverPanel2 = New RiverControl.RiverPanel()
        Me.pnlSignImage = New System.Windows.Forms.Panel()
        Me.lblWatermark = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lvMember = New RiverControl.RiverLsitView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkMemRegNotifyAlarmTF = New RiverControl.rcCheckBox()
        Me.RcCommentLabel4 = New RiverControl.rcCommentLabel()
        Me.chkMemRegNotifyTF = New RiverControl.rcCheckBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAppBackground.SuspendLayout()
        Me.pnlAgreement.SuspendLayout()
        Me.pnlKtHelp.SuspendLayout()
        Me.pnlMemberSign.SuspendLayout()
        Me.RiverPanel2.SuspendLayout()
        Me.pnlSignImage.SuspendLayout()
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
        Me.pnlMain.Controls.Add(Me.chkMemRegNotifyAlarmTF)
        Me.pnlMain.Controls.Add(Me.RcCommentLabel4)
        Me.pnlMain.Controls.Add(Me.chkMemRegNotifyTF)
        Me.pnlMain.Controls.Add(Me.Label33)
        Me.pnlMain.Controls.Add(Me.pnlKtHelp)
        Me.pnlMain.Controls.Add(Me.Label8)
        Me.pnlMain.Controls.Add(Me.Label26)
        Me.pnlMain.Controls.Add(Me.btnVitaminAppCatalogView)
        Me.pnlMain.Location = New System.Drawing.Point(208, 8)
        Me.pnlMain.Size = New System.Drawing.Size(696, 496)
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
        Me.lvConfig.TabIndex = 11
        Me.lvConfig.UseCompatibleStateImageBehavior = False
        Me.lvConfig.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "설정"
        Me.ColumnHeader1.Width = 144
        '
        'pnlAppBackground
        '
        Me.pnlAppBackground.Controls.Add(Me.btnBackImgDown)
        Me.pnlAppBackground.Controls.Add(Me.btnBackImgUp)
        Me.pnlAppBackground.Controls.Add(Me.btnBackImgRemove)
        Me.pnlAppBackground.Controls.Add(Me.btnBackImgModify)
        Me.pnlAppBackground.Controls.Add(Me.lvBackImg)
        Me.pnlAppBackground.Controls.Add(Me.btnBackImgAdd)
        Me.pnlAppBackground.Controls.Add(Me.Label5)
        Me.pnlAppBackground.Controls.Add(Me.Label13)
        Me.pnlAppBackground.fnSetDiameter = 0
        Me.pnlAppBackground.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlAppBackground.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlAppBackground.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlAppBackground.Location = New System.Drawing.Point(208, 8)
        Me.pnlAppBackground.Name = "pnlAppBackground"
        Me.pnlAppBackground.Size = New System.Drawing.Size(696, 496)
        Me.pnlAppBackground.TabIndex = 12
        Me.pnlAppBackground.Visible = False
        '
        'btnBackImgDown
        '
        Me.btnBackImgDown.ForeColor = System.Drawing.Color.Black
        Me.btnBackImgDown.Image = My.Resources.Resources.arrow_down
        Me.btnBackImgDown.Location = New System.Drawing.Point(656, 464)
        Me.btnBackImgDown.Name = "btnBackImgDown"
        Me.btnBackImgDown.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Flat
        Me.btnBackImgDown.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBackImgDown.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBackImgDown.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBackImgDown.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBackImgDown.SetFocusMark = True
        Me.btnBackImgDown.SetImageXGap = 0
        Me.btnBackImgDown.SetImageYGap = 0
        Me.btnBackImgDown.SetLeftRounding = True
        Me.btnBackImgDown.SetOnOff = True
        Me.btnBackImgDown.SetRightRounding = True
        Me.btnBackImgDown.SetSubTextMode = False
        Me.btnBackImgDown.SetXGap = 0
        Me.btnBackImgDown.SetYGap = 0
        Me.btnBackImgDown.Size = New System.Drawing.Size(32, 24)
        Me.btnBackImgDown.TabIndex = 7
        Me.btnBackImgDown.Text = " "
        Me.btnBackImgDown.UseVisualStyleBackColor = True
        '
        'btnBackImgUp
        '
        Me.btnBackImgUp.ForeColor = System.Drawing.Color.Black
        Me.btnBackImgUp.Image = My.Resources.Resources.arrow_up
        Me.btnBackImgUp.Location = New System.Drawing.Point(616, 464)
        Me.btnBackImgUp.Name = "btnBackImgUp"
        Me.btnBackImgUp.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Flat
        Me.btnBackImgUp.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBackImgUp.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBackImgUp.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBackImgUp.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBackImgUp.SetFocusMark = True
        Me.btnBackImgUp.SetImageXGap = 0
        Me.btnBackImgUp.SetImageYGap = 0
        Me.btnBackImgUp.SetLeftRounding = True
        Me.btnBackImgUp.SetOnOff = True
        Me.btnBackImgUp.SetRightRounding = True
        Me.btnBackImgUp.SetSubTextMode = False
        Me.btnBackImgUp.SetXGap = 0
        Me.btnBackImgUp.SetYGap = 0
        Me.btnBackImgUp.Size = New System.Drawing.Size(32, 24)
        Me.btnBackImgUp.TabIndex = 6
        Me.btnBackImgUp.Text = " "
        Me.btnBackImgUp.UseVisualStyleBackColor = True
        '
        'btnBackImgRemove
        '
        Me.btnBackImgRemove.ForeColor = System.Drawing.Color.Black
        Me.btnBackImgRemove.Location = New System.Drawing.Point(216, 464)
        Me.btnBackImgRemove.Name = "btnBackImgRemove"
        Me.btnBackImgRemove.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Flat
        Me.btnBackImgRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBackImgRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBackImgRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBackImgRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBackImgRemove.SetFocusMark = True
        Me.btnBackImgRemove.SetImageXGap = 0
        Me.btnBackImgRemove.SetImageYGap = 0
        Me.btnBackImgRemove.SetLeftRounding = True
        Me.btnBackImgRemove.SetOnOff = True
        Me.btnBackImgRemove.SetRightRounding = True
        Me.btnBackImgRemove.SetSubTextMode = False
        Me.btnBackImgRemove.SetXGap = 0
        Me.btnBackImgRemove.SetYGap = 0
        Me.btnBackImgRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnBackImgRemove.TabIndex = 5
        Me.btnBackImgRemove.Text = "삭제"
        Me.btnBackImgRemove.UseVisualStyleBackColor = True
        '
        'btnBackImgModify
        '
        Me.btnBackImgModify.ForeColor = System.Drawing.Color.Black
        Me.btnBackImgModify.Location = New System.Drawing.Point(120, 464)
        Me.btnBackImgModify.Name = "btnBackImgModify"
        Me.btnBackImgModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Flat
        Me.btnBackImgModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBackImgModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBackImgModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBackImgModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBackImgModify.SetFocusMark = True
        Me.btnBackImgModify.SetImageXGap = 0
        Me.btnBackImgModify.SetImageYGap = 0
        Me.btnBackImgModify.SetLeftRounding = True
        Me.btnBackImgModify.SetOnOff = True
        Me.btnBackImgModify.SetRightRounding = True
        Me.btnBackImgModify.SetSubTextMode = False
        Me.btnBackImgModify.SetXGap = 0
        Me.btnBackImgModify.SetYGap = 0
        Me.btnBackImgModify.Size = New System.Drawing.Size(88, 24)
        Me.btnBackImgModify.TabIndex = 4
        Me.btnBackImgModify.Text = "수정"
        Me.btnBackImgModify.UseVisualStyleBackColor = True
        '
        'lvBackImg
        '
        Me.lvBackImg.AllowColumnReorder = True
        Me.lvBackImg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvBackImg.AutoNoResult = False
        Me.lvBackImg.AutoSort = True
        Me.lvBackImg.AutoSortEndUpdate = True
        Me.lvBackImg.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14, Me.ColumnHeader2})
        Me.lvBackImg.fnSetColumnSizeSaveTF = True
        Me.lvBackImg.fnSetCopyTF = True
        Me.lvBackImg.fnSetDelTF = True
        Me.lvBackImg.fnUseFilterTF = False
        Me.lvBackImg.FullRowSelect = True
        Me.lvBackImg.GridLines = True
        Me.lvBackImg.HideSelection = False
        Me.lvBackImg.Location = New System.Drawing.Point(8, 64)
        Me.lvBackImg.MultiSelect = False
        Me.lvBackImg.Name = "lvBackImg"
        Me.lvBackImg.Size = New System.Drawing.Size(680, 392)
        Me.lvBackImg.TabIndex = 2
        Me.lvBackImg.UseCompatibleStateImageBehavior = False
        Me.lvBackImg.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "배경 제목"
        Me.ColumnHeader14.Width = 150
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "표시 여부"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 80
        '
        'btnBackImgAdd
        '
        Me.btnBackImgAdd.ForeColor = System.Drawing.Color.Black
        Me.btnBackImgAdd.Location = New System.Drawing.Point(8, 464)
        Me.btnBackImgAdd.Name = "btnBackImgAdd"
        Me.btnBackImgAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Flat
        Me.btnBackImgAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBackImgAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBackImgAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBackImgAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBackImgAdd.SetFocusMark = True
        Me.btnBackImgAdd.SetImageXGap = 0
        Me.btnBackImgAdd.SetImageYGap = 0
        Me.btnBackImgAdd.SetLeftRounding = True
        Me.btnBackImgAdd.SetOnOff = True
        Me.btnBackImgAdd.SetRightRounding = True
        Me.btnBackImgAdd.SetSubTextMode = False
        Me.btnBackImgAdd.SetXGap = 0
        Me.btnBackImgAdd.SetYGap = 0
        Me.btnBackImgAdd.Size = New System.Drawing.Size(104, 24)
        Me.btnBackImgAdd.TabIndex = 3
        Me.btnBackImgAdd.Text = "배경화면 등록"
        Me.btnBackImgAdd.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(680, 23)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "엔트로FIT 카다로그앱의 대기 화면에 표시될 이미지를 등록 관리합니다."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(8, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(680, 23)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "배경화면"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlAgreement
        '
        Me.pnlAgreement.Controls.Add(Me.chkUseEditAgreementTF)
        Me.pnlAgreement.Controls.Add(Me.Label18)
        Me.pnlAgreement.Controls.Add(Me.txtPolicy)
        Me.pnlAgreement.Controls.Add(Me.Label16)
        Me.pnlAgreement.Controls.Add(Me.txtAgreement)
        Me.pnlAgreement.Controls.Add(Me.Label11)
        Me.pnlAgreement.Controls.Add(Me.Label12)
        Me.pnlAgreement.Controls.Add(Me.Label15)
        Me.pnlAgreement.fnSetDiameter = 0
        Me.pnlAgreement.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlAgreement.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlAgreement.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlAgreement.Location = New System.Drawing.Point(208, 8)
        Me.pnlAgreement.Name = "pnlAgreement"
        Me.pnlAgreement.Size = New System.Drawing.Size(696, 496)
        Me.pnlAgreement.TabIndex = 48
        Me.pnlAgreement.Visible = False
        '
        'chkUseEditAgreementTF
        '
        Me.chkUseEditAgreementTF.BackColor = System.Drawing.Color.Transparent
        Me.chkUseEditAgreementTF.Checked = False
        Me.chkUseEditAgreementTF.EventEnabled = True
        Me.chkUseEditAgreementTF.fnGetText = "개별 약관으로 편집합니다."
        Me.chkUseEditAgreementTF.Location = New System.Drawing.Point(128, 64)
        Me.chkUseEditAgreementTF.Name = "chkUseEditAgreementTF"
        Me.chkUseEditAgreementTF.Size = New System.Drawing.Size(208, 24)
        Me.chkUseEditAgreementTF.TabIndex = 26
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label18.ForeColor = System.Drawing.Color.DimGray
        Me.Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label18.Location = New System.Drawing.Point(8, 64)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(112, 24)
        Me.Label18.TabIndex = 25
        Me.Label18.Text = "내용 편집"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPolicy
        '
        Me.txtPolicy.AcceptsReturn = True
        Me.txtPolicy.BackColor = System.Drawing.Color.White
        Me.txtPolicy.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPolicy.ForeColor = System.Drawing.Color.Black
        Me.txtPolicy.Location = New System.Drawing.Point(128, 296)
        Me.txtPolicy.MaxLength = 4000
        Me.txtPolicy.Multiline = True
        Me.txtPolicy.Name = "txtPolicy"
        Me.txtPolicy.ReadOnly = True
        Me.txtPolicy.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPolicy.SetBackColor = System.Drawing.Color.White
        Me.txtPolicy.SetBackColorChange = True
        Me.txtPolicy.SetEnterToTabTF = False
        Me.txtPolicy.SetForeColor = System.Drawing.Color.Black
        Me.txtPolicy.SetInputAutoComma = True
        Me.txtPolicy.SetInputDecimalPoint = False
        Me.txtPolicy.SetInputMinus = False
        Me.txtPolicy.SetInputNumber = False
        Me.txtPolicy.SetInputPlus = False
        Me.txtPolicy.Size = New System.Drawing.Size(560, 192)
        Me.txtPolicy.TabIndex = 24
        Me.txtPolicy.TextDefault = ""
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label16.ForeColor = System.Drawing.Color.DimGray
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Location = New System.Drawing.Point(8, 296)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(112, 24)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = "개인정보"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAgreement
        '
        Me.txtAgreement.AcceptsReturn = True
        Me.txtAgreement.BackColor = System.Drawing.Color.White
        Me.txtAgreement.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtAgreement.ForeColor = System.Drawing.Color.Black
        Me.txtAgreement.Location = New System.Drawing.Point(128, 96)
        Me.txtAgreement.MaxLength = 4000
        Me.txtAgreement.Multiline = True
        Me.txtAgreement.Name = "txtAgreement"
        Me.txtAgreement.ReadOnly = True
        Me.txtAgreement.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAgreement.SetBackColor = System.Drawing.Color.White
        Me.txtAgreement.SetBackColorChange = True
        Me.txtAgreement.SetEnterToTabTF = False
        Me.txtAgreement.SetForeColor = System.Drawing.Color.Black
        Me.txtAgreement.SetInputAutoComma = True
        Me.txtAgreement.SetInputDecimalPoint = False
        Me.txtAgreement.SetInputMinus = False
        Me.txtAgreement.SetInputNumber = False
        Me.txtAgreement.SetInputPlus = False
        Me.txtAgreement.Size = New System.Drawing.Size(560, 192)
        Me.txtAgreement.TabIndex = 22
        Me.txtAgreement.TextDefault = ""
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Location = New System.Drawing.Point(8, 96)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(112, 24)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "이용약관"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Location = New System.Drawing.Point(8, 32)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(680, 23)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "메시지를 통합 회원 가입시 보여줄 회원 약관입니다."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label15.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Location = New System.Drawing.Point(8, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(680, 23)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "이용 약관"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnVitaminAppCatalogView
        '
        Me.btnVitaminAppCatalogView.ForeColor = System.Drawing.Color.Black
        Me.btnVitaminAppCatalogView.Location = New System.Drawing.Point(488, 464)
        Me.btnVitaminAppCatalogView.Name = "btnVitaminAppCatalogView"
        Me.btnVitaminAppCatalogView.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Flat
        Me.btnVitaminAppCatalogView.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnVitaminAppCatalogView.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnVitaminAppCatalogView.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnVitaminAppCatalogView.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnVitaminAppCatalogView.SetFocusMark = True
        Me.btnVitaminAppCatalogView.SetImageXGap = 0
        Me.btnVitaminAppCatalogView.SetImageYGap = 0
        Me.btnVitaminAppCatalogView.SetLeftRounding = True
        Me.btnVitaminAppCatalogView.SetOnOff = True
        Me.btnVitaminAppCatalogView.SetRightRounding = True
        Me.btnVitaminAppCatalogView.SetSubTextMode = False
        Me.btnVitaminAppCatalogView.SetXGap = 0
        Me.btnVitaminAppCatalogView.SetYGap = 0
        Me.btnVitaminAppCatalogView.Size = New System.Drawing.Size(200, 24)
        Me.btnVitaminAppCatalogView.TabIndex = 8
        Me.btnVitaminAppCatalogView.Text = "엔트로FIT카다로그 바로가기"
        Me.btnVitaminAppCatalogView.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(8, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(680, 23)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "엔트로FIT카다로그 앱의 작동에 관련한 기본 설정입니다."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label26.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label26.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label26.Location = New System.Drawing.Point(8, 8)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(680, 23)
        Me.Label26.TabIndex = 9
        Me.Label26.Text = "기본 설정"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlKtHelp
        '
        Me.pnlKtHelp.BackColor = System.Drawing.Color.DimGray
        Me.pnlKtHelp.Controls.Add(Me.txtServerHelp)
        Me.pnlKtHelp.Location = New System.Drawing.Point(8, 64)
        Me.pnlKtHelp.Name = "pnlKtHelp"
        Me.pnlKtHelp.Size = New System.Drawing.Size(680, 80)
        Me.pnlKtHelp.TabIndex = 11
        '
        'txtServerHelp
        '
        Me.txtServerHelp.BackColor = System.Drawing.Color.Transparent
        Me.txtServerHelp.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.txtServerHelp.ForeColor = System.Drawing.Color.Gold
        Me.txtServerHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtServerHelp.Location = New System.Drawing.Point(8, 8)
        Me.txtServerHelp.Name = "txtServerHelp"
        Me.txtServerHelp.Size = New System.Drawing.Size(664, 64)
        Me.txtServerHelp.TabIndex = 0
        Me.txtServerHelp.Text = "엔트로FIT카다로그는 회원 가입시 수기 회원 카드를 작성하던걸 대신하여, 고객이 태블릿으로 이용약관을 확인하고 " & _
    "자신의 정보를 직접 입력하여 회원 등록을 할 수 있는 앱입니다."
        '
        'pnlMemberSign
        '
        Me.pnlMemberSign.Controls.Add(Me.RiverPanel2)
        Me.pnlMemberSign.Controls.Add(Me.lvMember)
        Me.pnlMemberSign.Controls.Add(Me.Label1)
        Me.pnlMemberSign.Controls.Add(Me.Label2)
        Me.pnlMemberSign.fnSetDiameter = 0
        Me.pnlMemberSign.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlMemberSign.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlMemberSign.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlMemberSign.Location = New System.Drawing.Point(208, 8)
        Me.pnlMemberSign.Name = "pnlMemberSign"
        Me.pnlMemberSign.Size = New System.Drawing.Size(696, 496)
        Me.pnlMemberSign.TabIndex = 49
        Me.pnlMemberSign.Visible = False
        '
        'RiverPanel2
        '
        Me.RiverPanel2.Controls.Add(Me.pnlSignImage)
        Me.RiverPanel2.Controls.Add(Me.Label3)
        Me.RiverPanel2.fnSetDiameter = 0
        Me.RiverPanel2.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel2.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel2.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel2.Location = New System.Drawing.Point(432, 64)
        Me.RiverPanel2.Name = "RiverPanel2"
        Me.RiverPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel2.Size = New System.Drawing.Size(256, 424)
        Me.RiverPanel2.TabIndex = 50
        '
        'pnlSignImage
        '
        Me.pnlSignImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pnlSignImage.Controls.Add(Me.lblWatermark)
        Me.pnlSignImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSignImage.Location = New System.Drawing.Point(1, 40)
        Me.pnlSignImage.Name = "pnlSignImage"
        Me.pnlSignImage.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlSignImage.Size = New System.Drawing.Size(254, 383)
        Me.pnlSignImage.TabIndex = 0
        '
        'lblWatermark
        '
        Me.lblWatermark.BackColor = System.Drawing.Color.Transparent
        Me.lblWatermark.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblWatermark.ForeColor = System.Drawing.Color.DimGray
        Me.lblWatermark.Image = CType(resources.GetObject("lblWatermark.Image"), System.Drawing.Image)
        Me.lblWatermark.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblWatermark.Location = New System.Drawing.Point(8, 8)
        Me.lblWatermark.Name = "lblWatermark"
        Me.lblWatermark.Size = New System.Drawing.Size(240, 368)
        Me.lblWatermark.TabIndex = 3
        Me.lblWatermark.Text = " "
        Me.lblWatermark.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(1, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(254, 39)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = " 전자서명 이미지"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvMember
        '
        Me.lvMember.AllowColumnReorder = True
        Me.lvMember.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvMember.AutoNoResult = False
        Me.lvMember.AutoSort = True
        Me.lvMember.AutoSortEndUpdate = True
        Me.lvMember.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.lvMember.fnSetColumnSizeSaveTF = True
        Me.lvMember.fnSetCopyTF = True
        Me.lvMember.fnSetDelTF = True
        Me.lvMember.fnUseFilterTF = False
        Me.lvMember.FullRowSelect = True
        Me.lvMember.GridLines = True
        Me.lvMember.HideSelection = False
        Me.lvMember.Location = New System.Drawing.Point(8, 64)
        Me.lvMember.MultiSelect = False
        Me.lvMember.Name = "lvMember"
        Me.lvMember.Size = New System.Drawing.Size(416, 424)
        Me.lvMember.TabIndex = 2
        Me.lvMember.UseCompatibleStateImageBehavior = False
        Me.lvMember.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "회원번호"
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "이름"
        Me.ColumnHeader4.Width = 80
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "휴대폰"
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "등록일자"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 80
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(680, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "엔트로FIT카다로그로 등록한 회원의 서명을 관리합니다."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(680, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "회원서명 관리"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkMemRegNotifyAlarmTF
        '
        Me.chkMemRegNotifyAlarmTF.BackColor = System.Drawing.Color.Transparent
        Me.chkMemRegNotifyAlarmTF.Checked = False
        Me.chkMemRegNotifyAlarmTF.EventEnabled = True
        Me.chkMemRegNotifyAlarmTF.fnGetText = "팝업 시 알림음 출력"
        Me.chkMemRegNotifyAlarmTF.Location = New System.Drawing.Point(120, 184)
        Me.chkMemRegNotifyAlarmTF.Name = "chkMemRegNotifyAlarmTF"
        Me.chkMemRegNotifyAlarmTF.Size = New System.Drawing.Size(272, 24)
        Me.chkMemRegNotifyAlarmTF.TabIndex = 80
        '
        'RcCommentLabel4
        '
        Me.RcCommentLabel4.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel4.fnSetText = "카다로그앱에서 회원이 등록되면 PC에서 알림을 표시합니다. 재시작 후 적용됩니다."
        Me.RcCommentLabel4.Location = New System.Drawing.Point(120, 216)
        Me.RcCommentLabel4.Name = "RcCommentLabel4"
        Me.RcCommentLabel4.Size = New System.Drawing.Size(568, 24)
        Me.RcCommentLabel4.TabIndex = 79
        '
        'chkMemRegNotifyTF
        '
        Me.chkMemRegNotifyTF.BackColor = System.Drawing.Color.Transparent
        Me.chkMemRegNotifyTF.Checked = True
        Me.chkMemRegNotifyTF.EventEnabled = True
        Me.chkMemRegNotifyTF.fnGetText = "카다로그앱 등록 팝업 알림"
        Me.chkMemRegNotifyTF.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkMemRegNotifyTF.Location = New System.Drawing.Point(120, 152)
        Me.chkMemRegNotifyTF.Name = "chkMemRegNotifyTF"
        Me.chkMemRegNotifyTF.Size = New System.Drawing.Size(272, 24)
        Me.chkMemRegNotifyTF.TabIndex = 78
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label33.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.DimGray
        Me.Label33.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label33.Location = New System.Drawing.Point(8, 152)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(104, 24)
        Me.Label33.TabIndex = 77
        Me.Label33.Text = "알림"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmConfigCatalog
        '
        Me.ClientSize = New System.Drawing.Size(912, 544)
        Me.Controls.Add(Me.lvConfig)
        Me.Controls.Add(Me.pnlAgreement)
        Me.Controls.Add(Me.pnlMemberSign)
        Me.Controls.Add(Me.pnlAppBackground)
        Me.DoubleBuffered = True
        Me.Name = "frmConfigCatalog"
        Me.Text = "카다로그 설정"
        Me.Controls.SetChildIndex(Me.pnlAppBackground, 0)
        Me.Controls.SetChildIndex(Me.pnlMemberSign, 0)
        Me.Controls.SetChildIndex(Me.pnlAgreement, 0)
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.Controls.SetChildIndex(Me.btnOk, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.lvConfig, 0)
        Me.pnlMain.ResumeLayout(False)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAppBackground.ResumeLayout(False)
        Me.pnlAgreement.ResumeLayout(False)
        Me.pnlAgreement.PerformLayout()
        Me.pnlKtHelp.ResumeLayout(False)
        Me.pnlMemberSign.ResumeLayout(False)
        Me.RiverPanel2.ResumeLayout(False)
        Me.pnlSignImage.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imgConfigType As System.Windows.Forms.ImageList
    Friend WithEvents lvConfig As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents pnlAppBackground As RiverControl.RiverPanel
    Friend WithEvents btnBackImgDown As RiverControl.RiverButton
    Friend WithEvents btnBackImgUp As RiverControl.RiverButton
    Friend WithEvents btnBackImgRemove As RiverControl.RiverButton
    Friend WithEvents btnBackImgModify As RiverControl.RiverButton
    Friend WithEvents lvBackImg As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnBackImgAdd As RiverControl.RiverButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents pnlAgreement As RiverControl.RiverPanel
    Friend WithEvents chkUseEditAgreementTF As RiverControl.rcCheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtPolicy As RiverControl.RiverTextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtAgreement As RiverControl.RiverTextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnVitaminAppCatalogView As RiverControl.RiverButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents pnlKtHelp As System.Windows.Forms.Panel
    Friend WithEvents txtServerHelp As System.Windows.Forms.Label
    Friend WithEvents pnlMemberSign As RiverControl.RiverPanel
    Friend WithEvents lvMember As RiverControl.RiverLsitView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RiverPanel2 As RiverControl.RiverPanel
    Friend WithEvents pnlSignImage As System.Windows.Forms.Panel
    Friend WithEvents lblWatermark As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkMemRegNotifyAlarmTF As RiverControl.rcCheckBox
    Friend WithEvents RcCommentLabel4 As RiverControl.rcCommentLabel
    Friend WithEvents chkMemRegNotifyTF As RiverControl.rcCheckBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
End Class
