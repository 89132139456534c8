Partial Class frmConfigBasic
    Inherits frm00ShowDialog

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim btnCoachDivUp As RiverControl.RiverButton
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigBasic))
        Me.lvConfig = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgConfigType = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlLockerList = New RiverControl.RiverPanel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnLockerDown = New RiverControl.RiverButton()
        Me.btnLockerUp = New RiverControl.RiverButton()
        Me.btnLockerRemove = New RiverControl.RiverButton()
        Me.btnLockerModify = New RiverControl.RiverButton()
        Me.lvLocker = New RiverControl.RiverLsitView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnLockerAdd = New RiverControl.RiverButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.pnlProductList = New RiverControl.RiverPanel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnProductGroupOrderDown = New RiverControl.RiverButton()
        Me.btnProductGroupOrderUp = New RiverControl.RiverButton()
        Me.btnProductGroupRemove = New RiverControl.RiverButton()
        Me.btnProductGroupModify = New RiverControl.RiverButton()
        Me.btnProductGroupAdd = New RiverControl.RiverButton()
        Me.lvProductGroup = New RiverControl.RiverLsitView()
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnProductOrderDown = New RiverControl.RiverButton()
        Me.btnProductOrderUp = New RiverControl.RiverButton()
        Me.btnProductRemove = New RiverControl.RiverButton()
        Me.btnProductModify = New RiverControl.RiverButton()
        Me.lvProduct = New RiverControl.RiverLsitView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnProductAdd = New RiverControl.RiverButton()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.pnlGroupList = New RiverControl.RiverPanel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnGroupDown = New RiverControl.RiverButton()
        Me.btnGroupUp = New RiverControl.RiverButton()
        Me.btnLevelRemove = New RiverControl.RiverButton()
        Me.btnGroupModify = New RiverControl.RiverButton()
        Me.lvGroup = New RiverControl.RiverLsitView()
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnGroupAdd = New RiverControl.RiverButton()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.pnlBankList = New RiverControl.RiverPanel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnBankOrderDown = New RiverControl.RiverButton()
        Me.btnBankOrderUp = New RiverControl.RiverButton()
        Me.btnBankRemove = New RiverControl.RiverButton()
        Me.btnBankModify = New RiverControl.RiverButton()
        Me.lvBank = New RiverControl.RiverLsitView()
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnBankAdd = New RiverControl.RiverButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlWearList = New RiverControl.RiverPanel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnWearDown = New RiverControl.RiverButton()
        Me.btnWearUp = New RiverControl.RiverButton()
        Me.btnWearRemove = New RiverControl.RiverButton()
        Me.btnWearModify = New RiverControl.RiverButton()
        Me.lvWear = New RiverControl.RiverLsitView()
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnWearAdd = New RiverControl.RiverButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlDiscountList = New RiverControl.RiverPanel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnDiscountRemove = New RiverControl.RiverButton()
        Me.btnDiscountModify = New RiverControl.RiverButton()
        Me.lvDiscount = New RiverControl.RiverLsitView()
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnDiscountAdd = New RiverControl.RiverButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pnlRegReasonList = New RiverControl.RiverPanel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnRegReasonDown = New RiverControl.RiverButton()
        Me.btnRegReasonUp = New RiverControl.RiverButton()
        Me.btnRegReasonRemove = New RiverControl.RiverButton()
        Me.btnRegReasonModify = New RiverControl.RiverButton()
        Me.lvRegReason = New RiverControl.RiverLsitView()
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnRegReasonAdd = New RiverControl.RiverButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pnlAdverChannelList = New RiverControl.RiverPanel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnAdverChannelDown = New RiverControl.RiverButton()
        Me.btnAdverChannelUp = New RiverControl.RiverButton()
        Me.btnAdverChannelRemove = New RiverControl.RiverButton()
        Me.btnAdverChannelModify = New RiverControl.RiverButton()
        Me.lvAdverChannel = New RiverControl.RiverLsitView()
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnAdverChannelAdd = New RiverControl.RiverButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pnlCoachTemp = New RiverControl.RiverPanel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lvCoachTemp = New RiverControl.RiverLsitView()
        Me.ColumnHeader51 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader52 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader53 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader54 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnCoachDivDown = New RiverControl.RiverButton()
        Me.btnCoachDivRemove = New RiverControl.RiverButton()
        Me.btnCoachDivModify = New RiverControl.RiverButton()
        Me.btnCoachDivAdd = New RiverControl.RiverButton()
        Me.lvCoachDiv = New RiverControl.RiverLsitView()
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnCoachTempRemove = New RiverControl.RiverButton()
        Me.btnCoachTempModify = New RiverControl.RiverButton()
        Me.btnCoachTempAdd = New RiverControl.RiverButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnlLoginUser = New RiverControl.RiverPanel()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.btnLoginUserRemove = New RiverControl.RiverButton()
        Me.btnLoginUserModify = New RiverControl.RiverButton()
        Me.lvLoginUser = New RiverControl.RiverLsitView()
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader30 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader31 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader32 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader33 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader34 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnLoginUserAdd = New RiverControl.RiverButton()
        Me.Label43 = New System.Windows.Forms.Label()
        btnCoachDivUp = New RiverControl.RiverButton()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLockerList.SuspendLayout()
        Me.pnlProductList.SuspendLayout()
        Me.pnlGroupList.SuspendLayout()
        Me.pnlBankList.SuspendLayout()
        Me.pnlWearList.SuspendLayout()
        Me.pnlDiscountList.SuspendLayout()
        Me.pnlRegReasonList.SuspendLayout()
        Me.pnlAdverChannelList.SuspendLayout()
        Me.pnlCoachTemp.SuspendLayout()
        Me.pnlLoginUser.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(816, 512)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(720, 512)
        Me.btnOk.Visible = False
        '
        'pnlMain
        '
        Me.pnlMain.Location = New System.Drawing.Point(272, 512)
        Me.pnlMain.Size = New System.Drawing.Size(232, 24)
        Me.pnlMain.Visible = False
        '
        'btnCoachDivUp
        '
        btnCoachDivUp.ForeColor = System.Drawing.Color.Black
        btnCoachDivUp.Image = My.Resources.Resources.arrow_up
        btnCoachDivUp.Location = New System.Drawing.Point(616, 176)
        btnCoachDivUp.Name = "btnCoachDivUp"
        btnCoachDivUp.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        btnCoachDivUp.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        btnCoachDivUp.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        btnCoachDivUp.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        btnCoachDivUp.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        btnCoachDivUp.SetFocusMark = True
        btnCoachDivUp.SetImageXGap = 0
        btnCoachDivUp.SetImageYGap = 0
        btnCoachDivUp.SetLeftRounding = True
        btnCoachDivUp.SetOnOff = True
        btnCoachDivUp.SetRightRounding = True
        btnCoachDivUp.SetSubTextMode = False
        btnCoachDivUp.SetXGap = 0
        btnCoachDivUp.SetYGap = 0
        btnCoachDivUp.Size = New System.Drawing.Size(32, 24)
        btnCoachDivUp.TabIndex = 40
        btnCoachDivUp.Text = " "
        btnCoachDivUp.UseVisualStyleBackColor = True
        AddHandler btnCoachDivUp.Click, AddressOf Me.btnCoachDivUp_Click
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
        'imgConfigType
        '
        Me.imgConfigType.ImageStream = CType(resources.GetObject("imgConfigType.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgConfigType.TransparentColor = System.Drawing.Color.Transparent
        Me.imgConfigType.Images.SetKeyName(0, "default_1arrow.png")
        '
        'pnlLockerList
        '
        Me.pnlLockerList.Controls.Add(Me.Label10)
        Me.pnlLockerList.Controls.Add(Me.btnLockerDown)
        Me.pnlLockerList.Controls.Add(Me.btnLockerUp)
        Me.pnlLockerList.Controls.Add(Me.btnLockerRemove)
        Me.pnlLockerList.Controls.Add(Me.btnLockerModify)
        Me.pnlLockerList.Controls.Add(Me.lvLocker)
        Me.pnlLockerList.Controls.Add(Me.btnLockerAdd)
        Me.pnlLockerList.Controls.Add(Me.Label13)
        Me.pnlLockerList.fnSetDiameter = 0
        Me.pnlLockerList.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlLockerList.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlLockerList.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlLockerList.Location = New System.Drawing.Point(208, 8)
        Me.pnlLockerList.Name = "pnlLockerList"
        Me.pnlLockerList.Size = New System.Drawing.Size(696, 496)
        Me.pnlLockerList.TabIndex = 28
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(8, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(680, 23)
        Me.Label10.TabIndex = 43
        Me.Label10.Text = "사물함을 설정하면 회원의 사물함 지급을 관리할 수 있습니다."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnLockerDown
        '
        Me.btnLockerDown.ForeColor = System.Drawing.Color.Black
        Me.btnLockerDown.Image = My.Resources.Resources.arrow_down
        Me.btnLockerDown.Location = New System.Drawing.Point(656, 464)
        Me.btnLockerDown.Name = "btnLockerDown"
        Me.btnLockerDown.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnLockerDown.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnLockerDown.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnLockerDown.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnLockerDown.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnLockerDown.SetFocusMark = True
        Me.btnLockerDown.SetImageXGap = 0
        Me.btnLockerDown.SetImageYGap = 0
        Me.btnLockerDown.SetLeftRounding = True
        Me.btnLockerDown.SetOnOff = True
        Me.btnLockerDown.SetRightRounding = True
        Me.btnLockerDown.SetSubTextMode = False
        Me.btnLockerDown.SetXGap = 0
        Me.btnLockerDown.SetYGap = 0
        Me.btnLockerDown.Size = New System.Drawing.Size(32, 24)
        Me.btnLockerDown.TabIndex = 37
        Me.btnLockerDown.Text = " "
        Me.btnLockerDown.UseVisualStyleBackColor = True
        '
        'btnLockerUp
        '
        Me.btnLockerUp.ForeColor = System.Drawing.Color.Black
        Me.btnLockerUp.Image = My.Resources.Resources.arrow_up
        Me.btnLockerUp.Location = New System.Drawing.Point(616, 464)
        Me.btnLockerUp.Name = "btnLockerUp"
        Me.btnLockerUp.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnLockerUp.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnLockerUp.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnLockerUp.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnLockerUp.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnLockerUp.SetFocusMark = True
        Me.btnLockerUp.SetImageXGap = 0
        Me.btnLockerUp.SetImageYGap = 0
        Me.btnLockerUp.SetLeftRounding = True
        Me.btnLockerUp.SetOnOff = True
        Me.btnLockerUp.SetRightRounding = True
        Me.btnLockerUp.SetSubTextMode = False
        Me.btnLockerUp.SetXGap = 0
        Me.btnLockerUp.SetYGap = 0
        Me.btnLockerUp.Size = New System.Drawing.Size(32, 24)
        Me.btnLockerUp.TabIndex = 36
        Me.btnLockerUp.Text = " "
        Me.btnLockerUp.UseVisualStyleBackColor = True
        '
        'btnLockerRemove
        '
        Me.btnLockerRemove.ForeColor = System.Drawing.Color.Black
        Me.btnLockerRemove.Location = New System.Drawing.Point(200, 464)
        Me.btnLockerRemove.Name = "btnLockerRemove"
        Me.btnLockerRemove.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnLockerRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnLockerRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnLockerRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnLockerRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnLockerRemove.SetFocusMark = True
        Me.btnLockerRemove.SetImageXGap = 0
        Me.btnLockerRemove.SetImageYGap = 0
        Me.btnLockerRemove.SetLeftRounding = True
        Me.btnLockerRemove.SetOnOff = True
        Me.btnLockerRemove.SetRightRounding = True
        Me.btnLockerRemove.SetSubTextMode = False
        Me.btnLockerRemove.SetXGap = 0
        Me.btnLockerRemove.SetYGap = 0
        Me.btnLockerRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnLockerRemove.TabIndex = 33
        Me.btnLockerRemove.Text = "삭제"
        Me.btnLockerRemove.UseVisualStyleBackColor = True
        '
        'btnLockerModify
        '
        Me.btnLockerModify.ForeColor = System.Drawing.Color.Black
        Me.btnLockerModify.Location = New System.Drawing.Point(104, 464)
        Me.btnLockerModify.Name = "btnLockerModify"
        Me.btnLockerModify.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnLockerModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnLockerModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnLockerModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnLockerModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnLockerModify.SetFocusMark = True
        Me.btnLockerModify.SetImageXGap = 0
        Me.btnLockerModify.SetImageYGap = 0
        Me.btnLockerModify.SetLeftRounding = True
        Me.btnLockerModify.SetOnOff = True
        Me.btnLockerModify.SetRightRounding = True
        Me.btnLockerModify.SetSubTextMode = False
        Me.btnLockerModify.SetXGap = 0
        Me.btnLockerModify.SetYGap = 0
        Me.btnLockerModify.Size = New System.Drawing.Size(88, 24)
        Me.btnLockerModify.TabIndex = 32
        Me.btnLockerModify.Text = "수정"
        Me.btnLockerModify.UseVisualStyleBackColor = True
        '
        'lvLocker
        '
        Me.lvLocker.AllowColumnReorder = True
        Me.lvLocker.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvLocker.AutoNoResult = False
        Me.lvLocker.AutoSort = True
        Me.lvLocker.AutoSortEndUpdate = True
        Me.lvLocker.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader22})
        Me.lvLocker.fnSetColumnSizeSaveTF = True
        Me.lvLocker.fnSetCopyTF = True
        Me.lvLocker.fnSetDelTF = True
        Me.lvLocker.fnUseFilterTF = False
        Me.lvLocker.FullRowSelect = True
        Me.lvLocker.GridLines = True
        Me.lvLocker.HideSelection = False
        Me.lvLocker.Location = New System.Drawing.Point(8, 64)
        Me.lvLocker.MultiSelect = False
        Me.lvLocker.Name = "lvLocker"
        Me.lvLocker.Size = New System.Drawing.Size(680, 392)
        Me.lvLocker.TabIndex = 31
        Me.lvLocker.UseCompatibleStateImageBehavior = False
        Me.lvLocker.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "사물함 구분"
        Me.ColumnHeader5.Width = 150
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "가격"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader10.Width = 80
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "보증금"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader11.Width = 80
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "시작 번호"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader12.Width = 80
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "끝 번호"
        Me.ColumnHeader22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader22.Width = 80
        '
        'btnLockerAdd
        '
        Me.btnLockerAdd.ForeColor = System.Drawing.Color.Black
        Me.btnLockerAdd.Location = New System.Drawing.Point(8, 464)
        Me.btnLockerAdd.Name = "btnLockerAdd"
        Me.btnLockerAdd.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnLockerAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnLockerAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnLockerAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnLockerAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnLockerAdd.SetFocusMark = True
        Me.btnLockerAdd.SetImageXGap = 0
        Me.btnLockerAdd.SetImageYGap = 0
        Me.btnLockerAdd.SetLeftRounding = True
        Me.btnLockerAdd.SetOnOff = True
        Me.btnLockerAdd.SetRightRounding = True
        Me.btnLockerAdd.SetSubTextMode = False
        Me.btnLockerAdd.SetXGap = 0
        Me.btnLockerAdd.SetYGap = 0
        Me.btnLockerAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnLockerAdd.TabIndex = 4
        Me.btnLockerAdd.Text = "사물함 등록"
        Me.btnLockerAdd.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(8, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(568, 23)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "사물함 설정"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlProductList
        '
        Me.pnlProductList.Controls.Add(Me.Label14)
        Me.pnlProductList.Controls.Add(Me.btnProductGroupOrderDown)
        Me.pnlProductList.Controls.Add(Me.btnProductGroupOrderUp)
        Me.pnlProductList.Controls.Add(Me.btnProductGroupRemove)
        Me.pnlProductList.Controls.Add(Me.btnProductGroupModify)
        Me.pnlProductList.Controls.Add(Me.btnProductGroupAdd)
        Me.pnlProductList.Controls.Add(Me.lvProductGroup)
        Me.pnlProductList.Controls.Add(Me.btnProductOrderDown)
        Me.pnlProductList.Controls.Add(Me.btnProductOrderUp)
        Me.pnlProductList.Controls.Add(Me.btnProductRemove)
        Me.pnlProductList.Controls.Add(Me.btnProductModify)
        Me.pnlProductList.Controls.Add(Me.lvProduct)
        Me.pnlProductList.Controls.Add(Me.btnProductAdd)
        Me.pnlProductList.Controls.Add(Me.Label33)
        Me.pnlProductList.fnSetDiameter = 0
        Me.pnlProductList.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlProductList.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlProductList.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlProductList.Location = New System.Drawing.Point(208, 8)
        Me.pnlProductList.Name = "pnlProductList"
        Me.pnlProductList.Size = New System.Drawing.Size(696, 496)
        Me.pnlProductList.TabIndex = 29
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 32)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(680, 23)
        Me.Label14.TabIndex = 42
        Me.Label14.Text = "회원에게 등록할 프로그램을 설정합니다. 프로그램은 그룹을 지정하여, 2단계로 설정 가능합니다."
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnProductGroupOrderDown
        '
        Me.btnProductGroupOrderDown.ForeColor = System.Drawing.Color.Black
        Me.btnProductGroupOrderDown.Image = My.Resources.Resources.arrow_down
        Me.btnProductGroupOrderDown.Location = New System.Drawing.Point(656, 176)
        Me.btnProductGroupOrderDown.Name = "btnProductGroupOrderDown"
        Me.btnProductGroupOrderDown.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnProductGroupOrderDown.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnProductGroupOrderDown.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnProductGroupOrderDown.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnProductGroupOrderDown.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnProductGroupOrderDown.SetFocusMark = True
        Me.btnProductGroupOrderDown.SetImageXGap = 0
        Me.btnProductGroupOrderDown.SetImageYGap = 0
        Me.btnProductGroupOrderDown.SetLeftRounding = True
        Me.btnProductGroupOrderDown.SetOnOff = True
        Me.btnProductGroupOrderDown.SetRightRounding = True
        Me.btnProductGroupOrderDown.SetSubTextMode = False
        Me.btnProductGroupOrderDown.SetXGap = 0
        Me.btnProductGroupOrderDown.SetYGap = 0
        Me.btnProductGroupOrderDown.Size = New System.Drawing.Size(32, 24)
        Me.btnProductGroupOrderDown.TabIndex = 41
        Me.btnProductGroupOrderDown.Text = " "
        Me.btnProductGroupOrderDown.UseVisualStyleBackColor = True
        '
        'btnProductGroupOrderUp
        '
        Me.btnProductGroupOrderUp.ForeColor = System.Drawing.Color.Black
        Me.btnProductGroupOrderUp.Image = My.Resources.Resources.arrow_up
        Me.btnProductGroupOrderUp.Location = New System.Drawing.Point(616, 176)
        Me.btnProductGroupOrderUp.Name = "btnProductGroupOrderUp"
        Me.btnProductGroupOrderUp.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnProductGroupOrderUp.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnProductGroupOrderUp.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnProductGroupOrderUp.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnProductGroupOrderUp.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnProductGroupOrderUp.SetFocusMark = True
        Me.btnProductGroupOrderUp.SetImageXGap = 0
        Me.btnProductGroupOrderUp.SetImageYGap = 0
        Me.btnProductGroupOrderUp.SetLeftRounding = True
        Me.btnProductGroupOrderUp.SetOnOff = True
        Me.btnProductGroupOrderUp.SetRightRounding = True
        Me.btnProductGroupOrderUp.SetSubTextMode = False
        Me.btnProductGroupOrderUp.SetXGap = 0
        Me.btnProductGroupOrderUp.SetYGap = 0
        Me.btnProductGroupOrderUp.Size = New System.Drawing.Size(32, 24)
        Me.btnProductGroupOrderUp.TabIndex = 40
        Me.btnProductGroupOrderUp.Text = " "
        Me.btnProductGroupOrderUp.UseVisualStyleBackColor = True
        '
        'btnProductGroupRemove
        '
        Me.btnProductGroupRemove.ForeColor = System.Drawing.Color.Black
        Me.btnProductGroupRemove.Location = New System.Drawing.Point(200, 176)
        Me.btnProductGroupRemove.Name = "btnProductGroupRemove"
        Me.btnProductGroupRemove.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnProductGroupRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnProductGroupRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnProductGroupRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnProductGroupRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnProductGroupRemove.SetFocusMark = True
        Me.btnProductGroupRemove.SetImageXGap = 0
        Me.btnProductGroupRemove.SetImageYGap = 0
        Me.btnProductGroupRemove.SetLeftRounding = True
        Me.btnProductGroupRemove.SetOnOff = True
        Me.btnProductGroupRemove.SetRightRounding = True
        Me.btnProductGroupRemove.SetSubTextMode = False
        Me.btnProductGroupRemove.SetXGap = 0
        Me.btnProductGroupRemove.SetYGap = 0
        Me.btnProductGroupRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnProductGroupRemove.TabIndex = 39
        Me.btnProductGroupRemove.Text = "삭제"
        Me.btnProductGroupRemove.UseVisualStyleBackColor = True
        '
        'btnProductGroupModify
        '
        Me.btnProductGroupModify.ForeColor = System.Drawing.Color.Black
        Me.btnProductGroupModify.Location = New System.Drawing.Point(104, 176)
        Me.btnProductGroupModify.Name = "btnProductGroupModify"
        Me.btnProductGroupModify.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnProductGroupModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnProductGroupModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnProductGroupModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnProductGroupModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnProductGroupModify.SetFocusMark = True
        Me.btnProductGroupModify.SetImageXGap = 0
        Me.btnProductGroupModify.SetImageYGap = 0
        Me.btnProductGroupModify.SetLeftRounding = True
        Me.btnProductGroupModify.SetOnOff = True
        Me.btnProductGroupModify.SetRightRounding = True
        Me.btnProductGroupModify.SetSubTextMode = False
        Me.btnProductGroupModify.SetXGap = 0
        Me.btnProductGroupModify.SetYGap = 0
        Me.btnProductGroupModify.Size = New System.Drawing.Size(88, 24)
        Me.btnProductGroupModify.TabIndex = 38
        Me.btnProductGroupModify.Text = "수정"
        Me.btnProductGroupModify.UseVisualStyleBackColor = True
        '
        'btnProductGroupAdd
        '
        Me.btnProductGroupAdd.ForeColor = System.Drawing.Color.Black
        Me.btnProductGroupAdd.Location = New System.Drawing.Point(8, 176)
        Me.btnProductGroupAdd.Name = "btnProductGroupAdd"
        Me.btnProductGroupAdd.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnProductGroupAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnProductGroupAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnProductGroupAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnProductGroupAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnProductGroupAdd.SetFocusMark = True
        Me.btnProductGroupAdd.SetImageXGap = 0
        Me.btnProductGroupAdd.SetImageYGap = 0
        Me.btnProductGroupAdd.SetLeftRounding = True
        Me.btnProductGroupAdd.SetOnOff = True
        Me.btnProductGroupAdd.SetRightRounding = True
        Me.btnProductGroupAdd.SetSubTextMode = False
        Me.btnProductGroupAdd.SetXGap = 0
        Me.btnProductGroupAdd.SetYGap = 0
        Me.btnProductGroupAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnProductGroupAdd.TabIndex = 37
        Me.btnProductGroupAdd.Text = "등록"
        Me.btnProductGroupAdd.UseVisualStyleBackColor = True
        '
        'lvProductGroup
        '
        Me.lvProductGroup.AllowColumnReorder = True
        Me.lvProductGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvProductGroup.AutoNoResult = False
        Me.lvProductGroup.AutoSort = True
        Me.lvProductGroup.AutoSortEndUpdate = True
        Me.lvProductGroup.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader24})
        Me.lvProductGroup.fnSetColumnSizeSaveTF = True
        Me.lvProductGroup.fnSetCopyTF = True
        Me.lvProductGroup.fnSetDelTF = True
        Me.lvProductGroup.fnUseFilterTF = False
        Me.lvProductGroup.FullRowSelect = True
        Me.lvProductGroup.GridLines = True
        Me.lvProductGroup.HideSelection = False
        Me.lvProductGroup.Location = New System.Drawing.Point(8, 64)
        Me.lvProductGroup.MultiSelect = False
        Me.lvProductGroup.Name = "lvProductGroup"
        Me.lvProductGroup.Size = New System.Drawing.Size(680, 104)
        Me.lvProductGroup.TabIndex = 36
        Me.lvProductGroup.UseCompatibleStateImageBehavior = False
        Me.lvProductGroup.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "그룹"
        Me.ColumnHeader24.Width = 230
        '
        'btnProductOrderDown
        '
        Me.btnProductOrderDown.ForeColor = System.Drawing.Color.Black
        Me.btnProductOrderDown.Image = My.Resources.Resources.arrow_down
        Me.btnProductOrderDown.Location = New System.Drawing.Point(656, 464)
        Me.btnProductOrderDown.Name = "btnProductOrderDown"
        Me.btnProductOrderDown.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnProductOrderDown.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnProductOrderDown.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnProductOrderDown.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnProductOrderDown.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnProductOrderDown.SetFocusMark = True
        Me.btnProductOrderDown.SetImageXGap = 0
        Me.btnProductOrderDown.SetImageYGap = 0
        Me.btnProductOrderDown.SetLeftRounding = True
        Me.btnProductOrderDown.SetOnOff = True
        Me.btnProductOrderDown.SetRightRounding = True
        Me.btnProductOrderDown.SetSubTextMode = False
        Me.btnProductOrderDown.SetXGap = 0
        Me.btnProductOrderDown.SetYGap = 0
        Me.btnProductOrderDown.Size = New System.Drawing.Size(32, 24)
        Me.btnProductOrderDown.TabIndex = 35
        Me.btnProductOrderDown.Text = " "
        Me.btnProductOrderDown.UseVisualStyleBackColor = True
        '
        'btnProductOrderUp
        '
        Me.btnProductOrderUp.ForeColor = System.Drawing.Color.Black
        Me.btnProductOrderUp.Image = My.Resources.Resources.arrow_up
        Me.btnProductOrderUp.Location = New System.Drawing.Point(616, 464)
        Me.btnProductOrderUp.Name = "btnProductOrderUp"
        Me.btnProductOrderUp.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnProductOrderUp.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnProductOrderUp.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnProductOrderUp.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnProductOrderUp.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnProductOrderUp.SetFocusMark = True
        Me.btnProductOrderUp.SetImageXGap = 0
        Me.btnProductOrderUp.SetImageYGap = 0
        Me.btnProductOrderUp.SetLeftRounding = True
        Me.btnProductOrderUp.SetOnOff = True
        Me.btnProductOrderUp.SetRightRounding = True
        Me.btnProductOrderUp.SetSubTextMode = False
        Me.btnProductOrderUp.SetXGap = 0
        Me.btnProductOrderUp.SetYGap = 0
        Me.btnProductOrderUp.Size = New System.Drawing.Size(32, 24)
        Me.btnProductOrderUp.TabIndex = 34
        Me.btnProductOrderUp.Text = " "
        Me.btnProductOrderUp.UseVisualStyleBackColor = True
        '
        'btnProductRemove
        '
        Me.btnProductRemove.ForeColor = System.Drawing.Color.Black
        Me.btnProductRemove.Location = New System.Drawing.Point(200, 464)
        Me.btnProductRemove.Name = "btnProductRemove"
        Me.btnProductRemove.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnProductRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnProductRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnProductRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnProductRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnProductRemove.SetFocusMark = True
        Me.btnProductRemove.SetImageXGap = 0
        Me.btnProductRemove.SetImageYGap = 0
        Me.btnProductRemove.SetLeftRounding = True
        Me.btnProductRemove.SetOnOff = True
        Me.btnProductRemove.SetRightRounding = True
        Me.btnProductRemove.SetSubTextMode = False
        Me.btnProductRemove.SetXGap = 0
        Me.btnProductRemove.SetYGap = 0
        Me.btnProductRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnProductRemove.TabIndex = 33
        Me.btnProductRemove.Text = "삭제"
        Me.btnProductRemove.UseVisualStyleBackColor = True
        '
        'btnProductModify
        '
        Me.btnProductModify.ForeColor = System.Drawing.Color.Black
        Me.btnProductModify.Location = New System.Drawing.Point(104, 464)
        Me.btnProductModify.Name = "btnProductModify"
        Me.btnProductModify.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnProductModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnProductModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnProductModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnProductModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnProductModify.SetFocusMark = True
        Me.btnProductModify.SetImageXGap = 0
        Me.btnProductModify.SetImageYGap = 0
        Me.btnProductModify.SetLeftRounding = True
        Me.btnProductModify.SetOnOff = True
        Me.btnProductModify.SetRightRounding = True
        Me.btnProductModify.SetSubTextMode = False
        Me.btnProductModify.SetXGap = 0
        Me.btnProductModify.SetYGap = 0
        Me.btnProductModify.Size = New System.Drawing.Size(88, 24)
        Me.btnProductModify.TabIndex = 32
        Me.btnProductModify.Text = "수정"
        Me.btnProductModify.UseVisualStyleBackColor = True
        '
        'lvProduct
        '
        Me.lvProduct.AllowColumnReorder = True
        Me.lvProduct.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvProduct.AutoNoResult = False
        Me.lvProduct.AutoSort = True
        Me.lvProduct.AutoSortEndUpdate = True
        Me.lvProduct.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader9, Me.ColumnHeader4, Me.ColumnHeader29})
        Me.lvProduct.fnSetColumnSizeSaveTF = True
        Me.lvProduct.fnSetCopyTF = True
        Me.lvProduct.fnSetDelTF = True
        Me.lvProduct.fnUseFilterTF = False
        Me.lvProduct.FullRowSelect = True
        Me.lvProduct.GridLines = True
        Me.lvProduct.HideSelection = False
        Me.lvProduct.Location = New System.Drawing.Point(8, 216)
        Me.lvProduct.MultiSelect = False
        Me.lvProduct.Name = "lvProduct"
        Me.lvProduct.Size = New System.Drawing.Size(680, 240)
        Me.lvProduct.TabIndex = 31
        Me.lvProduct.UseCompatibleStateImageBehavior = False
        Me.lvProduct.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "프로그램명"
        Me.ColumnHeader2.Width = 150
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "이용 금액"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "이용 기간"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader9.Width = 100
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "이용 횟수"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 100
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "사용"
        Me.ColumnHeader29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnProductAdd
        '
        Me.btnProductAdd.ForeColor = System.Drawing.Color.Black
        Me.btnProductAdd.Location = New System.Drawing.Point(8, 464)
        Me.btnProductAdd.Name = "btnProductAdd"
        Me.btnProductAdd.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnProductAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnProductAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnProductAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnProductAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnProductAdd.SetFocusMark = True
        Me.btnProductAdd.SetImageXGap = 0
        Me.btnProductAdd.SetImageYGap = 0
        Me.btnProductAdd.SetLeftRounding = True
        Me.btnProductAdd.SetOnOff = True
        Me.btnProductAdd.SetRightRounding = True
        Me.btnProductAdd.SetSubTextMode = False
        Me.btnProductAdd.SetXGap = 0
        Me.btnProductAdd.SetYGap = 0
        Me.btnProductAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnProductAdd.TabIndex = 4
        Me.btnProductAdd.Text = "등록"
        Me.btnProductAdd.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label33.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label33.Location = New System.Drawing.Point(8, 8)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(568, 23)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "프로그램 설정"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlGroupList
        '
        Me.pnlGroupList.Controls.Add(Me.Label11)
        Me.pnlGroupList.Controls.Add(Me.btnGroupDown)
        Me.pnlGroupList.Controls.Add(Me.btnGroupUp)
        Me.pnlGroupList.Controls.Add(Me.btnLevelRemove)
        Me.pnlGroupList.Controls.Add(Me.btnGroupModify)
        Me.pnlGroupList.Controls.Add(Me.lvGroup)
        Me.pnlGroupList.Controls.Add(Me.btnGroupAdd)
        Me.pnlGroupList.Controls.Add(Me.Label21)
        Me.pnlGroupList.fnSetDiameter = 0
        Me.pnlGroupList.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlGroupList.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlGroupList.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlGroupList.Location = New System.Drawing.Point(208, 8)
        Me.pnlGroupList.Name = "pnlGroupList"
        Me.pnlGroupList.Size = New System.Drawing.Size(696, 496)
        Me.pnlGroupList.TabIndex = 35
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
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "그룹을 설정하여 회원을 분류할 수 있습니다. 회원당 하나의 그룹만 지정 가능합니다."
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnGroupDown
        '
        Me.btnGroupDown.ForeColor = System.Drawing.Color.Black
        Me.btnGroupDown.Image = My.Resources.Resources.arrow_down
        Me.btnGroupDown.Location = New System.Drawing.Point(656, 464)
        Me.btnGroupDown.Name = "btnGroupDown"
        Me.btnGroupDown.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnGroupDown.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnGroupDown.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnGroupDown.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnGroupDown.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnGroupDown.SetFocusMark = True
        Me.btnGroupDown.SetImageXGap = 0
        Me.btnGroupDown.SetImageYGap = 0
        Me.btnGroupDown.SetLeftRounding = True
        Me.btnGroupDown.SetOnOff = True
        Me.btnGroupDown.SetRightRounding = True
        Me.btnGroupDown.SetSubTextMode = False
        Me.btnGroupDown.SetXGap = 0
        Me.btnGroupDown.SetYGap = 0
        Me.btnGroupDown.Size = New System.Drawing.Size(32, 24)
        Me.btnGroupDown.TabIndex = 39
        Me.btnGroupDown.Text = " "
        Me.btnGroupDown.UseVisualStyleBackColor = True
        '
        'btnGroupUp
        '
        Me.btnGroupUp.ForeColor = System.Drawing.Color.Black
        Me.btnGroupUp.Image = My.Resources.Resources.arrow_up
        Me.btnGroupUp.Location = New System.Drawing.Point(616, 464)
        Me.btnGroupUp.Name = "btnGroupUp"
        Me.btnGroupUp.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnGroupUp.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnGroupUp.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnGroupUp.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnGroupUp.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnGroupUp.SetFocusMark = True
        Me.btnGroupUp.SetImageXGap = 0
        Me.btnGroupUp.SetImageYGap = 0
        Me.btnGroupUp.SetLeftRounding = True
        Me.btnGroupUp.SetOnOff = True
        Me.btnGroupUp.SetRightRounding = True
        Me.btnGroupUp.SetSubTextMode = False
        Me.btnGroupUp.SetXGap = 0
        Me.btnGroupUp.SetYGap = 0
        Me.btnGroupUp.Size = New System.Drawing.Size(32, 24)
        Me.btnGroupUp.TabIndex = 38
        Me.btnGroupUp.Text = " "
        Me.btnGroupUp.UseVisualStyleBackColor = True
        '
        'btnLevelRemove
        '
        Me.btnLevelRemove.ForeColor = System.Drawing.Color.Black
        Me.btnLevelRemove.Location = New System.Drawing.Point(200, 464)
        Me.btnLevelRemove.Name = "btnLevelRemove"
        Me.btnLevelRemove.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnLevelRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnLevelRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnLevelRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnLevelRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnLevelRemove.SetFocusMark = True
        Me.btnLevelRemove.SetImageXGap = 0
        Me.btnLevelRemove.SetImageYGap = 0
        Me.btnLevelRemove.SetLeftRounding = True
        Me.btnLevelRemove.SetOnOff = True
        Me.btnLevelRemove.SetRightRounding = True
        Me.btnLevelRemove.SetSubTextMode = False
        Me.btnLevelRemove.SetXGap = 0
        Me.btnLevelRemove.SetYGap = 0
        Me.btnLevelRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnLevelRemove.TabIndex = 33
        Me.btnLevelRemove.Text = "삭제"
        Me.btnLevelRemove.UseVisualStyleBackColor = True
        '
        'btnGroupModify
        '
        Me.btnGroupModify.ForeColor = System.Drawing.Color.Black
        Me.btnGroupModify.Location = New System.Drawing.Point(104, 464)
        Me.btnGroupModify.Name = "btnGroupModify"
        Me.btnGroupModify.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnGroupModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnGroupModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnGroupModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnGroupModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnGroupModify.SetFocusMark = True
        Me.btnGroupModify.SetImageXGap = 0
        Me.btnGroupModify.SetImageYGap = 0
        Me.btnGroupModify.SetLeftRounding = True
        Me.btnGroupModify.SetOnOff = True
        Me.btnGroupModify.SetRightRounding = True
        Me.btnGroupModify.SetSubTextMode = False
        Me.btnGroupModify.SetXGap = 0
        Me.btnGroupModify.SetYGap = 0
        Me.btnGroupModify.Size = New System.Drawing.Size(88, 24)
        Me.btnGroupModify.TabIndex = 32
        Me.btnGroupModify.Text = "수정"
        Me.btnGroupModify.UseVisualStyleBackColor = True
        '
        'lvGroup
        '
        Me.lvGroup.AllowColumnReorder = True
        Me.lvGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvGroup.AutoNoResult = False
        Me.lvGroup.AutoSort = True
        Me.lvGroup.AutoSortEndUpdate = True
        Me.lvGroup.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader13, Me.ColumnHeader25})
        Me.lvGroup.fnSetColumnSizeSaveTF = True
        Me.lvGroup.fnSetCopyTF = True
        Me.lvGroup.fnSetDelTF = True
        Me.lvGroup.fnUseFilterTF = False
        Me.lvGroup.FullRowSelect = True
        Me.lvGroup.GridLines = True
        Me.lvGroup.HideSelection = False
        Me.lvGroup.Location = New System.Drawing.Point(8, 64)
        Me.lvGroup.MultiSelect = False
        Me.lvGroup.Name = "lvGroup"
        Me.lvGroup.Size = New System.Drawing.Size(680, 392)
        Me.lvGroup.TabIndex = 31
        Me.lvGroup.UseCompatibleStateImageBehavior = False
        Me.lvGroup.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "그룹명"
        Me.ColumnHeader13.Width = 300
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "배경 색상"
        Me.ColumnHeader25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader25.Width = 100
        '
        'btnGroupAdd
        '
        Me.btnGroupAdd.ForeColor = System.Drawing.Color.Black
        Me.btnGroupAdd.Location = New System.Drawing.Point(8, 464)
        Me.btnGroupAdd.Name = "btnGroupAdd"
        Me.btnGroupAdd.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnGroupAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnGroupAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnGroupAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnGroupAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnGroupAdd.SetFocusMark = True
        Me.btnGroupAdd.SetImageXGap = 0
        Me.btnGroupAdd.SetImageYGap = 0
        Me.btnGroupAdd.SetLeftRounding = True
        Me.btnGroupAdd.SetOnOff = True
        Me.btnGroupAdd.SetRightRounding = True
        Me.btnGroupAdd.SetSubTextMode = False
        Me.btnGroupAdd.SetXGap = 0
        Me.btnGroupAdd.SetYGap = 0
        Me.btnGroupAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnGroupAdd.TabIndex = 4
        Me.btnGroupAdd.Text = "그룹 등록"
        Me.btnGroupAdd.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label21.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label21.Location = New System.Drawing.Point(8, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(568, 23)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "회원 그룹 설정"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBankList
        '
        Me.pnlBankList.Controls.Add(Me.Label12)
        Me.pnlBankList.Controls.Add(Me.btnBankOrderDown)
        Me.pnlBankList.Controls.Add(Me.btnBankOrderUp)
        Me.pnlBankList.Controls.Add(Me.btnBankRemove)
        Me.pnlBankList.Controls.Add(Me.btnBankModify)
        Me.pnlBankList.Controls.Add(Me.lvBank)
        Me.pnlBankList.Controls.Add(Me.btnBankAdd)
        Me.pnlBankList.Controls.Add(Me.Label1)
        Me.pnlBankList.fnSetDiameter = 0
        Me.pnlBankList.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlBankList.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlBankList.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlBankList.Location = New System.Drawing.Point(208, 8)
        Me.pnlBankList.Name = "pnlBankList"
        Me.pnlBankList.Size = New System.Drawing.Size(696, 496)
        Me.pnlBankList.TabIndex = 36
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Location = New System.Drawing.Point(8, 32)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(680, 23)
        Me.Label12.TabIndex = 41
        Me.Label12.Text = "회원 판매 등록 또는 회계 정보 입력시 필요한 은행, 카드사를 등록합니다."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnBankOrderDown
        '
        Me.btnBankOrderDown.ForeColor = System.Drawing.Color.Black
        Me.btnBankOrderDown.Image = My.Resources.Resources.arrow_down
        Me.btnBankOrderDown.Location = New System.Drawing.Point(656, 464)
        Me.btnBankOrderDown.Name = "btnBankOrderDown"
        Me.btnBankOrderDown.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnBankOrderDown.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBankOrderDown.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBankOrderDown.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBankOrderDown.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBankOrderDown.SetFocusMark = True
        Me.btnBankOrderDown.SetImageXGap = 0
        Me.btnBankOrderDown.SetImageYGap = 0
        Me.btnBankOrderDown.SetLeftRounding = True
        Me.btnBankOrderDown.SetOnOff = True
        Me.btnBankOrderDown.SetRightRounding = True
        Me.btnBankOrderDown.SetSubTextMode = False
        Me.btnBankOrderDown.SetXGap = 0
        Me.btnBankOrderDown.SetYGap = 0
        Me.btnBankOrderDown.Size = New System.Drawing.Size(32, 24)
        Me.btnBankOrderDown.TabIndex = 35
        Me.btnBankOrderDown.Text = " "
        Me.btnBankOrderDown.UseVisualStyleBackColor = True
        '
        'btnBankOrderUp
        '
        Me.btnBankOrderUp.ForeColor = System.Drawing.Color.Black
        Me.btnBankOrderUp.Image = My.Resources.Resources.arrow_up
        Me.btnBankOrderUp.Location = New System.Drawing.Point(616, 464)
        Me.btnBankOrderUp.Name = "btnBankOrderUp"
        Me.btnBankOrderUp.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnBankOrderUp.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBankOrderUp.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBankOrderUp.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBankOrderUp.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBankOrderUp.SetFocusMark = True
        Me.btnBankOrderUp.SetImageXGap = 0
        Me.btnBankOrderUp.SetImageYGap = 0
        Me.btnBankOrderUp.SetLeftRounding = True
        Me.btnBankOrderUp.SetOnOff = True
        Me.btnBankOrderUp.SetRightRounding = True
        Me.btnBankOrderUp.SetSubTextMode = False
        Me.btnBankOrderUp.SetXGap = 0
        Me.btnBankOrderUp.SetYGap = 0
        Me.btnBankOrderUp.Size = New System.Drawing.Size(32, 24)
        Me.btnBankOrderUp.TabIndex = 34
        Me.btnBankOrderUp.Text = " "
        Me.btnBankOrderUp.UseVisualStyleBackColor = True
        '
        'btnBankRemove
        '
        Me.btnBankRemove.ForeColor = System.Drawing.Color.Black
        Me.btnBankRemove.Location = New System.Drawing.Point(200, 464)
        Me.btnBankRemove.Name = "btnBankRemove"
        Me.btnBankRemove.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnBankRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBankRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBankRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBankRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBankRemove.SetFocusMark = True
        Me.btnBankRemove.SetImageXGap = 0
        Me.btnBankRemove.SetImageYGap = 0
        Me.btnBankRemove.SetLeftRounding = True
        Me.btnBankRemove.SetOnOff = True
        Me.btnBankRemove.SetRightRounding = True
        Me.btnBankRemove.SetSubTextMode = False
        Me.btnBankRemove.SetXGap = 0
        Me.btnBankRemove.SetYGap = 0
        Me.btnBankRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnBankRemove.TabIndex = 33
        Me.btnBankRemove.Text = "삭제"
        Me.btnBankRemove.UseVisualStyleBackColor = True
        '
        'btnBankModify
        '
        Me.btnBankModify.ForeColor = System.Drawing.Color.Black
        Me.btnBankModify.Location = New System.Drawing.Point(104, 464)
        Me.btnBankModify.Name = "btnBankModify"
        Me.btnBankModify.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnBankModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBankModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBankModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBankModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBankModify.SetFocusMark = True
        Me.btnBankModify.SetImageXGap = 0
        Me.btnBankModify.SetImageYGap = 0
        Me.btnBankModify.SetLeftRounding = True
        Me.btnBankModify.SetOnOff = True
        Me.btnBankModify.SetRightRounding = True
        Me.btnBankModify.SetSubTextMode = False
        Me.btnBankModify.SetXGap = 0
        Me.btnBankModify.SetYGap = 0
        Me.btnBankModify.Size = New System.Drawing.Size(88, 24)
        Me.btnBankModify.TabIndex = 32
        Me.btnBankModify.Text = "수정"
        Me.btnBankModify.UseVisualStyleBackColor = True
        '
        'lvBank
        '
        Me.lvBank.AllowColumnReorder = True
        Me.lvBank.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvBank.AutoNoResult = False
        Me.lvBank.AutoSort = True
        Me.lvBank.AutoSortEndUpdate = True
        Me.lvBank.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18})
        Me.lvBank.fnSetColumnSizeSaveTF = True
        Me.lvBank.fnSetCopyTF = True
        Me.lvBank.fnSetDelTF = True
        Me.lvBank.fnUseFilterTF = False
        Me.lvBank.FullRowSelect = True
        Me.lvBank.GridLines = True
        Me.lvBank.HideSelection = False
        Me.lvBank.Location = New System.Drawing.Point(8, 64)
        Me.lvBank.MultiSelect = False
        Me.lvBank.Name = "lvBank"
        Me.lvBank.Size = New System.Drawing.Size(680, 392)
        Me.lvBank.TabIndex = 31
        Me.lvBank.UseCompatibleStateImageBehavior = False
        Me.lvBank.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "구분"
        Me.ColumnHeader14.Width = 100
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "금융 기관"
        Me.ColumnHeader15.Width = 150
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "계좌 번호"
        Me.ColumnHeader16.Width = 150
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "예금주"
        Me.ColumnHeader17.Width = 100
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "사용"
        Me.ColumnHeader18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnBankAdd
        '
        Me.btnBankAdd.ForeColor = System.Drawing.Color.Black
        Me.btnBankAdd.Location = New System.Drawing.Point(8, 464)
        Me.btnBankAdd.Name = "btnBankAdd"
        Me.btnBankAdd.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnBankAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBankAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBankAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBankAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBankAdd.SetFocusMark = True
        Me.btnBankAdd.SetImageXGap = 0
        Me.btnBankAdd.SetImageYGap = 0
        Me.btnBankAdd.SetLeftRounding = True
        Me.btnBankAdd.SetOnOff = True
        Me.btnBankAdd.SetRightRounding = True
        Me.btnBankAdd.SetSubTextMode = False
        Me.btnBankAdd.SetXGap = 0
        Me.btnBankAdd.SetYGap = 0
        Me.btnBankAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnBankAdd.TabIndex = 4
        Me.btnBankAdd.Text = "등록"
        Me.btnBankAdd.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(568, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "금융 기관 설정"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlWearList
        '
        Me.pnlWearList.Controls.Add(Me.Label7)
        Me.pnlWearList.Controls.Add(Me.btnWearDown)
        Me.pnlWearList.Controls.Add(Me.btnWearUp)
        Me.pnlWearList.Controls.Add(Me.btnWearRemove)
        Me.pnlWearList.Controls.Add(Me.btnWearModify)
        Me.pnlWearList.Controls.Add(Me.lvWear)
        Me.pnlWearList.Controls.Add(Me.btnWearAdd)
        Me.pnlWearList.Controls.Add(Me.Label2)
        Me.pnlWearList.fnSetDiameter = 0
        Me.pnlWearList.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlWearList.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlWearList.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlWearList.Location = New System.Drawing.Point(208, 8)
        Me.pnlWearList.Name = "pnlWearList"
        Me.pnlWearList.Size = New System.Drawing.Size(696, 496)
        Me.pnlWearList.TabIndex = 37
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(8, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(680, 23)
        Me.Label7.TabIndex = 42
        Me.Label7.Text = "운동복을 설정하면 회원의 운동복 지급을 관리할 수 있습니다."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnWearDown
        '
        Me.btnWearDown.ForeColor = System.Drawing.Color.Black
        Me.btnWearDown.Image = My.Resources.Resources.arrow_down
        Me.btnWearDown.Location = New System.Drawing.Point(656, 464)
        Me.btnWearDown.Name = "btnWearDown"
        Me.btnWearDown.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnWearDown.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnWearDown.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnWearDown.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnWearDown.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnWearDown.SetFocusMark = True
        Me.btnWearDown.SetImageXGap = 0
        Me.btnWearDown.SetImageYGap = 0
        Me.btnWearDown.SetLeftRounding = True
        Me.btnWearDown.SetOnOff = True
        Me.btnWearDown.SetRightRounding = True
        Me.btnWearDown.SetSubTextMode = False
        Me.btnWearDown.SetXGap = 0
        Me.btnWearDown.SetYGap = 0
        Me.btnWearDown.Size = New System.Drawing.Size(32, 24)
        Me.btnWearDown.TabIndex = 37
        Me.btnWearDown.Text = " "
        Me.btnWearDown.UseVisualStyleBackColor = True
        '
        'btnWearUp
        '
        Me.btnWearUp.ForeColor = System.Drawing.Color.Black
        Me.btnWearUp.Image = My.Resources.Resources.arrow_up
        Me.btnWearUp.Location = New System.Drawing.Point(616, 464)
        Me.btnWearUp.Name = "btnWearUp"
        Me.btnWearUp.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnWearUp.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnWearUp.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnWearUp.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnWearUp.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnWearUp.SetFocusMark = True
        Me.btnWearUp.SetImageXGap = 0
        Me.btnWearUp.SetImageYGap = 0
        Me.btnWearUp.SetLeftRounding = True
        Me.btnWearUp.SetOnOff = True
        Me.btnWearUp.SetRightRounding = True
        Me.btnWearUp.SetSubTextMode = False
        Me.btnWearUp.SetXGap = 0
        Me.btnWearUp.SetYGap = 0
        Me.btnWearUp.Size = New System.Drawing.Size(32, 24)
        Me.btnWearUp.TabIndex = 36
        Me.btnWearUp.Text = " "
        Me.btnWearUp.UseVisualStyleBackColor = True
        '
        'btnWearRemove
        '
        Me.btnWearRemove.ForeColor = System.Drawing.Color.Black
        Me.btnWearRemove.Location = New System.Drawing.Point(200, 464)
        Me.btnWearRemove.Name = "btnWearRemove"
        Me.btnWearRemove.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnWearRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnWearRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnWearRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnWearRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnWearRemove.SetFocusMark = True
        Me.btnWearRemove.SetImageXGap = 0
        Me.btnWearRemove.SetImageYGap = 0
        Me.btnWearRemove.SetLeftRounding = True
        Me.btnWearRemove.SetOnOff = True
        Me.btnWearRemove.SetRightRounding = True
        Me.btnWearRemove.SetSubTextMode = False
        Me.btnWearRemove.SetXGap = 0
        Me.btnWearRemove.SetYGap = 0
        Me.btnWearRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnWearRemove.TabIndex = 33
        Me.btnWearRemove.Text = "삭제"
        Me.btnWearRemove.UseVisualStyleBackColor = True
        '
        'btnWearModify
        '
        Me.btnWearModify.ForeColor = System.Drawing.Color.Black
        Me.btnWearModify.Location = New System.Drawing.Point(104, 464)
        Me.btnWearModify.Name = "btnWearModify"
        Me.btnWearModify.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnWearModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnWearModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnWearModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnWearModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnWearModify.SetFocusMark = True
        Me.btnWearModify.SetImageXGap = 0
        Me.btnWearModify.SetImageYGap = 0
        Me.btnWearModify.SetLeftRounding = True
        Me.btnWearModify.SetOnOff = True
        Me.btnWearModify.SetRightRounding = True
        Me.btnWearModify.SetSubTextMode = False
        Me.btnWearModify.SetXGap = 0
        Me.btnWearModify.SetYGap = 0
        Me.btnWearModify.Size = New System.Drawing.Size(88, 24)
        Me.btnWearModify.TabIndex = 32
        Me.btnWearModify.Text = "수정"
        Me.btnWearModify.UseVisualStyleBackColor = True
        '
        'lvWear
        '
        Me.lvWear.AllowColumnReorder = True
        Me.lvWear.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvWear.AutoNoResult = False
        Me.lvWear.AutoSort = True
        Me.lvWear.AutoSortEndUpdate = True
        Me.lvWear.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader19})
        Me.lvWear.fnSetColumnSizeSaveTF = True
        Me.lvWear.fnSetCopyTF = True
        Me.lvWear.fnSetDelTF = True
        Me.lvWear.fnUseFilterTF = False
        Me.lvWear.FullRowSelect = True
        Me.lvWear.GridLines = True
        Me.lvWear.HideSelection = False
        Me.lvWear.Location = New System.Drawing.Point(8, 64)
        Me.lvWear.MultiSelect = False
        Me.lvWear.Name = "lvWear"
        Me.lvWear.Size = New System.Drawing.Size(680, 392)
        Me.lvWear.TabIndex = 31
        Me.lvWear.UseCompatibleStateImageBehavior = False
        Me.lvWear.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "운동복 구분"
        Me.ColumnHeader6.Width = 150
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "가격"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader7.Width = 80
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "보증금"
        Me.ColumnHeader19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader19.Width = 80
        '
        'btnWearAdd
        '
        Me.btnWearAdd.ForeColor = System.Drawing.Color.Black
        Me.btnWearAdd.Location = New System.Drawing.Point(8, 464)
        Me.btnWearAdd.Name = "btnWearAdd"
        Me.btnWearAdd.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnWearAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnWearAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnWearAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnWearAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnWearAdd.SetFocusMark = True
        Me.btnWearAdd.SetImageXGap = 0
        Me.btnWearAdd.SetImageYGap = 0
        Me.btnWearAdd.SetLeftRounding = True
        Me.btnWearAdd.SetOnOff = True
        Me.btnWearAdd.SetRightRounding = True
        Me.btnWearAdd.SetSubTextMode = False
        Me.btnWearAdd.SetXGap = 0
        Me.btnWearAdd.SetYGap = 0
        Me.btnWearAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnWearAdd.TabIndex = 4
        Me.btnWearAdd.Text = "운동복 등록"
        Me.btnWearAdd.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(568, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "운동복 설정"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlDiscountList
        '
        Me.pnlDiscountList.Controls.Add(Me.Label16)
        Me.pnlDiscountList.Controls.Add(Me.btnDiscountRemove)
        Me.pnlDiscountList.Controls.Add(Me.btnDiscountModify)
        Me.pnlDiscountList.Controls.Add(Me.lvDiscount)
        Me.pnlDiscountList.Controls.Add(Me.btnDiscountAdd)
        Me.pnlDiscountList.Controls.Add(Me.Label3)
        Me.pnlDiscountList.fnSetDiameter = 0
        Me.pnlDiscountList.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlDiscountList.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlDiscountList.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlDiscountList.Location = New System.Drawing.Point(208, 8)
        Me.pnlDiscountList.Name = "pnlDiscountList"
        Me.pnlDiscountList.Size = New System.Drawing.Size(696, 496)
        Me.pnlDiscountList.TabIndex = 38
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DimGray
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Location = New System.Drawing.Point(8, 32)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(680, 23)
        Me.Label16.TabIndex = 42
        Me.Label16.Text = "수납시 자주 사용하는 할인 항목을 등록하여 간편하게 할인 적용이 가능합니다."
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDiscountRemove
        '
        Me.btnDiscountRemove.ForeColor = System.Drawing.Color.Black
        Me.btnDiscountRemove.Location = New System.Drawing.Point(200, 464)
        Me.btnDiscountRemove.Name = "btnDiscountRemove"
        Me.btnDiscountRemove.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnDiscountRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnDiscountRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnDiscountRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnDiscountRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnDiscountRemove.SetFocusMark = True
        Me.btnDiscountRemove.SetImageXGap = 0
        Me.btnDiscountRemove.SetImageYGap = 0
        Me.btnDiscountRemove.SetLeftRounding = True
        Me.btnDiscountRemove.SetOnOff = True
        Me.btnDiscountRemove.SetRightRounding = True
        Me.btnDiscountRemove.SetSubTextMode = False
        Me.btnDiscountRemove.SetXGap = 0
        Me.btnDiscountRemove.SetYGap = 0
        Me.btnDiscountRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnDiscountRemove.TabIndex = 33
        Me.btnDiscountRemove.Text = "삭제"
        Me.btnDiscountRemove.UseVisualStyleBackColor = True
        '
        'btnDiscountModify
        '
        Me.btnDiscountModify.ForeColor = System.Drawing.Color.Black
        Me.btnDiscountModify.Location = New System.Drawing.Point(104, 464)
        Me.btnDiscountModify.Name = "btnDiscountModify"
        Me.btnDiscountModify.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnDiscountModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnDiscountModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnDiscountModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnDiscountModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnDiscountModify.SetFocusMark = True
        Me.btnDiscountModify.SetImageXGap = 0
        Me.btnDiscountModify.SetImageYGap = 0
        Me.btnDiscountModify.SetLeftRounding = True
        Me.btnDiscountModify.SetOnOff = True
        Me.btnDiscountModify.SetRightRounding = True
        Me.btnDiscountModify.SetSubTextMode = False
        Me.btnDiscountModify.SetXGap = 0
        Me.btnDiscountModify.SetYGap = 0
        Me.btnDiscountModify.Size = New System.Drawing.Size(88, 24)
        Me.btnDiscountModify.TabIndex = 32
        Me.btnDiscountModify.Text = "수정"
        Me.btnDiscountModify.UseVisualStyleBackColor = True
        '
        'lvDiscount
        '
        Me.lvDiscount.AllowColumnReorder = True
        Me.lvDiscount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvDiscount.AutoNoResult = False
        Me.lvDiscount.AutoSort = True
        Me.lvDiscount.AutoSortEndUpdate = True
        Me.lvDiscount.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader23})
        Me.lvDiscount.fnSetColumnSizeSaveTF = True
        Me.lvDiscount.fnSetCopyTF = True
        Me.lvDiscount.fnSetDelTF = True
        Me.lvDiscount.fnUseFilterTF = False
        Me.lvDiscount.FullRowSelect = True
        Me.lvDiscount.GridLines = True
        Me.lvDiscount.HideSelection = False
        Me.lvDiscount.Location = New System.Drawing.Point(8, 64)
        Me.lvDiscount.MultiSelect = False
        Me.lvDiscount.Name = "lvDiscount"
        Me.lvDiscount.Size = New System.Drawing.Size(680, 392)
        Me.lvDiscount.TabIndex = 31
        Me.lvDiscount.UseCompatibleStateImageBehavior = False
        Me.lvDiscount.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "할인 구분"
        Me.ColumnHeader20.Width = 150
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "구분"
        Me.ColumnHeader21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader21.Width = 100
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "금액"
        Me.ColumnHeader23.Width = 200
        '
        'btnDiscountAdd
        '
        Me.btnDiscountAdd.ForeColor = System.Drawing.Color.Black
        Me.btnDiscountAdd.Location = New System.Drawing.Point(8, 464)
        Me.btnDiscountAdd.Name = "btnDiscountAdd"
        Me.btnDiscountAdd.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnDiscountAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnDiscountAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnDiscountAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnDiscountAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnDiscountAdd.SetFocusMark = True
        Me.btnDiscountAdd.SetImageXGap = 0
        Me.btnDiscountAdd.SetImageYGap = 0
        Me.btnDiscountAdd.SetLeftRounding = True
        Me.btnDiscountAdd.SetOnOff = True
        Me.btnDiscountAdd.SetRightRounding = True
        Me.btnDiscountAdd.SetSubTextMode = False
        Me.btnDiscountAdd.SetXGap = 0
        Me.btnDiscountAdd.SetYGap = 0
        Me.btnDiscountAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnDiscountAdd.TabIndex = 4
        Me.btnDiscountAdd.Text = "할인 등록"
        Me.btnDiscountAdd.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(568, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "할인 프로그램 설정"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRegReasonList
        '
        Me.pnlRegReasonList.Controls.Add(Me.Label8)
        Me.pnlRegReasonList.Controls.Add(Me.btnRegReasonDown)
        Me.pnlRegReasonList.Controls.Add(Me.btnRegReasonUp)
        Me.pnlRegReasonList.Controls.Add(Me.btnRegReasonRemove)
        Me.pnlRegReasonList.Controls.Add(Me.btnRegReasonModify)
        Me.pnlRegReasonList.Controls.Add(Me.lvRegReason)
        Me.pnlRegReasonList.Controls.Add(Me.btnRegReasonAdd)
        Me.pnlRegReasonList.Controls.Add(Me.Label4)
        Me.pnlRegReasonList.fnSetDiameter = 0
        Me.pnlRegReasonList.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlRegReasonList.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlRegReasonList.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlRegReasonList.Location = New System.Drawing.Point(208, 8)
        Me.pnlRegReasonList.Name = "pnlRegReasonList"
        Me.pnlRegReasonList.Size = New System.Drawing.Size(696, 496)
        Me.pnlRegReasonList.TabIndex = 39
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(8, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(680, 23)
        Me.Label8.TabIndex = 42
        Me.Label8.Text = "회원의 매장 등록 목적을 설정하여 등록목적별로 회원을 분류할 수 있습니다."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnRegReasonDown
        '
        Me.btnRegReasonDown.ForeColor = System.Drawing.Color.Black
        Me.btnRegReasonDown.Image = My.Resources.Resources.arrow_down
        Me.btnRegReasonDown.Location = New System.Drawing.Point(656, 464)
        Me.btnRegReasonDown.Name = "btnRegReasonDown"
        Me.btnRegReasonDown.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnRegReasonDown.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnRegReasonDown.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnRegReasonDown.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnRegReasonDown.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnRegReasonDown.SetFocusMark = True
        Me.btnRegReasonDown.SetImageXGap = 0
        Me.btnRegReasonDown.SetImageYGap = 0
        Me.btnRegReasonDown.SetLeftRounding = True
        Me.btnRegReasonDown.SetOnOff = True
        Me.btnRegReasonDown.SetRightRounding = True
        Me.btnRegReasonDown.SetSubTextMode = False
        Me.btnRegReasonDown.SetXGap = 0
        Me.btnRegReasonDown.SetYGap = 0
        Me.btnRegReasonDown.Size = New System.Drawing.Size(32, 24)
        Me.btnRegReasonDown.TabIndex = 37
        Me.btnRegReasonDown.Text = " "
        Me.btnRegReasonDown.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRegReasonDown.UseVisualStyleBackColor = True
        '
        'btnRegReasonUp
        '
        Me.btnRegReasonUp.ForeColor = System.Drawing.Color.Black
        Me.btnRegReasonUp.Image = My.Resources.Resources.arrow_up
        Me.btnRegReasonUp.Location = New System.Drawing.Point(616, 464)
        Me.btnRegReasonUp.Name = "btnRegReasonUp"
        Me.btnRegReasonUp.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnRegReasonUp.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnRegReasonUp.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnRegReasonUp.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnRegReasonUp.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnRegReasonUp.SetFocusMark = True
        Me.btnRegReasonUp.SetImageXGap = 0
        Me.btnRegReasonUp.SetImageYGap = 0
        Me.btnRegReasonUp.SetLeftRounding = True
        Me.btnRegReasonUp.SetOnOff = True
        Me.btnRegReasonUp.SetRightRounding = True
        Me.btnRegReasonUp.SetSubTextMode = False
        Me.btnRegReasonUp.SetXGap = 0
        Me.btnRegReasonUp.SetYGap = 0
        Me.btnRegReasonUp.Size = New System.Drawing.Size(32, 24)
        Me.btnRegReasonUp.TabIndex = 36
        Me.btnRegReasonUp.Text = " "
        Me.btnRegReasonUp.UseVisualStyleBackColor = True
        '
        'btnRegReasonRemove
        '
        Me.btnRegReasonRemove.ForeColor = System.Drawing.Color.Black
        Me.btnRegReasonRemove.Location = New System.Drawing.Point(200, 464)
        Me.btnRegReasonRemove.Name = "btnRegReasonRemove"
        Me.btnRegReasonRemove.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnRegReasonRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnRegReasonRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnRegReasonRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnRegReasonRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnRegReasonRemove.SetFocusMark = True
        Me.btnRegReasonRemove.SetImageXGap = 0
        Me.btnRegReasonRemove.SetImageYGap = 0
        Me.btnRegReasonRemove.SetLeftRounding = True
        Me.btnRegReasonRemove.SetOnOff = True
        Me.btnRegReasonRemove.SetRightRounding = True
        Me.btnRegReasonRemove.SetSubTextMode = False
        Me.btnRegReasonRemove.SetXGap = 0
        Me.btnRegReasonRemove.SetYGap = 0
        Me.btnRegReasonRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnRegReasonRemove.TabIndex = 33
        Me.btnRegReasonRemove.Text = "삭제"
        Me.btnRegReasonRemove.UseVisualStyleBackColor = True
        '
        'btnRegReasonModify
        '
        Me.btnRegReasonModify.ForeColor = System.Drawing.Color.Black
        Me.btnRegReasonModify.Location = New System.Drawing.Point(104, 464)
        Me.btnRegReasonModify.Name = "btnRegReasonModify"
        Me.btnRegReasonModify.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnRegReasonModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnRegReasonModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnRegReasonModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnRegReasonModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnRegReasonModify.SetFocusMark = True
        Me.btnRegReasonModify.SetImageXGap = 0
        Me.btnRegReasonModify.SetImageYGap = 0
        Me.btnRegReasonModify.SetLeftRounding = True
        Me.btnRegReasonModify.SetOnOff = True
        Me.btnRegReasonModify.SetRightRounding = True
        Me.btnRegReasonModify.SetSubTextMode = False
        Me.btnRegReasonModify.SetXGap = 0
        Me.btnRegReasonModify.SetYGap = 0
        Me.btnRegReasonModify.Size = New System.Drawing.Size(88, 24)
        Me.btnRegReasonModify.TabIndex = 32
        Me.btnRegReasonModify.Text = "수정"
        Me.btnRegReasonModify.UseVisualStyleBackColor = True
        '
        'lvRegReason
        '
        Me.lvRegReason.AllowColumnReorder = True
        Me.lvRegReason.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvRegReason.AutoNoResult = False
        Me.lvRegReason.AutoSort = True
        Me.lvRegReason.AutoSortEndUpdate = True
        Me.lvRegReason.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader26})
        Me.lvRegReason.fnSetColumnSizeSaveTF = True
        Me.lvRegReason.fnSetCopyTF = True
        Me.lvRegReason.fnSetDelTF = True
        Me.lvRegReason.fnUseFilterTF = False
        Me.lvRegReason.FullRowSelect = True
        Me.lvRegReason.GridLines = True
        Me.lvRegReason.HideSelection = False
        Me.lvRegReason.Location = New System.Drawing.Point(8, 64)
        Me.lvRegReason.MultiSelect = False
        Me.lvRegReason.Name = "lvRegReason"
        Me.lvRegReason.Size = New System.Drawing.Size(680, 392)
        Me.lvRegReason.TabIndex = 31
        Me.lvRegReason.UseCompatibleStateImageBehavior = False
        Me.lvRegReason.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "등록 목적"
        Me.ColumnHeader26.Width = 150
        '
        'btnRegReasonAdd
        '
        Me.btnRegReasonAdd.ForeColor = System.Drawing.Color.Black
        Me.btnRegReasonAdd.Location = New System.Drawing.Point(8, 464)
        Me.btnRegReasonAdd.Name = "btnRegReasonAdd"
        Me.btnRegReasonAdd.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnRegReasonAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnRegReasonAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnRegReasonAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnRegReasonAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnRegReasonAdd.SetFocusMark = True
        Me.btnRegReasonAdd.SetImageXGap = 0
        Me.btnRegReasonAdd.SetImageYGap = 0
        Me.btnRegReasonAdd.SetLeftRounding = True
        Me.btnRegReasonAdd.SetOnOff = True
        Me.btnRegReasonAdd.SetRightRounding = True
        Me.btnRegReasonAdd.SetSubTextMode = False
        Me.btnRegReasonAdd.SetXGap = 0
        Me.btnRegReasonAdd.SetYGap = 0
        Me.btnRegReasonAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnRegReasonAdd.TabIndex = 4
        Me.btnRegReasonAdd.Text = "구분 등록"
        Me.btnRegReasonAdd.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(568, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "등록 목적"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlAdverChannelList
        '
        Me.pnlAdverChannelList.Controls.Add(Me.Label9)
        Me.pnlAdverChannelList.Controls.Add(Me.btnAdverChannelDown)
        Me.pnlAdverChannelList.Controls.Add(Me.btnAdverChannelUp)
        Me.pnlAdverChannelList.Controls.Add(Me.btnAdverChannelRemove)
        Me.pnlAdverChannelList.Controls.Add(Me.btnAdverChannelModify)
        Me.pnlAdverChannelList.Controls.Add(Me.lvAdverChannel)
        Me.pnlAdverChannelList.Controls.Add(Me.btnAdverChannelAdd)
        Me.pnlAdverChannelList.Controls.Add(Me.Label5)
        Me.pnlAdverChannelList.fnSetDiameter = 0
        Me.pnlAdverChannelList.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlAdverChannelList.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlAdverChannelList.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlAdverChannelList.Location = New System.Drawing.Point(208, 8)
        Me.pnlAdverChannelList.Name = "pnlAdverChannelList"
        Me.pnlAdverChannelList.Size = New System.Drawing.Size(696, 496)
        Me.pnlAdverChannelList.TabIndex = 40
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(8, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(680, 23)
        Me.Label9.TabIndex = 43
        Me.Label9.Text = "회원의 매장을 알게된 경로를 설정하여 유입경로별로 회원을 분류할 수 있습니다."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAdverChannelDown
        '
        Me.btnAdverChannelDown.ForeColor = System.Drawing.Color.Black
        Me.btnAdverChannelDown.Image = My.Resources.Resources.arrow_down
        Me.btnAdverChannelDown.Location = New System.Drawing.Point(656, 464)
        Me.btnAdverChannelDown.Name = "btnAdverChannelDown"
        Me.btnAdverChannelDown.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnAdverChannelDown.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnAdverChannelDown.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnAdverChannelDown.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnAdverChannelDown.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnAdverChannelDown.SetFocusMark = True
        Me.btnAdverChannelDown.SetImageXGap = 0
        Me.btnAdverChannelDown.SetImageYGap = 0
        Me.btnAdverChannelDown.SetLeftRounding = True
        Me.btnAdverChannelDown.SetOnOff = True
        Me.btnAdverChannelDown.SetRightRounding = True
        Me.btnAdverChannelDown.SetSubTextMode = False
        Me.btnAdverChannelDown.SetXGap = 0
        Me.btnAdverChannelDown.SetYGap = 0
        Me.btnAdverChannelDown.Size = New System.Drawing.Size(32, 24)
        Me.btnAdverChannelDown.TabIndex = 37
        Me.btnAdverChannelDown.Text = " "
        Me.btnAdverChannelDown.UseVisualStyleBackColor = True
        '
        'btnAdverChannelUp
        '
        Me.btnAdverChannelUp.ForeColor = System.Drawing.Color.Black
        Me.btnAdverChannelUp.Image = My.Resources.Resources.arrow_up
        Me.btnAdverChannelUp.Location = New System.Drawing.Point(616, 464)
        Me.btnAdverChannelUp.Name = "btnAdverChannelUp"
        Me.btnAdverChannelUp.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnAdverChannelUp.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnAdverChannelUp.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnAdverChannelUp.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnAdverChannelUp.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnAdverChannelUp.SetFocusMark = True
        Me.btnAdverChannelUp.SetImageXGap = 0
        Me.btnAdverChannelUp.SetImageYGap = 0
        Me.btnAdverChannelUp.SetLeftRounding = True
        Me.btnAdverChannelUp.SetOnOff = True
        Me.btnAdverChannelUp.SetRightRounding = True
        Me.btnAdverChannelUp.SetSubTextMode = False
        Me.btnAdverChannelUp.SetXGap = 0
        Me.btnAdverChannelUp.SetYGap = 0
        Me.btnAdverChannelUp.Size = New System.Drawing.Size(32, 24)
        Me.btnAdverChannelUp.TabIndex = 36
        Me.btnAdverChannelUp.Text = " "
        Me.btnAdverChannelUp.UseVisualStyleBackColor = True
        '
        'btnAdverChannelRemove
        '
        Me.btnAdverChannelRemove.ForeColor = System.Drawing.Color.Black
        Me.btnAdverChannelRemove.Location = New System.Drawing.Point(200, 464)
        Me.btnAdverChannelRemove.Name = "btnAdverChannelRemove"
        Me.btnAdverChannelRemove.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnAdverChannelRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnAdverChannelRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnAdverChannelRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnAdverChannelRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnAdverChannelRemove.SetFocusMark = True
        Me.btnAdverChannelRemove.SetImageXGap = 0
        Me.btnAdverChannelRemove.SetImageYGap = 0
        Me.btnAdverChannelRemove.SetLeftRounding = True
        Me.btnAdverChannelRemove.SetOnOff = True
        Me.btnAdverChannelRemove.SetRightRounding = True
        Me.btnAdverChannelRemove.SetSubTextMode = False
        Me.btnAdverChannelRemove.SetXGap = 0
        Me.btnAdverChannelRemove.SetYGap = 0
        Me.btnAdverChannelRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnAdverChannelRemove.TabIndex = 33
        Me.btnAdverChannelRemove.Text = "삭제"
        Me.btnAdverChannelRemove.UseVisualStyleBackColor = True
        '
        'btnAdverChannelModify
        '
        Me.btnAdverChannelModify.ForeColor = System.Drawing.Color.Black
        Me.btnAdverChannelModify.Location = New System.Drawing.Point(104, 464)
        Me.btnAdverChannelModify.Name = "btnAdverChannelModify"
        Me.btnAdverChannelModify.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnAdverChannelModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnAdverChannelModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnAdverChannelModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnAdverChannelModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnAdverChannelModify.SetFocusMark = True
        Me.btnAdverChannelModify.SetImageXGap = 0
        Me.btnAdverChannelModify.SetImageYGap = 0
        Me.btnAdverChannelModify.SetLeftRounding = True
        Me.btnAdverChannelModify.SetOnOff = True
        Me.btnAdverChannelModify.SetRightRounding = True
        Me.btnAdverChannelModify.SetSubTextMode = False
        Me.btnAdverChannelModify.SetXGap = 0
        Me.btnAdverChannelModify.SetYGap = 0
        Me.btnAdverChannelModify.Size = New System.Drawing.Size(88, 24)
        Me.btnAdverChannelModify.TabIndex = 32
        Me.btnAdverChannelModify.Text = "수정"
        Me.btnAdverChannelModify.UseVisualStyleBackColor = True
        '
        'lvAdverChannel
        '
        Me.lvAdverChannel.AllowColumnReorder = True
        Me.lvAdverChannel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvAdverChannel.AutoNoResult = False
        Me.lvAdverChannel.AutoSort = True
        Me.lvAdverChannel.AutoSortEndUpdate = True
        Me.lvAdverChannel.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader27})
        Me.lvAdverChannel.fnSetColumnSizeSaveTF = True
        Me.lvAdverChannel.fnSetCopyTF = True
        Me.lvAdverChannel.fnSetDelTF = True
        Me.lvAdverChannel.fnUseFilterTF = False
        Me.lvAdverChannel.FullRowSelect = True
        Me.lvAdverChannel.GridLines = True
        Me.lvAdverChannel.HideSelection = False
        Me.lvAdverChannel.Location = New System.Drawing.Point(8, 64)
        Me.lvAdverChannel.MultiSelect = False
        Me.lvAdverChannel.Name = "lvAdverChannel"
        Me.lvAdverChannel.Size = New System.Drawing.Size(680, 392)
        Me.lvAdverChannel.TabIndex = 31
        Me.lvAdverChannel.UseCompatibleStateImageBehavior = False
        Me.lvAdverChannel.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "유입 경로"
        Me.ColumnHeader27.Width = 150
        '
        'btnAdverChannelAdd
        '
        Me.btnAdverChannelAdd.ForeColor = System.Drawing.Color.Black
        Me.btnAdverChannelAdd.Location = New System.Drawing.Point(8, 464)
        Me.btnAdverChannelAdd.Name = "btnAdverChannelAdd"
        Me.btnAdverChannelAdd.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnAdverChannelAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnAdverChannelAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnAdverChannelAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnAdverChannelAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnAdverChannelAdd.SetFocusMark = True
        Me.btnAdverChannelAdd.SetImageXGap = 0
        Me.btnAdverChannelAdd.SetImageYGap = 0
        Me.btnAdverChannelAdd.SetLeftRounding = True
        Me.btnAdverChannelAdd.SetOnOff = True
        Me.btnAdverChannelAdd.SetRightRounding = True
        Me.btnAdverChannelAdd.SetSubTextMode = False
        Me.btnAdverChannelAdd.SetXGap = 0
        Me.btnAdverChannelAdd.SetYGap = 0
        Me.btnAdverChannelAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnAdverChannelAdd.TabIndex = 4
        Me.btnAdverChannelAdd.Text = "구분 등록"
        Me.btnAdverChannelAdd.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(568, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "유입 경로"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlCoachTemp
        '
        Me.pnlCoachTemp.Controls.Add(Me.Label15)
        Me.pnlCoachTemp.Controls.Add(Me.lvCoachTemp)
        Me.pnlCoachTemp.Controls.Add(Me.btnCoachDivDown)
        Me.pnlCoachTemp.Controls.Add(btnCoachDivUp)
        Me.pnlCoachTemp.Controls.Add(Me.btnCoachDivRemove)
        Me.pnlCoachTemp.Controls.Add(Me.btnCoachDivModify)
        Me.pnlCoachTemp.Controls.Add(Me.btnCoachDivAdd)
        Me.pnlCoachTemp.Controls.Add(Me.lvCoachDiv)
        Me.pnlCoachTemp.Controls.Add(Me.btnCoachTempRemove)
        Me.pnlCoachTemp.Controls.Add(Me.btnCoachTempModify)
        Me.pnlCoachTemp.Controls.Add(Me.btnCoachTempAdd)
        Me.pnlCoachTemp.Controls.Add(Me.Label6)
        Me.pnlCoachTemp.fnSetDiameter = 0
        Me.pnlCoachTemp.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlCoachTemp.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlCoachTemp.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlCoachTemp.Location = New System.Drawing.Point(208, 8)
        Me.pnlCoachTemp.Name = "pnlCoachTemp"
        Me.pnlCoachTemp.Size = New System.Drawing.Size(696, 496)
        Me.pnlCoachTemp.TabIndex = 41
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Location = New System.Drawing.Point(8, 32)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(680, 23)
        Me.Label15.TabIndex = 43
        Me.Label15.Text = "회원에게 코칭 프로그램을 설정합니다. 코칭을 지정하면, 출입시 오늘 해야할 운동을 표시할 수 있습니다."
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvCoachTemp
        '
        Me.lvCoachTemp.AllowColumnReorder = True
        Me.lvCoachTemp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvCoachTemp.AutoNoResult = False
        Me.lvCoachTemp.AutoSort = True
        Me.lvCoachTemp.AutoSortEndUpdate = True
        Me.lvCoachTemp.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader51, Me.ColumnHeader52, Me.ColumnHeader53, Me.ColumnHeader54})
        Me.lvCoachTemp.fnSetColumnSizeSaveTF = True
        Me.lvCoachTemp.fnSetCopyTF = True
        Me.lvCoachTemp.fnSetDelTF = True
        Me.lvCoachTemp.fnUseFilterTF = False
        Me.lvCoachTemp.FullRowSelect = True
        Me.lvCoachTemp.GridLines = True
        Me.lvCoachTemp.HideSelection = False
        Me.lvCoachTemp.Location = New System.Drawing.Point(8, 216)
        Me.lvCoachTemp.MultiSelect = False
        Me.lvCoachTemp.Name = "lvCoachTemp"
        Me.lvCoachTemp.Size = New System.Drawing.Size(680, 240)
        Me.lvCoachTemp.TabIndex = 42
        Me.lvCoachTemp.UseCompatibleStateImageBehavior = False
        Me.lvCoachTemp.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader51
        '
        Me.ColumnHeader51.Text = "일자"
        '
        'ColumnHeader52
        '
        Me.ColumnHeader52.Text = "단계"
        Me.ColumnHeader52.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader53
        '
        Me.ColumnHeader53.Text = "운동 내용"
        Me.ColumnHeader53.Width = 300
        '
        'ColumnHeader54
        '
        Me.ColumnHeader54.Text = "횟수"
        Me.ColumnHeader54.Width = 150
        '
        'btnCoachDivDown
        '
        Me.btnCoachDivDown.ForeColor = System.Drawing.Color.Black
        Me.btnCoachDivDown.Image = My.Resources.Resources.arrow_down
        Me.btnCoachDivDown.Location = New System.Drawing.Point(656, 176)
        Me.btnCoachDivDown.Name = "btnCoachDivDown"
        Me.btnCoachDivDown.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnCoachDivDown.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCoachDivDown.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCoachDivDown.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCoachDivDown.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCoachDivDown.SetFocusMark = True
        Me.btnCoachDivDown.SetImageXGap = 0
        Me.btnCoachDivDown.SetImageYGap = 0
        Me.btnCoachDivDown.SetLeftRounding = True
        Me.btnCoachDivDown.SetOnOff = True
        Me.btnCoachDivDown.SetRightRounding = True
        Me.btnCoachDivDown.SetSubTextMode = False
        Me.btnCoachDivDown.SetXGap = 0
        Me.btnCoachDivDown.SetYGap = 0
        Me.btnCoachDivDown.Size = New System.Drawing.Size(32, 24)
        Me.btnCoachDivDown.TabIndex = 41
        Me.btnCoachDivDown.Text = " "
        Me.btnCoachDivDown.UseVisualStyleBackColor = True
        '
        'btnCoachDivRemove
        '
        Me.btnCoachDivRemove.ForeColor = System.Drawing.Color.Black
        Me.btnCoachDivRemove.Location = New System.Drawing.Point(200, 176)
        Me.btnCoachDivRemove.Name = "btnCoachDivRemove"
        Me.btnCoachDivRemove.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnCoachDivRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCoachDivRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCoachDivRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCoachDivRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCoachDivRemove.SetFocusMark = True
        Me.btnCoachDivRemove.SetImageXGap = 0
        Me.btnCoachDivRemove.SetImageYGap = 0
        Me.btnCoachDivRemove.SetLeftRounding = True
        Me.btnCoachDivRemove.SetOnOff = True
        Me.btnCoachDivRemove.SetRightRounding = True
        Me.btnCoachDivRemove.SetSubTextMode = False
        Me.btnCoachDivRemove.SetXGap = 0
        Me.btnCoachDivRemove.SetYGap = 0
        Me.btnCoachDivRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnCoachDivRemove.TabIndex = 39
        Me.btnCoachDivRemove.Text = "삭제"
        Me.btnCoachDivRemove.UseVisualStyleBackColor = True
        '
        'btnCoachDivModify
        '
        Me.btnCoachDivModify.ForeColor = System.Drawing.Color.Black
        Me.btnCoachDivModify.Location = New System.Drawing.Point(104, 176)
        Me.btnCoachDivModify.Name = "btnCoachDivModify"
        Me.btnCoachDivModify.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnCoachDivModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCoachDivModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCoachDivModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCoachDivModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCoachDivModify.SetFocusMark = True
        Me.btnCoachDivModify.SetImageXGap = 0
        Me.btnCoachDivModify.SetImageYGap = 0
        Me.btnCoachDivModify.SetLeftRounding = True
        Me.btnCoachDivModify.SetOnOff = True
        Me.btnCoachDivModify.SetRightRounding = True
        Me.btnCoachDivModify.SetSubTextMode = False
        Me.btnCoachDivModify.SetXGap = 0
        Me.btnCoachDivModify.SetYGap = 0
        Me.btnCoachDivModify.Size = New System.Drawing.Size(88, 24)
        Me.btnCoachDivModify.TabIndex = 38
        Me.btnCoachDivModify.Text = "수정"
        Me.btnCoachDivModify.UseVisualStyleBackColor = True
        '
        'btnCoachDivAdd
        '
        Me.btnCoachDivAdd.ForeColor = System.Drawing.Color.Black
        Me.btnCoachDivAdd.Location = New System.Drawing.Point(8, 176)
        Me.btnCoachDivAdd.Name = "btnCoachDivAdd"
        Me.btnCoachDivAdd.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnCoachDivAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCoachDivAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCoachDivAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCoachDivAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCoachDivAdd.SetFocusMark = True
        Me.btnCoachDivAdd.SetImageXGap = 0
        Me.btnCoachDivAdd.SetImageYGap = 0
        Me.btnCoachDivAdd.SetLeftRounding = True
        Me.btnCoachDivAdd.SetOnOff = True
        Me.btnCoachDivAdd.SetRightRounding = True
        Me.btnCoachDivAdd.SetSubTextMode = False
        Me.btnCoachDivAdd.SetXGap = 0
        Me.btnCoachDivAdd.SetYGap = 0
        Me.btnCoachDivAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnCoachDivAdd.TabIndex = 37
        Me.btnCoachDivAdd.Text = "등록"
        Me.btnCoachDivAdd.UseVisualStyleBackColor = True
        '
        'lvCoachDiv
        '
        Me.lvCoachDiv.AllowColumnReorder = True
        Me.lvCoachDiv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvCoachDiv.AutoNoResult = False
        Me.lvCoachDiv.AutoSort = True
        Me.lvCoachDiv.AutoSortEndUpdate = True
        Me.lvCoachDiv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader28})
        Me.lvCoachDiv.fnSetColumnSizeSaveTF = True
        Me.lvCoachDiv.fnSetCopyTF = True
        Me.lvCoachDiv.fnSetDelTF = True
        Me.lvCoachDiv.fnUseFilterTF = False
        Me.lvCoachDiv.FullRowSelect = True
        Me.lvCoachDiv.GridLines = True
        Me.lvCoachDiv.HideSelection = False
        Me.lvCoachDiv.Location = New System.Drawing.Point(8, 64)
        Me.lvCoachDiv.MultiSelect = False
        Me.lvCoachDiv.Name = "lvCoachDiv"
        Me.lvCoachDiv.Size = New System.Drawing.Size(680, 104)
        Me.lvCoachDiv.TabIndex = 36
        Me.lvCoachDiv.UseCompatibleStateImageBehavior = False
        Me.lvCoachDiv.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "코칭 구분"
        Me.ColumnHeader28.Width = 230
        '
        'btnCoachTempRemove
        '
        Me.btnCoachTempRemove.ForeColor = System.Drawing.Color.Black
        Me.btnCoachTempRemove.Location = New System.Drawing.Point(200, 464)
        Me.btnCoachTempRemove.Name = "btnCoachTempRemove"
        Me.btnCoachTempRemove.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnCoachTempRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCoachTempRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCoachTempRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCoachTempRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCoachTempRemove.SetFocusMark = True
        Me.btnCoachTempRemove.SetImageXGap = 0
        Me.btnCoachTempRemove.SetImageYGap = 0
        Me.btnCoachTempRemove.SetLeftRounding = True
        Me.btnCoachTempRemove.SetOnOff = True
        Me.btnCoachTempRemove.SetRightRounding = True
        Me.btnCoachTempRemove.SetSubTextMode = False
        Me.btnCoachTempRemove.SetXGap = 0
        Me.btnCoachTempRemove.SetYGap = 0
        Me.btnCoachTempRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnCoachTempRemove.TabIndex = 33
        Me.btnCoachTempRemove.Text = "삭제"
        Me.btnCoachTempRemove.UseVisualStyleBackColor = True
        '
        'btnCoachTempModify
        '
        Me.btnCoachTempModify.ForeColor = System.Drawing.Color.Black
        Me.btnCoachTempModify.Location = New System.Drawing.Point(104, 464)
        Me.btnCoachTempModify.Name = "btnCoachTempModify"
        Me.btnCoachTempModify.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnCoachTempModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCoachTempModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCoachTempModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCoachTempModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCoachTempModify.SetFocusMark = True
        Me.btnCoachTempModify.SetImageXGap = 0
        Me.btnCoachTempModify.SetImageYGap = 0
        Me.btnCoachTempModify.SetLeftRounding = True
        Me.btnCoachTempModify.SetOnOff = True
        Me.btnCoachTempModify.SetRightRounding = True
        Me.btnCoachTempModify.SetSubTextMode = False
        Me.btnCoachTempModify.SetXGap = 0
        Me.btnCoachTempModify.SetYGap = 0
        Me.btnCoachTempModify.Size = New System.Drawing.Size(88, 24)
        Me.btnCoachTempModify.TabIndex = 32
        Me.btnCoachTempModify.Text = "수정"
        Me.btnCoachTempModify.UseVisualStyleBackColor = True
        '
        'btnCoachTempAdd
        '
        Me.btnCoachTempAdd.ForeColor = System.Drawing.Color.Black
        Me.btnCoachTempAdd.Location = New System.Drawing.Point(8, 464)
        Me.btnCoachTempAdd.Name = "btnCoachTempAdd"
        Me.btnCoachTempAdd.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnCoachTempAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCoachTempAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCoachTempAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCoachTempAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCoachTempAdd.SetFocusMark = True
        Me.btnCoachTempAdd.SetImageXGap = 0
        Me.btnCoachTempAdd.SetImageYGap = 0
        Me.btnCoachTempAdd.SetLeftRounding = True
        Me.btnCoachTempAdd.SetOnOff = True
        Me.btnCoachTempAdd.SetRightRounding = True
        Me.btnCoachTempAdd.SetSubTextMode = False
        Me.btnCoachTempAdd.SetXGap = 0
        Me.btnCoachTempAdd.SetYGap = 0
        Me.btnCoachTempAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnCoachTempAdd.TabIndex = 4
        Me.btnCoachTempAdd.Text = "등록"
        Me.btnCoachTempAdd.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(8, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(568, 23)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "코칭 설정"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlLoginUser
        '
        Me.pnlLoginUser.Controls.Add(Me.Label79)
        Me.pnlLoginUser.Controls.Add(Me.btnLoginUserRemove)
        Me.pnlLoginUser.Controls.Add(Me.btnLoginUserModify)
        Me.pnlLoginUser.Controls.Add(Me.lvLoginUser)
        Me.pnlLoginUser.Controls.Add(Me.btnLoginUserAdd)
        Me.pnlLoginUser.Controls.Add(Me.Label43)
        Me.pnlLoginUser.fnSetDiameter = 0
        Me.pnlLoginUser.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlLoginUser.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlLoginUser.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlLoginUser.Location = New System.Drawing.Point(208, 8)
        Me.pnlLoginUser.Name = "pnlLoginUser"
        Me.pnlLoginUser.Size = New System.Drawing.Size(696, 496)
        Me.pnlLoginUser.TabIndex = 42
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.ForeColor = System.Drawing.Color.Gray
        Me.Label79.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label79.Location = New System.Drawing.Point(8, 32)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(560, 23)
        Me.Label79.TabIndex = 39
        Me.Label79.Text = "사용자를 등록하면 여러 아이디로 엔트로FIT을 이용할 수 있습니다."
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnLoginUserRemove
        '
        Me.btnLoginUserRemove.ForeColor = System.Drawing.Color.Black
        Me.btnLoginUserRemove.Location = New System.Drawing.Point(200, 464)
        Me.btnLoginUserRemove.Name = "btnLoginUserRemove"
        Me.btnLoginUserRemove.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnLoginUserRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnLoginUserRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnLoginUserRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnLoginUserRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnLoginUserRemove.SetFocusMark = True
        Me.btnLoginUserRemove.SetImageXGap = 0
        Me.btnLoginUserRemove.SetImageYGap = 0
        Me.btnLoginUserRemove.SetLeftRounding = True
        Me.btnLoginUserRemove.SetOnOff = True
        Me.btnLoginUserRemove.SetRightRounding = True
        Me.btnLoginUserRemove.SetSubTextMode = False
        Me.btnLoginUserRemove.SetXGap = 0
        Me.btnLoginUserRemove.SetYGap = 0
        Me.btnLoginUserRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnLoginUserRemove.TabIndex = 33
        Me.btnLoginUserRemove.Text = "삭제"
        Me.btnLoginUserRemove.UseVisualStyleBackColor = True
        '
        'btnLoginUserModify
        '
        Me.btnLoginUserModify.ForeColor = System.Drawing.Color.Black
        Me.btnLoginUserModify.Location = New System.Drawing.Point(104, 464)
        Me.btnLoginUserModify.Name = "btnLoginUserModify"
        Me.btnLoginUserModify.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnLoginUserModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnLoginUserModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnLoginUserModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnLoginUserModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnLoginUserModify.SetFocusMark = True
        Me.btnLoginUserModify.SetImageXGap = 0
        Me.btnLoginUserModify.SetImageYGap = 0
        Me.btnLoginUserModify.SetLeftRounding = True
        Me.btnLoginUserModify.SetOnOff = True
        Me.btnLoginUserModify.SetRightRounding = True
        Me.btnLoginUserModify.SetSubTextMode = False
        Me.btnLoginUserModify.SetXGap = 0
        Me.btnLoginUserModify.SetYGap = 0
        Me.btnLoginUserModify.Size = New System.Drawing.Size(88, 24)
        Me.btnLoginUserModify.TabIndex = 32
        Me.btnLoginUserModify.Text = "수정"
        Me.btnLoginUserModify.UseVisualStyleBackColor = True
        '
        'lvLoginUser
        '
        Me.lvLoginUser.AllowColumnReorder = True
        Me.lvLoginUser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvLoginUser.AutoNoResult = False
        Me.lvLoginUser.AutoSort = True
        Me.lvLoginUser.AutoSortEndUpdate = True
        Me.lvLoginUser.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader32, Me.ColumnHeader33, Me.ColumnHeader34})
        Me.lvLoginUser.fnSetColumnSizeSaveTF = True
        Me.lvLoginUser.fnSetCopyTF = True
        Me.lvLoginUser.fnSetDelTF = True
        Me.lvLoginUser.fnUseFilterTF = False
        Me.lvLoginUser.FullRowSelect = True
        Me.lvLoginUser.GridLines = True
        Me.lvLoginUser.HideSelection = False
        Me.lvLoginUser.Location = New System.Drawing.Point(8, 64)
        Me.lvLoginUser.MultiSelect = False
        Me.lvLoginUser.Name = "lvLoginUser"
        Me.lvLoginUser.Size = New System.Drawing.Size(680, 392)
        Me.lvLoginUser.TabIndex = 31
        Me.lvLoginUser.UseCompatibleStateImageBehavior = False
        Me.lvLoginUser.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "아이디"
        Me.ColumnHeader8.Width = 100
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "이름"
        Me.ColumnHeader30.Width = 100
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "로그인"
        Me.ColumnHeader31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "모바일"
        Me.ColumnHeader32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "로그인"
        Me.ColumnHeader33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader33.Width = 100
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "횟수"
        Me.ColumnHeader34.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnLoginUserAdd
        '
        Me.btnLoginUserAdd.ForeColor = System.Drawing.Color.Black
        Me.btnLoginUserAdd.Location = New System.Drawing.Point(8, 464)
        Me.btnLoginUserAdd.Name = "btnLoginUserAdd"
        Me.btnLoginUserAdd.SetButtonStyle = CType(6, RiverControl.RiverButton.ButtonColorStyle)
        Me.btnLoginUserAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnLoginUserAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnLoginUserAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnLoginUserAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnLoginUserAdd.SetFocusMark = True
        Me.btnLoginUserAdd.SetImageXGap = 0
        Me.btnLoginUserAdd.SetImageYGap = 0
        Me.btnLoginUserAdd.SetLeftRounding = True
        Me.btnLoginUserAdd.SetOnOff = True
        Me.btnLoginUserAdd.SetRightRounding = True
        Me.btnLoginUserAdd.SetSubTextMode = False
        Me.btnLoginUserAdd.SetXGap = 0
        Me.btnLoginUserAdd.SetYGap = 0
        Me.btnLoginUserAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnLoginUserAdd.TabIndex = 4
        Me.btnLoginUserAdd.Text = "코치 등록"
        Me.btnLoginUserAdd.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label43.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label43.Location = New System.Drawing.Point(8, 8)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(568, 23)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "코치 관리"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmConfigBasic
        '
        Me.ClientSize = New System.Drawing.Size(912, 544)
        Me.Controls.Add(Me.pnlLoginUser)
        Me.Controls.Add(Me.lvConfig)
        Me.Controls.Add(Me.pnlAdverChannelList)
        Me.Controls.Add(Me.pnlRegReasonList)
        Me.Controls.Add(Me.pnlWearList)
        Me.Controls.Add(Me.pnlLockerList)
        Me.Controls.Add(Me.pnlGroupList)
        Me.Controls.Add(Me.pnlBankList)
        Me.Controls.Add(Me.pnlProductList)
        Me.Controls.Add(Me.pnlCoachTemp)
        Me.Controls.Add(Me.pnlDiscountList)
        Me.DoubleBuffered = True
        Me.Name = "frmConfigBasic"
        Me.Text = "기초 자료 설정"
        Me.Controls.SetChildIndex(Me.pnlDiscountList, 0)
        Me.Controls.SetChildIndex(Me.pnlCoachTemp, 0)
        Me.Controls.SetChildIndex(Me.pnlProductList, 0)
        Me.Controls.SetChildIndex(Me.pnlBankList, 0)
        Me.Controls.SetChildIndex(Me.pnlGroupList, 0)
        Me.Controls.SetChildIndex(Me.pnlLockerList, 0)
        Me.Controls.SetChildIndex(Me.pnlWearList, 0)
        Me.Controls.SetChildIndex(Me.pnlRegReasonList, 0)
        Me.Controls.SetChildIndex(Me.pnlAdverChannelList, 0)
        Me.Controls.SetChildIndex(Me.lvConfig, 0)
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.Controls.SetChildIndex(Me.btnOk, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.pnlLoginUser, 0)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLockerList.ResumeLayout(False)
        Me.pnlProductList.ResumeLayout(False)
        Me.pnlGroupList.ResumeLayout(False)
        Me.pnlBankList.ResumeLayout(False)
        Me.pnlWearList.ResumeLayout(False)
        Me.pnlDiscountList.ResumeLayout(False)
        Me.pnlRegReasonList.ResumeLayout(False)
        Me.pnlAdverChannelList.ResumeLayout(False)
        Me.pnlCoachTemp.ResumeLayout(False)
        Me.pnlLoginUser.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
