<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigMessage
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigMessage))
        Me.imgConfigType = New System.Windows.Forms.ImageList(Me.components)
        Me.lvConfig = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pnlKakaoSender = New RiverControl.RiverPanel()
        Me.btnSenderIdRemove = New RiverControl.RiverButton()
        Me.btnSenderIdAdd = New RiverControl.RiverButton()
        Me.txtYellowId = New RiverControl.RiverTextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btnTemplateDown = New RiverControl.RiverButton()
        Me.btnTemplateUp = New RiverControl.RiverButton()
        Me.btnTemplateRemove = New RiverControl.RiverButton()
        Me.btnTemplateModify = New RiverControl.RiverButton()
        Me.btnTemplateAdd = New RiverControl.RiverButton()
        Me.lvKakaoTemplate = New RiverControl.RiverLsitView()
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label49 = New System.Windows.Forms.Label()
        Me.pnlSenderNumber = New RiverControl.RiverPanel()
        Me.btnSenderCoPhoneAdd = New RiverControl.RiverButton()
        Me.btnSenderDocAdd = New RiverControl.RiverButton()
        Me.btnSenderExpire = New RiverControl.RiverButton()
        Me.btnSenderPhoneAdd = New RiverControl.RiverButton()
        Me.btnSenderNumRemove = New RiverControl.RiverButton()
        Me.btnSenderNumModify = New RiverControl.RiverButton()
        Me.btnSenderNumAdd = New RiverControl.RiverButton()
        Me.lvSenderNum = New RiverControl.RiverLsitView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.pnlAutoSmsList = New RiverControl.RiverPanel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lvAutoSms = New RiverControl.RiverLsitView()
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnAutoSmsModify = New RiverControl.RiverButton()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.pnlAutoTalkList = New RiverControl.RiverPanel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lvTalk = New RiverControl.RiverLsitView()
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnTalkModify = New RiverControl.RiverButton()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.pnlKakaoTemplate = New RiverControl.RiverPanel()
        Me.pnlTalkTemplateAddTF = New System.Windows.Forms.Panel()
        Me.Label69 = New System.Windows.Forms.Label()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlKakaoSender.SuspendLayout()
        Me.pnlSenderNumber.SuspendLayout()
        Me.pnlAutoSmsList.SuspendLayout()
        Me.pnlAutoTalkList.SuspendLayout()
        Me.pnlKakaoTemplate.SuspendLayout()
        Me.pnlTalkTemplateAddTF.SuspendLayout()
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
        Me.pnlMain.Location = New System.Drawing.Point(568, 512)
        Me.pnlMain.Size = New System.Drawing.Size(144, 24)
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
        Me.lvConfig.TabIndex = 4
        Me.lvConfig.UseCompatibleStateImageBehavior = False
        Me.lvConfig.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "설정"
        Me.ColumnHeader1.Width = 144
        '
        'pnlKakaoSender
        '
        Me.pnlKakaoSender.Controls.Add(Me.btnSenderIdRemove)
        Me.pnlKakaoSender.Controls.Add(Me.btnSenderIdAdd)
        Me.pnlKakaoSender.Controls.Add(Me.txtYellowId)
        Me.pnlKakaoSender.Controls.Add(Me.Label20)
        Me.pnlKakaoSender.Controls.Add(Me.Label13)
        Me.pnlKakaoSender.Controls.Add(Me.Label17)
        Me.pnlKakaoSender.fnSetDiameter = 0
        Me.pnlKakaoSender.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlKakaoSender.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlKakaoSender.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlKakaoSender.Location = New System.Drawing.Point(208, 8)
        Me.pnlKakaoSender.Name = "pnlKakaoSender"
        Me.pnlKakaoSender.Size = New System.Drawing.Size(696, 496)
        Me.pnlKakaoSender.TabIndex = 46
        Me.pnlKakaoSender.Visible = False
        '
        'btnSenderIdRemove
        '
        Me.btnSenderIdRemove.ForeColor = System.Drawing.Color.Black
        Me.btnSenderIdRemove.Location = New System.Drawing.Point(400, 64)
        Me.btnSenderIdRemove.Name = "btnSenderIdRemove"
        Me.btnSenderIdRemove.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue
        Me.btnSenderIdRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSenderIdRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSenderIdRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSenderIdRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSenderIdRemove.SetFocusMark = True
        Me.btnSenderIdRemove.SetImageXGap = 0
        Me.btnSenderIdRemove.SetImageYGap = 0
        Me.btnSenderIdRemove.SetLeftRounding = True
        Me.btnSenderIdRemove.SetOnOff = True
        Me.btnSenderIdRemove.SetRightRounding = True
        Me.btnSenderIdRemove.SetSubTextMode = False
        Me.btnSenderIdRemove.SetXGap = 0
        Me.btnSenderIdRemove.SetYGap = 0
        Me.btnSenderIdRemove.Size = New System.Drawing.Size(104, 24)
        Me.btnSenderIdRemove.TabIndex = 7
        Me.btnSenderIdRemove.Text = "카카오톡 삭제"
        Me.btnSenderIdRemove.UseVisualStyleBackColor = True
        '
        'btnSenderIdAdd
        '
        Me.btnSenderIdAdd.ForeColor = System.Drawing.Color.Black
        Me.btnSenderIdAdd.Location = New System.Drawing.Point(288, 64)
        Me.btnSenderIdAdd.Name = "btnSenderIdAdd"
        Me.btnSenderIdAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue
        Me.btnSenderIdAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSenderIdAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSenderIdAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSenderIdAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSenderIdAdd.SetFocusMark = True
        Me.btnSenderIdAdd.SetImageXGap = 0
        Me.btnSenderIdAdd.SetImageYGap = 0
        Me.btnSenderIdAdd.SetLeftRounding = True
        Me.btnSenderIdAdd.SetOnOff = True
        Me.btnSenderIdAdd.SetRightRounding = True
        Me.btnSenderIdAdd.SetSubTextMode = False
        Me.btnSenderIdAdd.SetXGap = 0
        Me.btnSenderIdAdd.SetYGap = 0
        Me.btnSenderIdAdd.Size = New System.Drawing.Size(104, 24)
        Me.btnSenderIdAdd.TabIndex = 6
        Me.btnSenderIdAdd.Text = "카카오톡 등록"
        Me.btnSenderIdAdd.UseVisualStyleBackColor = True
        '
        'txtYellowId
        '
        Me.txtYellowId.BackColor = System.Drawing.Color.White
        Me.txtYellowId.Enabled = False
        Me.txtYellowId.ForeColor = System.Drawing.Color.Black
        Me.txtYellowId.Location = New System.Drawing.Point(120, 65)
        Me.txtYellowId.MaxLength = 20
        Me.txtYellowId.Name = "txtYellowId"
        Me.txtYellowId.ReadOnly = True
        Me.txtYellowId.SetBackColor = System.Drawing.Color.White
        Me.txtYellowId.SetBackColorChange = True
        Me.txtYellowId.SetEnterToTabTF = False
        Me.txtYellowId.SetForeColor = System.Drawing.Color.Black
        Me.txtYellowId.SetInputAutoComma = False
        Me.txtYellowId.SetInputDecimalPoint = False
        Me.txtYellowId.SetInputMinus = False
        Me.txtYellowId.SetInputNumber = False
        Me.txtYellowId.SetInputPlus = False
        Me.txtYellowId.Size = New System.Drawing.Size(160, 23)
        Me.txtYellowId.TabIndex = 5
        Me.txtYellowId.TextDefault = ""
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label20.ForeColor = System.Drawing.Color.DimGray
        Me.Label20.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label20.Location = New System.Drawing.Point(8, 64)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(104, 24)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "카카오채널"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(8, 32)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(680, 23)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "카카오톡 메시지를 전송하려면, 카카오채널 아이디를 먼저 등록하셔야 합니다."
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label17.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Location = New System.Drawing.Point(8, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(680, 23)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "카카오톡 관리"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnTemplateDown
        '
        Me.btnTemplateDown.ForeColor = System.Drawing.Color.Black
        Me.btnTemplateDown.Image = My.Resources.Resources.arrow_down
        Me.btnTemplateDown.Location = New System.Drawing.Point(648, 400)
        Me.btnTemplateDown.Name = "btnTemplateDown"
        Me.btnTemplateDown.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue
        Me.btnTemplateDown.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnTemplateDown.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnTemplateDown.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnTemplateDown.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnTemplateDown.SetFocusMark = True
        Me.btnTemplateDown.SetImageXGap = 0
        Me.btnTemplateDown.SetImageYGap = 0
        Me.btnTemplateDown.SetLeftRounding = True
        Me.btnTemplateDown.SetOnOff = True
        Me.btnTemplateDown.SetRightRounding = True
        Me.btnTemplateDown.SetSubTextMode = False
        Me.btnTemplateDown.SetXGap = 0
        Me.btnTemplateDown.SetYGap = 0
        Me.btnTemplateDown.Size = New System.Drawing.Size(32, 24)
        Me.btnTemplateDown.TabIndex = 55
        Me.btnTemplateDown.Text = " "
        Me.btnTemplateDown.UseVisualStyleBackColor = True
        '
        'btnTemplateUp
        '
        Me.btnTemplateUp.ForeColor = System.Drawing.Color.Black
        Me.btnTemplateUp.Image = My.Resources.Resources.arrow_up
        Me.btnTemplateUp.Location = New System.Drawing.Point(608, 400)
        Me.btnTemplateUp.Name = "btnTemplateUp"
        Me.btnTemplateUp.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue
        Me.btnTemplateUp.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnTemplateUp.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnTemplateUp.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnTemplateUp.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnTemplateUp.SetFocusMark = True
        Me.btnTemplateUp.SetImageXGap = 0
        Me.btnTemplateUp.SetImageYGap = 0
        Me.btnTemplateUp.SetLeftRounding = True
        Me.btnTemplateUp.SetOnOff = True
        Me.btnTemplateUp.SetRightRounding = True
        Me.btnTemplateUp.SetSubTextMode = False
        Me.btnTemplateUp.SetXGap = 0
        Me.btnTemplateUp.SetYGap = 0
        Me.btnTemplateUp.Size = New System.Drawing.Size(32, 24)
        Me.btnTemplateUp.TabIndex = 54
        Me.btnTemplateUp.Text = " "
        Me.btnTemplateUp.UseVisualStyleBackColor = True
        '
        'btnTemplateRemove
        '
        Me.btnTemplateRemove.ForeColor = System.Drawing.Color.Black
        Me.btnTemplateRemove.Location = New System.Drawing.Point(192, 400)
        Me.btnTemplateRemove.Name = "btnTemplateRemove"
        Me.btnTemplateRemove.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue
        Me.btnTemplateRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnTemplateRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnTemplateRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnTemplateRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnTemplateRemove.SetFocusMark = True
        Me.btnTemplateRemove.SetImageXGap = 0
        Me.btnTemplateRemove.SetImageYGap = 0
        Me.btnTemplateRemove.SetLeftRounding = True
        Me.btnTemplateRemove.SetOnOff = True
        Me.btnTemplateRemove.SetRightRounding = True
        Me.btnTemplateRemove.SetSubTextMode = False
        Me.btnTemplateRemove.SetXGap = 0
        Me.btnTemplateRemove.SetYGap = 0
        Me.btnTemplateRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnTemplateRemove.TabIndex = 53
        Me.btnTemplateRemove.Text = "삭제"
        Me.btnTemplateRemove.UseVisualStyleBackColor = True
        '
        'btnTemplateModify
        '
        Me.btnTemplateModify.ForeColor = System.Drawing.Color.Black
        Me.btnTemplateModify.Location = New System.Drawing.Point(96, 400)
        Me.btnTemplateModify.Name = "btnTemplateModify"
        Me.btnTemplateModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue
        Me.btnTemplateModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnTemplateModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnTemplateModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnTemplateModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnTemplateModify.SetFocusMark = True
        Me.btnTemplateModify.SetImageXGap = 0
        Me.btnTemplateModify.SetImageYGap = 0
        Me.btnTemplateModify.SetLeftRounding = True
        Me.btnTemplateModify.SetOnOff = True
        Me.btnTemplateModify.SetRightRounding = True
        Me.btnTemplateModify.SetSubTextMode = False
        Me.btnTemplateModify.SetXGap = 0
        Me.btnTemplateModify.SetYGap = 0
        Me.btnTemplateModify.Size = New System.Drawing.Size(88, 24)
        Me.btnTemplateModify.TabIndex = 52
        Me.btnTemplateModify.Text = "수정"
        Me.btnTemplateModify.UseVisualStyleBackColor = True
        '
        'btnTemplateAdd
        '
        Me.btnTemplateAdd.ForeColor = System.Drawing.Color.Black
        Me.btnTemplateAdd.Location = New System.Drawing.Point(0, 400)
        Me.btnTemplateAdd.Name = "btnTemplateAdd"
        Me.btnTemplateAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue
        Me.btnTemplateAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnTemplateAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnTemplateAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnTemplateAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnTemplateAdd.SetFocusMark = True
        Me.btnTemplateAdd.SetImageXGap = 0
        Me.btnTemplateAdd.SetImageYGap = 0
        Me.btnTemplateAdd.SetLeftRounding = True
        Me.btnTemplateAdd.SetOnOff = True
        Me.btnTemplateAdd.SetRightRounding = True
        Me.btnTemplateAdd.SetSubTextMode = False
        Me.btnTemplateAdd.SetXGap = 0
        Me.btnTemplateAdd.SetYGap = 0
        Me.btnTemplateAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnTemplateAdd.TabIndex = 51
        Me.btnTemplateAdd.Text = "등록"
        Me.btnTemplateAdd.UseVisualStyleBackColor = True
        '
        'lvKakaoTemplate
        '
        Me.lvKakaoTemplate.AllowColumnReorder = True
        Me.lvKakaoTemplate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvKakaoTemplate.AutoNoResult = False
        Me.lvKakaoTemplate.AutoSort = True
        Me.lvKakaoTemplate.AutoSortEndUpdate = True
        Me.lvKakaoTemplate.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader26})
        Me.lvKakaoTemplate.fnSetColumnSizeSaveTF = True
        Me.lvKakaoTemplate.fnSetCopyTF = True
        Me.lvKakaoTemplate.fnSetDelTF = True
        Me.lvKakaoTemplate.fnUseFilterTF = False
        Me.lvKakaoTemplate.FullRowSelect = True
        Me.lvKakaoTemplate.GridLines = True
        Me.lvKakaoTemplate.HideSelection = False
        Me.lvKakaoTemplate.Location = New System.Drawing.Point(0, 0)
        Me.lvKakaoTemplate.MultiSelect = False
        Me.lvKakaoTemplate.Name = "lvKakaoTemplate"
        Me.lvKakaoTemplate.Size = New System.Drawing.Size(680, 392)
        Me.lvKakaoTemplate.TabIndex = 50
        Me.lvKakaoTemplate.UseCompatibleStateImageBehavior = False
        Me.lvKakaoTemplate.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "템플릿이름"
        Me.ColumnHeader22.Width = 140
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "상태"
        Me.ColumnHeader23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "템플릿 내용"
        Me.ColumnHeader24.Width = 300
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "등록일자"
        Me.ColumnHeader26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader26.Width = 100
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.DimGray
        Me.Label49.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label49.Location = New System.Drawing.Point(8, 32)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(680, 23)
        Me.Label49.TabIndex = 49
        Me.Label49.Text = "개별적으로 필요한 알림톡 템플릿을 등록합니다."
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSenderNumber
        '
        Me.pnlSenderNumber.Controls.Add(Me.btnSenderCoPhoneAdd)
        Me.pnlSenderNumber.Controls.Add(Me.btnSenderDocAdd)
        Me.pnlSenderNumber.Controls.Add(Me.btnSenderExpire)
        Me.pnlSenderNumber.Controls.Add(Me.btnSenderPhoneAdd)
        Me.pnlSenderNumber.Controls.Add(Me.btnSenderNumRemove)
        Me.pnlSenderNumber.Controls.Add(Me.btnSenderNumModify)
        Me.pnlSenderNumber.Controls.Add(Me.btnSenderNumAdd)
        Me.pnlSenderNumber.Controls.Add(Me.lvSenderNum)
        Me.pnlSenderNumber.Controls.Add(Me.Label15)
        Me.pnlSenderNumber.Controls.Add(Me.Label16)
        Me.pnlSenderNumber.fnSetDiameter = 0
        Me.pnlSenderNumber.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlSenderNumber.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlSenderNumber.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlSenderNumber.Location = New System.Drawing.Point(208, 8)
        Me.pnlSenderNumber.Name = "pnlSenderNumber"
        Me.pnlSenderNumber.Size = New System.Drawing.Size(696, 496)
        Me.pnlSenderNumber.TabIndex = 47
        Me.pnlSenderNumber.Visible = False
        '
        'btnSenderCoPhoneAdd
        '
        Me.btnSenderCoPhoneAdd.ForeColor = System.Drawing.Color.Black
        Me.btnSenderCoPhoneAdd.Location = New System.Drawing.Point(104, 464)
        Me.btnSenderCoPhoneAdd.Name = "btnSenderCoPhoneAdd"
        Me.btnSenderCoPhoneAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue
        Me.btnSenderCoPhoneAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSenderCoPhoneAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSenderCoPhoneAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSenderCoPhoneAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSenderCoPhoneAdd.SetFocusMark = True
        Me.btnSenderCoPhoneAdd.SetImageXGap = 0
        Me.btnSenderCoPhoneAdd.SetImageYGap = 0
        Me.btnSenderCoPhoneAdd.SetLeftRounding = True
        Me.btnSenderCoPhoneAdd.SetOnOff = True
        Me.btnSenderCoPhoneAdd.SetRightRounding = True
        Me.btnSenderCoPhoneAdd.SetSubTextMode = False
        Me.btnSenderCoPhoneAdd.SetXGap = 0
        Me.btnSenderCoPhoneAdd.SetYGap = 0
        Me.btnSenderCoPhoneAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnSenderCoPhoneAdd.TabIndex = 16
        Me.btnSenderCoPhoneAdd.Text = "법인폰 등록"
        Me.btnSenderCoPhoneAdd.UseVisualStyleBackColor = True
        '
        'btnSenderDocAdd
        '
        Me.btnSenderDocAdd.ForeColor = System.Drawing.Color.Black
        Me.btnSenderDocAdd.Location = New System.Drawing.Point(408, 464)
        Me.btnSenderDocAdd.Name = "btnSenderDocAdd"
        Me.btnSenderDocAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue
        Me.btnSenderDocAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSenderDocAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSenderDocAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSenderDocAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSenderDocAdd.SetFocusMark = True
        Me.btnSenderDocAdd.SetImageXGap = 0
        Me.btnSenderDocAdd.SetImageYGap = 0
        Me.btnSenderDocAdd.SetLeftRounding = True
        Me.btnSenderDocAdd.SetOnOff = True
        Me.btnSenderDocAdd.SetRightRounding = True
        Me.btnSenderDocAdd.SetSubTextMode = False
        Me.btnSenderDocAdd.SetXGap = 0
        Me.btnSenderDocAdd.SetYGap = 0
        Me.btnSenderDocAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnSenderDocAdd.TabIndex = 14
        Me.btnSenderDocAdd.Text = "서류 제출"
        Me.btnSenderDocAdd.UseVisualStyleBackColor = True
        '
        'btnSenderExpire
        '
        Me.btnSenderExpire.ForeColor = System.Drawing.Color.Black
        Me.btnSenderExpire.Location = New System.Drawing.Point(304, 464)
        Me.btnSenderExpire.Name = "btnSenderExpire"
        Me.btnSenderExpire.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue
        Me.btnSenderExpire.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSenderExpire.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSenderExpire.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSenderExpire.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSenderExpire.SetFocusMark = True
        Me.btnSenderExpire.SetImageXGap = 0
        Me.btnSenderExpire.SetImageYGap = 0
        Me.btnSenderExpire.SetLeftRounding = True
        Me.btnSenderExpire.SetOnOff = True
        Me.btnSenderExpire.SetRightRounding = True
        Me.btnSenderExpire.SetSubTextMode = False
        Me.btnSenderExpire.SetXGap = 0
        Me.btnSenderExpire.SetYGap = 0
        Me.btnSenderExpire.Size = New System.Drawing.Size(96, 24)
        Me.btnSenderExpire.TabIndex = 13
        Me.btnSenderExpire.Text = "유효기간 연장"
        Me.btnSenderExpire.UseVisualStyleBackColor = True
        '
        'btnSenderPhoneAdd
        '
        Me.btnSenderPhoneAdd.ForeColor = System.Drawing.Color.Black
        Me.btnSenderPhoneAdd.Location = New System.Drawing.Point(8, 464)
        Me.btnSenderPhoneAdd.Name = "btnSenderPhoneAdd"
        Me.btnSenderPhoneAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue
        Me.btnSenderPhoneAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSenderPhoneAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSenderPhoneAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSenderPhoneAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSenderPhoneAdd.SetFocusMark = True
        Me.btnSenderPhoneAdd.SetImageXGap = 0
        Me.btnSenderPhoneAdd.SetImageYGap = 0
        Me.btnSenderPhoneAdd.SetLeftRounding = True
        Me.btnSenderPhoneAdd.SetOnOff = True
        Me.btnSenderPhoneAdd.SetRightRounding = True
        Me.btnSenderPhoneAdd.SetSubTextMode = False
        Me.btnSenderPhoneAdd.SetXGap = 0
        Me.btnSenderPhoneAdd.SetYGap = 0
        Me.btnSenderPhoneAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnSenderPhoneAdd.TabIndex = 12
        Me.btnSenderPhoneAdd.Text = "휴대폰 등록"
        Me.btnSenderPhoneAdd.UseVisualStyleBackColor = True
        '
        'btnSenderNumRemove
        '
        Me.btnSenderNumRemove.ForeColor = System.Drawing.Color.Black
        Me.btnSenderNumRemove.Location = New System.Drawing.Point(600, 464)
        Me.btnSenderNumRemove.Name = "btnSenderNumRemove"
        Me.btnSenderNumRemove.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue
        Me.btnSenderNumRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSenderNumRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSenderNumRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSenderNumRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSenderNumRemove.SetFocusMark = True
        Me.btnSenderNumRemove.SetImageXGap = 0
        Me.btnSenderNumRemove.SetImageYGap = 0
        Me.btnSenderNumRemove.SetLeftRounding = True
        Me.btnSenderNumRemove.SetOnOff = True
        Me.btnSenderNumRemove.SetRightRounding = True
        Me.btnSenderNumRemove.SetSubTextMode = False
        Me.btnSenderNumRemove.SetXGap = 0
        Me.btnSenderNumRemove.SetYGap = 0
        Me.btnSenderNumRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnSenderNumRemove.TabIndex = 5
        Me.btnSenderNumRemove.Text = "삭제"
        Me.btnSenderNumRemove.UseVisualStyleBackColor = True
        '
        'btnSenderNumModify
        '
        Me.btnSenderNumModify.ForeColor = System.Drawing.Color.Black
        Me.btnSenderNumModify.Location = New System.Drawing.Point(504, 464)
        Me.btnSenderNumModify.Name = "btnSenderNumModify"
        Me.btnSenderNumModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue
        Me.btnSenderNumModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSenderNumModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSenderNumModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSenderNumModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSenderNumModify.SetFocusMark = True
        Me.btnSenderNumModify.SetImageXGap = 0
        Me.btnSenderNumModify.SetImageYGap = 0
        Me.btnSenderNumModify.SetLeftRounding = True
        Me.btnSenderNumModify.SetOnOff = True
        Me.btnSenderNumModify.SetRightRounding = True
        Me.btnSenderNumModify.SetSubTextMode = False
        Me.btnSenderNumModify.SetXGap = 0
        Me.btnSenderNumModify.SetYGap = 0
        Me.btnSenderNumModify.Size = New System.Drawing.Size(88, 24)
        Me.btnSenderNumModify.TabIndex = 4
        Me.btnSenderNumModify.Text = "수정"
        Me.btnSenderNumModify.UseVisualStyleBackColor = True
        '
        'btnSenderNumAdd
        '
        Me.btnSenderNumAdd.ForeColor = System.Drawing.Color.Black
        Me.btnSenderNumAdd.Location = New System.Drawing.Point(200, 464)
        Me.btnSenderNumAdd.Name = "btnSenderNumAdd"
        Me.btnSenderNumAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue
        Me.btnSenderNumAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSenderNumAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSenderNumAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSenderNumAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSenderNumAdd.SetFocusMark = True
        Me.btnSenderNumAdd.SetImageXGap = 0
        Me.btnSenderNumAdd.SetImageYGap = 0
        Me.btnSenderNumAdd.SetLeftRounding = True
        Me.btnSenderNumAdd.SetOnOff = True
        Me.btnSenderNumAdd.SetRightRounding = True
        Me.btnSenderNumAdd.SetSubTextMode = False
        Me.btnSenderNumAdd.SetXGap = 0
        Me.btnSenderNumAdd.SetYGap = 0
        Me.btnSenderNumAdd.Size = New System.Drawing.Size(96, 24)
        Me.btnSenderNumAdd.TabIndex = 3
        Me.btnSenderNumAdd.Text = "일반번호 등록"
        Me.btnSenderNumAdd.UseVisualStyleBackColor = True
        '
        'lvSenderNum
        '
        Me.lvSenderNum.AllowColumnReorder = True
        Me.lvSenderNum.AutoNoResult = False
        Me.lvSenderNum.AutoSort = True
        Me.lvSenderNum.AutoSortEndUpdate = True
        Me.lvSenderNum.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader3, Me.ColumnHeader25, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader27})
        Me.lvSenderNum.fnSetColumnSizeSaveTF = True
        Me.lvSenderNum.fnSetCopyTF = True
        Me.lvSenderNum.fnSetDelTF = True
        Me.lvSenderNum.fnUseFilterTF = False
        Me.lvSenderNum.FullRowSelect = True
        Me.lvSenderNum.GridLines = True
        Me.lvSenderNum.HideSelection = False
        Me.lvSenderNum.Location = New System.Drawing.Point(8, 64)
        Me.lvSenderNum.MultiSelect = False
        Me.lvSenderNum.Name = "lvSenderNum"
        Me.lvSenderNum.Size = New System.Drawing.Size(680, 392)
        Me.lvSenderNum.TabIndex = 2
        Me.lvSenderNum.UseCompatibleStateImageBehavior = False
        Me.lvSenderNum.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "발신번호 이름"
        Me.ColumnHeader7.Width = 140
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "발신번호"
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "상태"
        Me.ColumnHeader25.Width = 100
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "사용"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "차단"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "등록일자"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 100
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "유효기간"
        Me.ColumnHeader27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader27.Width = 100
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
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "문자 메시지 전송시 전송할 발신번호를 사전에 등록하여 전송시 선택할 수 있습니다."
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label16.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Location = New System.Drawing.Point(8, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(680, 23)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "발신번호 관리"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlAutoSmsList
        '
        Me.pnlAutoSmsList.Controls.Add(Me.Label24)
        Me.pnlAutoSmsList.Controls.Add(Me.lvAutoSms)
        Me.pnlAutoSmsList.Controls.Add(Me.btnAutoSmsModify)
        Me.pnlAutoSmsList.Controls.Add(Me.Label30)
        Me.pnlAutoSmsList.fnSetDiameter = 0
        Me.pnlAutoSmsList.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlAutoSmsList.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlAutoSmsList.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlAutoSmsList.Location = New System.Drawing.Point(208, 8)
        Me.pnlAutoSmsList.Name = "pnlAutoSmsList"
        Me.pnlAutoSmsList.Size = New System.Drawing.Size(696, 496)
        Me.pnlAutoSmsList.TabIndex = 52
        Me.pnlAutoSmsList.Visible = False
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.DimGray
        Me.Label24.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label24.Location = New System.Drawing.Point(8, 32)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(680, 23)
        Me.Label24.TabIndex = 1
        Me.Label24.Text = "각종 등록 작업시 회원에게 자동으로 발송될 문자 메시지를 설정합니다."
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvAutoSms
        '
        Me.lvAutoSms.AllowColumnReorder = True
        Me.lvAutoSms.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvAutoSms.AutoNoResult = False
        Me.lvAutoSms.AutoSort = True
        Me.lvAutoSms.AutoSortEndUpdate = True
        Me.lvAutoSms.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader13, Me.ColumnHeader21})
        Me.lvAutoSms.fnSetColumnSizeSaveTF = True
        Me.lvAutoSms.fnSetCopyTF = True
        Me.lvAutoSms.fnSetDelTF = True
        Me.lvAutoSms.fnUseFilterTF = False
        Me.lvAutoSms.FullRowSelect = True
        Me.lvAutoSms.GridLines = True
        Me.lvAutoSms.HideSelection = False
        Me.lvAutoSms.Location = New System.Drawing.Point(8, 64)
        Me.lvAutoSms.MultiSelect = False
        Me.lvAutoSms.Name = "lvAutoSms"
        Me.lvAutoSms.Size = New System.Drawing.Size(680, 392)
        Me.lvAutoSms.TabIndex = 2
        Me.lvAutoSms.UseCompatibleStateImageBehavior = False
        Me.lvAutoSms.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "구분"
        Me.ColumnHeader19.Width = 140
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "설명"
        Me.ColumnHeader20.Width = 300
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "발신번호"
        Me.ColumnHeader13.Width = 100
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "사용"
        Me.ColumnHeader21.Width = 100
        '
        'btnAutoSmsModify
        '
        Me.btnAutoSmsModify.ForeColor = System.Drawing.Color.Black
        Me.btnAutoSmsModify.Location = New System.Drawing.Point(8, 464)
        Me.btnAutoSmsModify.Name = "btnAutoSmsModify"
        Me.btnAutoSmsModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue
        Me.btnAutoSmsModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnAutoSmsModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnAutoSmsModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnAutoSmsModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnAutoSmsModify.SetFocusMark = True
        Me.btnAutoSmsModify.SetImageXGap = 0
        Me.btnAutoSmsModify.SetImageYGap = 0
        Me.btnAutoSmsModify.SetLeftRounding = True
        Me.btnAutoSmsModify.SetOnOff = True
        Me.btnAutoSmsModify.SetRightRounding = True
        Me.btnAutoSmsModify.SetSubTextMode = False
        Me.btnAutoSmsModify.SetXGap = 0
        Me.btnAutoSmsModify.SetYGap = 0
        Me.btnAutoSmsModify.Size = New System.Drawing.Size(104, 24)
        Me.btnAutoSmsModify.TabIndex = 3
        Me.btnAutoSmsModify.Text = "내용 수정"
        Me.btnAutoSmsModify.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label30.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label30.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label30.Location = New System.Drawing.Point(8, 8)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(680, 23)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "문자 알림 설정"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlAutoTalkList
        '
        Me.pnlAutoTalkList.Controls.Add(Me.Label25)
        Me.pnlAutoTalkList.Controls.Add(Me.lvTalk)
        Me.pnlAutoTalkList.Controls.Add(Me.btnTalkModify)
        Me.pnlAutoTalkList.Controls.Add(Me.Label84)
        Me.pnlAutoTalkList.fnSetDiameter = 0
        Me.pnlAutoTalkList.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlAutoTalkList.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlAutoTalkList.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlAutoTalkList.Location = New System.Drawing.Point(208, 8)
        Me.pnlAutoTalkList.Name = "pnlAutoTalkList"
        Me.pnlAutoTalkList.Size = New System.Drawing.Size(696, 496)
        Me.pnlAutoTalkList.TabIndex = 53
        Me.pnlAutoTalkList.Visible = False
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.DimGray
        Me.Label25.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label25.Location = New System.Drawing.Point(8, 32)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(680, 23)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "각종 등록 작업시 회원에게 자동으로 발송될 카카오톡 메시지를 설정합니다."
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvTalk
        '
        Me.lvTalk.AllowColumnReorder = True
        Me.lvTalk.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvTalk.AutoNoResult = False
        Me.lvTalk.AutoSort = True
        Me.lvTalk.AutoSortEndUpdate = True
        Me.lvTalk.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12})
        Me.lvTalk.fnSetColumnSizeSaveTF = True
        Me.lvTalk.fnSetCopyTF = True
        Me.lvTalk.fnSetDelTF = True
        Me.lvTalk.fnUseFilterTF = False
        Me.lvTalk.FullRowSelect = True
        Me.lvTalk.GridLines = True
        Me.lvTalk.HideSelection = False
        Me.lvTalk.Location = New System.Drawing.Point(8, 64)
        Me.lvTalk.MultiSelect = False
        Me.lvTalk.Name = "lvTalk"
        Me.lvTalk.Size = New System.Drawing.Size(680, 392)
        Me.lvTalk.TabIndex = 2
        Me.lvTalk.UseCompatibleStateImageBehavior = False
        Me.lvTalk.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "구분"
        Me.ColumnHeader10.Width = 140
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "설명"
        Me.ColumnHeader11.Width = 400
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "사용"
        Me.ColumnHeader12.Width = 100
        '
        'btnTalkModify
        '
        Me.btnTalkModify.ForeColor = System.Drawing.Color.Black
        Me.btnTalkModify.Location = New System.Drawing.Point(8, 464)
        Me.btnTalkModify.Name = "btnTalkModify"
        Me.btnTalkModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue
        Me.btnTalkModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnTalkModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnTalkModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnTalkModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnTalkModify.SetFocusMark = True
        Me.btnTalkModify.SetImageXGap = 0
        Me.btnTalkModify.SetImageYGap = 0
        Me.btnTalkModify.SetLeftRounding = True
        Me.btnTalkModify.SetOnOff = True
        Me.btnTalkModify.SetRightRounding = True
        Me.btnTalkModify.SetSubTextMode = False
        Me.btnTalkModify.SetXGap = 0
        Me.btnTalkModify.SetYGap = 0
        Me.btnTalkModify.Size = New System.Drawing.Size(104, 24)
        Me.btnTalkModify.TabIndex = 3
        Me.btnTalkModify.Text = "내용 수정"
        Me.btnTalkModify.UseVisualStyleBackColor = True
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label84.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label84.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label84.Location = New System.Drawing.Point(8, 8)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(568, 23)
        Me.Label84.TabIndex = 0
        Me.Label84.Text = "카톡 알림 설정"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlKakaoTemplate
        '
        Me.pnlKakaoTemplate.Controls.Add(Me.Label49)
        Me.pnlKakaoTemplate.Controls.Add(Me.pnlTalkTemplateAddTF)
        Me.pnlKakaoTemplate.Controls.Add(Me.Label69)
        Me.pnlKakaoTemplate.fnSetDiameter = 0
        Me.pnlKakaoTemplate.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlKakaoTemplate.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlKakaoTemplate.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlKakaoTemplate.Location = New System.Drawing.Point(208, 8)
        Me.pnlKakaoTemplate.Name = "pnlKakaoTemplate"
        Me.pnlKakaoTemplate.Size = New System.Drawing.Size(696, 496)
        Me.pnlKakaoTemplate.TabIndex = 56
        Me.pnlKakaoTemplate.Visible = False
        '
        'pnlTalkTemplateAddTF
        '
        Me.pnlTalkTemplateAddTF.Controls.Add(Me.btnTemplateDown)
        Me.pnlTalkTemplateAddTF.Controls.Add(Me.lvKakaoTemplate)
        Me.pnlTalkTemplateAddTF.Controls.Add(Me.btnTemplateUp)
        Me.pnlTalkTemplateAddTF.Controls.Add(Me.btnTemplateAdd)
        Me.pnlTalkTemplateAddTF.Controls.Add(Me.btnTemplateRemove)
        Me.pnlTalkTemplateAddTF.Controls.Add(Me.btnTemplateModify)
        Me.pnlTalkTemplateAddTF.Location = New System.Drawing.Point(8, 64)
        Me.pnlTalkTemplateAddTF.Name = "pnlTalkTemplateAddTF"
        Me.pnlTalkTemplateAddTF.Size = New System.Drawing.Size(680, 424)
        Me.pnlTalkTemplateAddTF.TabIndex = 56
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label69.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label69.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label69.Location = New System.Drawing.Point(8, 8)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(680, 23)
        Me.Label69.TabIndex = 0
        Me.Label69.Text = "카카오톡 템플릿"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmConfigMessage
        '
        Me.ClientSize = New System.Drawing.Size(912, 544)
        Me.Controls.Add(Me.lvConfig)
        Me.Controls.Add(Me.pnlKakaoSender)
        Me.Controls.Add(Me.pnlSenderNumber)
        Me.Controls.Add(Me.pnlAutoSmsList)
        Me.Controls.Add(Me.pnlAutoTalkList)
        Me.Controls.Add(Me.pnlKakaoTemplate)
        Me.DoubleBuffered = True
        Me.Name = "frmConfigMessage"
        Me.Text = "메시지 설정"
        Me.Controls.SetChildIndex(Me.pnlKakaoTemplate, 0)
        Me.Controls.SetChildIndex(Me.pnlAutoTalkList, 0)
        Me.Controls.SetChildIndex(Me.pnlAutoSmsList, 0)
        Me.Controls.SetChildIndex(Me.pnlSenderNumber, 0)
        Me.Controls.SetChildIndex(Me.pnlKakaoSender, 0)
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.Controls.SetChildIndex(Me.btnOk, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.lvConfig, 0)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKakaoSender.ResumeLayout(False)
        Me.pnlKakaoSender.PerformLayout()
        Me.pnlSenderNumber.ResumeLayout(False)
        Me.pnlAutoSmsList.ResumeLayout(False)
        Me.pnlAutoTalkList.ResumeLayout(False)
        Me.pnlKakaoTemplate.ResumeLayout(False)
        Me.pnlTalkTemplateAddTF.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imgConfigType As System.Windows.Forms.ImageList
    Friend WithEvents lvConfig As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents pnlKakaoSender As RiverControl.RiverPanel
    Friend WithEvents btnTemplateDown As RiverControl.RiverButton
    Friend WithEvents btnTemplateUp As RiverControl.RiverButton
    Friend WithEvents btnTemplateRemove As RiverControl.RiverButton
    Friend WithEvents btnTemplateModify As RiverControl.RiverButton
    Friend WithEvents btnTemplateAdd As RiverControl.RiverButton
    Friend WithEvents lvKakaoTemplate As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents btnSenderIdRemove As RiverControl.RiverButton
    Friend WithEvents btnSenderIdAdd As RiverControl.RiverButton
    Friend WithEvents txtYellowId As RiverControl.RiverTextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents pnlSenderNumber As RiverControl.RiverPanel
    Friend WithEvents btnSenderDocAdd As RiverControl.RiverButton
    Friend WithEvents btnSenderExpire As RiverControl.RiverButton
    Friend WithEvents btnSenderPhoneAdd As RiverControl.RiverButton
    Friend WithEvents btnSenderNumRemove As RiverControl.RiverButton
    Friend WithEvents btnSenderNumModify As RiverControl.RiverButton
    Friend WithEvents btnSenderNumAdd As RiverControl.RiverButton
    Friend WithEvents lvSenderNum As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader27 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents pnlAutoSmsList As RiverControl.RiverPanel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lvAutoSms As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnAutoSmsModify As RiverControl.RiverButton
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents pnlAutoTalkList As RiverControl.RiverPanel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lvTalk As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnTalkModify As RiverControl.RiverButton
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents pnlKakaoTemplate As RiverControl.RiverPanel
    Friend WithEvents pnlTalkTemplateAddTF As Panel
    Friend WithEvents Label69 As Label
    Friend WithEvents btnSenderCoPhoneAdd As RiverControl.RiverButton
End Class
