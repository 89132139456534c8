<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigTalkTemplateModify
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigTalkTemplateModify))
        Me.RiverPanel1 = New RiverControl.RiverPanel()
        Me.lvKakaoVars = New RiverControl.RiverLsitView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtCommentContents = New RiverControl.RiverTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtTempStatus = New RiverControl.RiverTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.btnLinkConfirm = New RiverControl.RiverButton()
        Me.txtButtonLink = New RiverControl.RiverTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtButtonName = New RiverControl.RiverTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkButtonTF = New RiverControl.rcCheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnTemplateGuide = New RiverControl.RiverButton()
        Me.txtTempMessage = New RiverControl.RiverTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RiverPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(824, 592)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(728, 592)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.txtCommentContents)
        Me.pnlMain.Controls.Add(Me.Label8)
        Me.pnlMain.Controls.Add(Me.txtTempStatus)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.RcDottedLine1)
        Me.pnlMain.Controls.Add(Me.btnLinkConfirm)
        Me.pnlMain.Controls.Add(Me.txtButtonLink)
        Me.pnlMain.Controls.Add(Me.Label6)
        Me.pnlMain.Controls.Add(Me.txtButtonName)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.chkButtonTF)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.Label7)
        Me.pnlMain.Controls.Add(Me.btnTemplateGuide)
        Me.pnlMain.Controls.Add(Me.txtTempMessage)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.Label13)
        Me.pnlMain.Controls.Add(Me.Label17)
        Me.pnlMain.Size = New System.Drawing.Size(576, 576)
        '
        'RiverPanel1
        '
        Me.RiverPanel1.Controls.Add(Me.lvKakaoVars)
        Me.RiverPanel1.Controls.Add(Me.Label9)
        Me.RiverPanel1.Controls.Add(Me.Label10)
        Me.RiverPanel1.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel1.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel1.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel1.Location = New System.Drawing.Point(592, 8)
        Me.RiverPanel1.Name = "RiverPanel1"
        Me.RiverPanel1.Size = New System.Drawing.Size(320, 576)
        Me.RiverPanel1.TabIndex = 5
        '
        'lvKakaoVars
        '
        Me.lvKakaoVars.AllowColumnReorder = True
        Me.lvKakaoVars.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvKakaoVars.AutoNoResult = False
        Me.lvKakaoVars.AutoSort = True
        Me.lvKakaoVars.AutoSortEndUpdate = True
        Me.lvKakaoVars.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvKakaoVars.fnSetColumnSizeSaveTF = True
        Me.lvKakaoVars.FullRowSelect = True
        Me.lvKakaoVars.GridLines = True
        Me.lvKakaoVars.HideSelection = False
        Me.lvKakaoVars.Location = New System.Drawing.Point(8, 64)
        Me.lvKakaoVars.MultiSelect = False
        Me.lvKakaoVars.Name = "lvKakaoVars"
        Me.lvKakaoVars.Size = New System.Drawing.Size(304, 504)
        Me.lvKakaoVars.TabIndex = 51
        Me.lvKakaoVars.UseCompatibleStateImageBehavior = False
        Me.lvKakaoVars.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "변수"
        Me.ColumnHeader1.Width = 120
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "치환 데이터"
        Me.ColumnHeader2.Width = 180
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(8, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(304, 23)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "엔트로FIT에서 제공하는 변수 목록입니다."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(8, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(304, 23)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "변수 목록"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCommentContents
        '
        Me.txtCommentContents.AcceptsReturn = True
        Me.txtCommentContents.BackColor = System.Drawing.Color.White
        Me.txtCommentContents.ForeColor = System.Drawing.Color.Black
        Me.txtCommentContents.Location = New System.Drawing.Point(120, 480)
        Me.txtCommentContents.MaxLength = 1000
        Me.txtCommentContents.Multiline = True
        Me.txtCommentContents.Name = "txtCommentContents"
        Me.txtCommentContents.ReadOnly = True
        Me.txtCommentContents.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCommentContents.SetBackColor = System.Drawing.Color.White
        Me.txtCommentContents.SetBackColorChange = True
        Me.txtCommentContents.SetEnterToTabTF = False
        Me.txtCommentContents.SetForeColor = System.Drawing.Color.Black
        Me.txtCommentContents.SetInputAutoComma = False
        Me.txtCommentContents.SetInputDecimalPoint = False
        Me.txtCommentContents.SetInputMinus = False
        Me.txtCommentContents.SetInputNumber = False
        Me.txtCommentContents.SetInputPlus = False
        Me.txtCommentContents.Size = New System.Drawing.Size(448, 88)
        Me.txtCommentContents.TabIndex = 37
        Me.txtCommentContents.TextDefault = ""
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(8, 480)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 24)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "결과 메시지"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTempStatus
        '
        Me.txtTempStatus.BackColor = System.Drawing.Color.White
        Me.txtTempStatus.ForeColor = System.Drawing.Color.Black
        Me.txtTempStatus.Location = New System.Drawing.Point(120, 448)
        Me.txtTempStatus.MaxLength = 20
        Me.txtTempStatus.Name = "txtTempStatus"
        Me.txtTempStatus.ReadOnly = True
        Me.txtTempStatus.SetBackColor = System.Drawing.Color.White
        Me.txtTempStatus.SetBackColorChange = True
        Me.txtTempStatus.SetEnterToTabTF = False
        Me.txtTempStatus.SetForeColor = System.Drawing.Color.Black
        Me.txtTempStatus.SetInputAutoComma = False
        Me.txtTempStatus.SetInputDecimalPoint = False
        Me.txtTempStatus.SetInputMinus = False
        Me.txtTempStatus.SetInputNumber = False
        Me.txtTempStatus.SetInputPlus = False
        Me.txtTempStatus.Size = New System.Drawing.Size(160, 23)
        Me.txtTempStatus.TabIndex = 35
        Me.txtTempStatus.TextDefault = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 448)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "검수 상태"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 416)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(560, 23)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "카카오의 검수 결과입니다."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcDottedLine1
        '
        Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine1.Location = New System.Drawing.Point(8, 400)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(560, 9)
        Me.RcDottedLine1.TabIndex = 32
        Me.RcDottedLine1.TabStop = False
        '
        'btnLinkConfirm
        '
        Me.btnLinkConfirm.BackColor = System.Drawing.Color.White
        Me.btnLinkConfirm.ForeColor = System.Drawing.Color.Black
        Me.btnLinkConfirm.Location = New System.Drawing.Point(480, 368)
        Me.btnLinkConfirm.Name = "btnLinkConfirm"
        Me.btnLinkConfirm.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Color2
        Me.btnLinkConfirm.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnLinkConfirm.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnLinkConfirm.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnLinkConfirm.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnLinkConfirm.SetImageXGap = 0
        Me.btnLinkConfirm.SetImageYGap = 0
        Me.btnLinkConfirm.SetLeftRounding = True
        Me.btnLinkConfirm.SetOnOff = True
        Me.btnLinkConfirm.SetRightRounding = True
        Me.btnLinkConfirm.SetSubTextMode = False
        Me.btnLinkConfirm.SetXGap = 0
        Me.btnLinkConfirm.SetYGap = 0
        Me.btnLinkConfirm.Size = New System.Drawing.Size(88, 24)
        Me.btnLinkConfirm.TabIndex = 31
        Me.btnLinkConfirm.Text = "링크 확인"
        Me.btnLinkConfirm.UseVisualStyleBackColor = False
        '
        'txtButtonLink
        '
        Me.txtButtonLink.BackColor = System.Drawing.Color.White
        Me.txtButtonLink.Enabled = False
        Me.txtButtonLink.ForeColor = System.Drawing.Color.Black
        Me.txtButtonLink.Location = New System.Drawing.Point(120, 368)
        Me.txtButtonLink.MaxLength = 200
        Me.txtButtonLink.Name = "txtButtonLink"
        Me.txtButtonLink.SetBackColor = System.Drawing.Color.White
        Me.txtButtonLink.SetBackColorChange = True
        Me.txtButtonLink.SetEnterToTabTF = False
        Me.txtButtonLink.SetForeColor = System.Drawing.Color.Black
        Me.txtButtonLink.SetInputAutoComma = False
        Me.txtButtonLink.SetInputDecimalPoint = False
        Me.txtButtonLink.SetInputMinus = False
        Me.txtButtonLink.SetInputNumber = False
        Me.txtButtonLink.SetInputPlus = False
        Me.txtButtonLink.Size = New System.Drawing.Size(352, 23)
        Me.txtButtonLink.TabIndex = 30
        Me.txtButtonLink.TextDefault = ""
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(8, 368)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 24)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "버튼 링크"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtButtonName
        '
        Me.txtButtonName.BackColor = System.Drawing.Color.White
        Me.txtButtonName.Enabled = False
        Me.txtButtonName.ForeColor = System.Drawing.Color.Black
        Me.txtButtonName.Location = New System.Drawing.Point(120, 336)
        Me.txtButtonName.MaxLength = 20
        Me.txtButtonName.Name = "txtButtonName"
        Me.txtButtonName.SetBackColor = System.Drawing.Color.White
        Me.txtButtonName.SetBackColorChange = True
        Me.txtButtonName.SetEnterToTabTF = False
        Me.txtButtonName.SetForeColor = System.Drawing.Color.Black
        Me.txtButtonName.SetInputAutoComma = False
        Me.txtButtonName.SetInputDecimalPoint = False
        Me.txtButtonName.SetInputMinus = False
        Me.txtButtonName.SetInputNumber = False
        Me.txtButtonName.SetInputPlus = False
        Me.txtButtonName.Size = New System.Drawing.Size(160, 23)
        Me.txtButtonName.TabIndex = 28
        Me.txtButtonName.TextDefault = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 336)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "버튼 이름"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkButtonTF
        '
        Me.chkButtonTF.BackColor = System.Drawing.Color.Transparent
        Me.chkButtonTF.Checked = False
        Me.chkButtonTF.EventEnabled = True
        Me.chkButtonTF.fnGetText = "추가"
        Me.chkButtonTF.Location = New System.Drawing.Point(120, 304)
        Me.chkButtonTF.Name = "chkButtonTF"
        Me.chkButtonTF.Size = New System.Drawing.Size(150, 23)
        Me.chkButtonTF.TabIndex = 26
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 304)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "버튼"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(8, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 24)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "필수 확인"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnTemplateGuide
        '
        Me.btnTemplateGuide.BackColor = System.Drawing.Color.White
        Me.btnTemplateGuide.ForeColor = System.Drawing.Color.Black
        Me.btnTemplateGuide.Location = New System.Drawing.Point(120, 64)
        Me.btnTemplateGuide.Name = "btnTemplateGuide"
        Me.btnTemplateGuide.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Color2
        Me.btnTemplateGuide.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnTemplateGuide.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnTemplateGuide.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnTemplateGuide.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnTemplateGuide.SetImageXGap = 0
        Me.btnTemplateGuide.SetImageYGap = 0
        Me.btnTemplateGuide.SetLeftRounding = True
        Me.btnTemplateGuide.SetOnOff = True
        Me.btnTemplateGuide.SetRightRounding = True
        Me.btnTemplateGuide.SetSubTextMode = False
        Me.btnTemplateGuide.SetXGap = 0
        Me.btnTemplateGuide.SetYGap = 0
        Me.btnTemplateGuide.Size = New System.Drawing.Size(160, 24)
        Me.btnTemplateGuide.TabIndex = 22
        Me.btnTemplateGuide.Text = "템플릿 작성 가이드"
        Me.btnTemplateGuide.UseVisualStyleBackColor = False
        '
        'txtTempMessage
        '
        Me.txtTempMessage.AcceptsReturn = True
        Me.txtTempMessage.BackColor = System.Drawing.Color.White
        Me.txtTempMessage.ForeColor = System.Drawing.Color.Black
        Me.txtTempMessage.Location = New System.Drawing.Point(120, 96)
        Me.txtTempMessage.MaxLength = 1000
        Me.txtTempMessage.Multiline = True
        Me.txtTempMessage.Name = "txtTempMessage"
        Me.txtTempMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTempMessage.SetBackColor = System.Drawing.Color.White
        Me.txtTempMessage.SetBackColorChange = True
        Me.txtTempMessage.SetEnterToTabTF = False
        Me.txtTempMessage.SetForeColor = System.Drawing.Color.Black
        Me.txtTempMessage.SetInputAutoComma = False
        Me.txtTempMessage.SetInputDecimalPoint = False
        Me.txtTempMessage.SetInputMinus = False
        Me.txtTempMessage.SetInputNumber = False
        Me.txtTempMessage.SetInputPlus = False
        Me.txtTempMessage.Size = New System.Drawing.Size(448, 200)
        Me.txtTempMessage.TabIndex = 24
        Me.txtTempMessage.TextDefault = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "템플릿 내용"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(8, 32)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(560, 23)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "템플릿은 검수과정에서 반려된 경우만 수정할 수 있습니다."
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
        Me.Label17.Size = New System.Drawing.Size(560, 23)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "알림톡 템플릿 수정"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmConfigTalkTemplateModify
        '
        Me.ClientSize = New System.Drawing.Size(920, 624)
        Me.Controls.Add(Me.RiverPanel1)
        Me.DoubleBuffered = True
        Me.Name = "frmConfigTalkTemplateModify"
        Me.Text = "알림톡 템플릿 수정"
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.Controls.SetChildIndex(Me.btnOk, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.RiverPanel1, 0)
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RiverPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents RiverPanel1 As RiverControl.RiverPanel
    Friend WithEvents lvKakaoVars As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents txtCommentContents As RiverControl.RiverTextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtTempStatus As RiverControl.RiverTextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents RcDottedLine1 As RiverControl.rcDottedLine
    Friend WithEvents btnLinkConfirm As RiverControl.RiverButton
    Friend WithEvents txtButtonLink As RiverControl.RiverTextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtButtonName As RiverControl.RiverTextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents chkButtonTF As RiverControl.rcCheckBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents btnTemplateGuide As RiverControl.RiverButton
    Friend WithEvents txtTempMessage As RiverControl.RiverTextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label17 As Label
End Class
