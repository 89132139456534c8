<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucCustomerCenter
    Inherits GalnoZo.uc00UserControl

    'UserControl은 디자이너에서 구성 요소 목록을 정리하는 데 사용되는 Dispose를 재정의합니다.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucCustomerCenter))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabNotice = New System.Windows.Forms.TabPage()
        Me.pnlTopNotice = New RiverControl.RiverPanel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnNoticeSmall = New RiverControl.RiverButton()
        Me.btnNoticeLarge = New RiverControl.RiverButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txtNoticeText = New System.Windows.Forms.Label()
        Me.picNoticeImage = New System.Windows.Forms.PictureBox()
        Me.pnlAddInfo = New System.Windows.Forms.Panel()
        Me.btnNoticeLink = New RiverControl.RiverButton()
        Me.txtNoticeTitle = New System.Windows.Forms.Label()
        Me.LineSplitter = New System.Windows.Forms.Label()
        Me.lvNotice = New RiverControl.RiverLsitView()
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.dtpNoticeDate = New RiverControl.rcDateTermSearch()
        Me.btnNoticeSearch = New RiverControl.RiverButton()
        Me.txtNoticeKeyword = New RiverControl.RiverTextBox()
        Me.tabQna = New System.Windows.Forms.TabPage()
        Me.RiverPanel1 = New RiverControl.RiverPanel()
        Me.lvBoard = New RiverControl.RiverLsitView()
        Me.ColumnHeader49 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader50 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader54 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader51 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader53 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lvBoardDiv = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgConfigType = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlSearchOption = New System.Windows.Forms.Panel()
        Me.dtpBoardDate = New RiverControl.rcDateTermSearch()
        Me.chkMyArticleTF = New RiverControl.rcCheckBox()
        Me.btnBoardSearch = New RiverControl.RiverButton()
        Me.txtBoardKeyword = New RiverControl.RiverTextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnBoardDetail = New RiverControl.RiverButtonTop()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnBoardRefresh = New RiverControl.RiverButtonTop()
        Me.btnBoardRemove = New RiverControl.RiverButtonTop()
        Me.btnBoardModify = New RiverControl.RiverButtonTop()
        Me.btnBoardAdd = New RiverControl.RiverButtonTop()
        Me.tabFaq = New System.Windows.Forms.TabPage()
        Me.RiverPanel2 = New RiverControl.RiverPanel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnFaqSmall = New RiverControl.RiverButton()
        Me.btnFaqLarge = New RiverControl.RiverButton()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.txtFaqContents = New System.Windows.Forms.Label()
        Me.txtFaqTitle = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lvFaq = New RiverControl.RiverLsitView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.cboFaqCategory = New RiverControl.RiverCombo()
        Me.txtFaqSearch = New RiverControl.RiverButton()
        Me.txtFaqKeyword = New RiverControl.RiverTextBox()
        Me.imgNew = New System.Windows.Forms.ImageList(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.tabNotice.SuspendLayout()
        Me.pnlTopNotice.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.picNoticeImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAddInfo.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.tabQna.SuspendLayout()
        Me.RiverPanel1.SuspendLayout()
        Me.pnlSearchOption.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tabFaq.SuspendLayout()
        Me.RiverPanel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tabNotice)
        Me.TabControl1.Controls.Add(Me.tabQna)
        Me.TabControl1.Controls.Add(Me.tabFaq)
        Me.TabControl1.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TabControl1.ImageList = Me.imgNew
        Me.TabControl1.Location = New System.Drawing.Point(-1, -1)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(12, 8)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1204, 766)
        Me.TabControl1.TabIndex = 1
        '
        'tabNotice
        '
        Me.tabNotice.Controls.Add(Me.pnlTopNotice)
        Me.tabNotice.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabNotice.Location = New System.Drawing.Point(4, 34)
        Me.tabNotice.Margin = New System.Windows.Forms.Padding(0)
        Me.tabNotice.Name = "tabNotice"
        Me.tabNotice.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabNotice.Size = New System.Drawing.Size(1196, 728)
        Me.tabNotice.TabIndex = 10
        Me.tabNotice.Text = "공지사항"
        Me.tabNotice.UseVisualStyleBackColor = True
        '
        'pnlTopNotice
        '
        Me.pnlTopNotice.Controls.Add(Me.Panel6)
        Me.pnlTopNotice.Controls.Add(Me.LineSplitter)
        Me.pnlTopNotice.Controls.Add(Me.lvNotice)
        Me.pnlTopNotice.Controls.Add(Me.Panel2)
        Me.pnlTopNotice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTopNotice.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlTopNotice.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlTopNotice.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlTopNotice.Location = New System.Drawing.Point(6, 8)
        Me.pnlTopNotice.Name = "pnlTopNotice"
        Me.pnlTopNotice.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlTopNotice.Size = New System.Drawing.Size(1182, 713)
        Me.pnlTopNotice.TabIndex = 1
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.Info
        Me.Panel6.Controls.Add(Me.btnNoticeSmall)
        Me.Panel6.Controls.Add(Me.btnNoticeLarge)
        Me.Panel6.Controls.Add(Me.Panel3)
        Me.Panel6.Controls.Add(Me.pnlAddInfo)
        Me.Panel6.Controls.Add(Me.txtNoticeTitle)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(641, 41)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(540, 671)
        Me.Panel6.TabIndex = 53
        '
        'btnNoticeSmall
        '
        Me.btnNoticeSmall.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNoticeSmall.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnNoticeSmall.ForeColor = System.Drawing.Color.Black
        Me.btnNoticeSmall.Image = CType(resources.GetObject("btnNoticeSmall.Image"), System.Drawing.Image)
        Me.btnNoticeSmall.Location = New System.Drawing.Point(500, 8)
        Me.btnNoticeSmall.Name = "btnNoticeSmall"
        Me.btnNoticeSmall.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeCustomizing
        Me.btnNoticeSmall.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnNoticeSmall.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnNoticeSmall.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnNoticeSmall.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnNoticeSmall.SetImageXGap = 0
        Me.btnNoticeSmall.SetImageYGap = 0
        Me.btnNoticeSmall.SetLeftRounding = True
        Me.btnNoticeSmall.SetOnOff = True
        Me.btnNoticeSmall.SetRightRounding = True
        Me.btnNoticeSmall.SetSubTextMode = False
        Me.btnNoticeSmall.SetXGap = 0
        Me.btnNoticeSmall.SetYGap = 0
        Me.btnNoticeSmall.Size = New System.Drawing.Size(32, 24)
        Me.btnNoticeSmall.TabIndex = 40
        Me.btnNoticeSmall.Text = " "
        Me.btnNoticeSmall.UseVisualStyleBackColor = False
        '
        'btnNoticeLarge
        '
        Me.btnNoticeLarge.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNoticeLarge.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnNoticeLarge.ForeColor = System.Drawing.Color.Black
        Me.btnNoticeLarge.Image = CType(resources.GetObject("btnNoticeLarge.Image"), System.Drawing.Image)
        Me.btnNoticeLarge.Location = New System.Drawing.Point(460, 8)
        Me.btnNoticeLarge.Name = "btnNoticeLarge"
        Me.btnNoticeLarge.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeCustomizing
        Me.btnNoticeLarge.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnNoticeLarge.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnNoticeLarge.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnNoticeLarge.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnNoticeLarge.SetImageXGap = 0
        Me.btnNoticeLarge.SetImageYGap = 0
        Me.btnNoticeLarge.SetLeftRounding = True
        Me.btnNoticeLarge.SetOnOff = True
        Me.btnNoticeLarge.SetRightRounding = True
        Me.btnNoticeLarge.SetSubTextMode = False
        Me.btnNoticeLarge.SetXGap = 0
        Me.btnNoticeLarge.SetYGap = 0
        Me.btnNoticeLarge.Size = New System.Drawing.Size(32, 24)
        Me.btnNoticeLarge.TabIndex = 39
        Me.btnNoticeLarge.Text = " "
        Me.btnNoticeLarge.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txtNoticeText)
        Me.Panel3.Controls.Add(Me.picNoticeImage)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 40)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel3.Size = New System.Drawing.Size(540, 591)
        Me.Panel3.TabIndex = 38
        '
        'txtNoticeText
        '
        Me.txtNoticeText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNoticeText.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtNoticeText.Location = New System.Drawing.Point(8, 224)
        Me.txtNoticeText.Name = "txtNoticeText"
        Me.txtNoticeText.Size = New System.Drawing.Size(524, 359)
        Me.txtNoticeText.TabIndex = 0
        '
        'picNoticeImage
        '
        Me.picNoticeImage.Dock = System.Windows.Forms.DockStyle.Top
        Me.picNoticeImage.Location = New System.Drawing.Point(8, 8)
        Me.picNoticeImage.Name = "picNoticeImage"
        Me.picNoticeImage.Size = New System.Drawing.Size(524, 216)
        Me.picNoticeImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picNoticeImage.TabIndex = 37
        Me.picNoticeImage.TabStop = False
        Me.picNoticeImage.Visible = False
        '
        'pnlAddInfo
        '
        Me.pnlAddInfo.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.pnlAddInfo.Controls.Add(Me.btnNoticeLink)
        Me.pnlAddInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlAddInfo.Location = New System.Drawing.Point(0, 631)
        Me.pnlAddInfo.Name = "pnlAddInfo"
        Me.pnlAddInfo.Size = New System.Drawing.Size(540, 40)
        Me.pnlAddInfo.TabIndex = 38
        Me.pnlAddInfo.Visible = False
        '
        'btnNoticeLink
        '
        Me.btnNoticeLink.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnNoticeLink.BackColor = System.Drawing.Color.LightYellow
        Me.btnNoticeLink.ForeColor = System.Drawing.Color.Black
        Me.btnNoticeLink.Image = My.Resources.Resources.browser_internetexplorer
        Me.btnNoticeLink.Location = New System.Drawing.Point(178, 8)
        Me.btnNoticeLink.Name = "btnNoticeLink"
        Me.btnNoticeLink.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeCustomizing
        Me.btnNoticeLink.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnNoticeLink.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnNoticeLink.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnNoticeLink.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnNoticeLink.SetImageXGap = 0
        Me.btnNoticeLink.SetImageYGap = 0
        Me.btnNoticeLink.SetLeftRounding = True
        Me.btnNoticeLink.SetOnOff = True
        Me.btnNoticeLink.SetRightRounding = True
        Me.btnNoticeLink.SetSubTextMode = False
        Me.btnNoticeLink.SetXGap = 0
        Me.btnNoticeLink.SetYGap = 0
        Me.btnNoticeLink.Size = New System.Drawing.Size(184, 24)
        Me.btnNoticeLink.TabIndex = 3
        Me.btnNoticeLink.Text = "보다 자세한 정보 확인"
        Me.btnNoticeLink.UseVisualStyleBackColor = False
        '
        'txtNoticeTitle
        '
        Me.txtNoticeTitle.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtNoticeTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtNoticeTitle.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtNoticeTitle.Location = New System.Drawing.Point(0, 0)
        Me.txtNoticeTitle.Name = "txtNoticeTitle"
        Me.txtNoticeTitle.Size = New System.Drawing.Size(540, 40)
        Me.txtNoticeTitle.TabIndex = 1
        Me.txtNoticeTitle.Text = " 엔트로FIT 공지사항"
        Me.txtNoticeTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LineSplitter
        '
        Me.LineSplitter.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.LineSplitter.Dock = System.Windows.Forms.DockStyle.Left
        Me.LineSplitter.Location = New System.Drawing.Point(640, 41)
        Me.LineSplitter.Name = "LineSplitter"
        Me.LineSplitter.Size = New System.Drawing.Size(1, 671)
        Me.LineSplitter.TabIndex = 52
        '
        'lvNotice
        '
        Me.lvNotice.AllowColumnReorder = True
        Me.lvNotice.AutoNoResult = False
        Me.lvNotice.AutoSort = True
        Me.lvNotice.AutoSortEndUpdate = True
        Me.lvNotice.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvNotice.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader16, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20})
        Me.lvNotice.Dock = System.Windows.Forms.DockStyle.Left
        Me.lvNotice.fnSetColumnSizeSaveTF = True
        Me.lvNotice.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lvNotice.FullRowSelect = True
        Me.lvNotice.GridLines = True
        Me.lvNotice.HideSelection = False
        Me.lvNotice.Location = New System.Drawing.Point(1, 41)
        Me.lvNotice.Name = "lvNotice"
        Me.lvNotice.Size = New System.Drawing.Size(639, 671)
        Me.lvNotice.TabIndex = 2
        Me.lvNotice.UseCompatibleStateImageBehavior = False
        Me.lvNotice.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "No"
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "제목"
        Me.ColumnHeader18.Width = 380
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "조회"
        Me.ColumnHeader19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "작성일자"
        Me.ColumnHeader20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader20.Width = 100
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel2.Controls.Add(Me.dtpNoticeDate)
        Me.Panel2.Controls.Add(Me.btnNoticeSearch)
        Me.Panel2.Controls.Add(Me.txtNoticeKeyword)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(1, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1180, 40)
        Me.Panel2.TabIndex = 1
        '
        'dtpNoticeDate
        '
        Me.dtpNoticeDate.BackColor = System.Drawing.Color.White
        Me.dtpNoticeDate.fnSetFastDateView = True
        Me.dtpNoticeDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.Lastmonth
        Me.dtpNoticeDate.Location = New System.Drawing.Point(8, 8)
        Me.dtpNoticeDate.Name = "dtpNoticeDate"
        Me.dtpNoticeDate.Size = New System.Drawing.Size(304, 25)
        Me.dtpNoticeDate.TabIndex = 3
        '
        'btnNoticeSearch
        '
        Me.btnNoticeSearch.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnNoticeSearch.ForeColor = System.Drawing.Color.Black
        Me.btnNoticeSearch.Image = My.Resources.Resources.magnifier
        Me.btnNoticeSearch.Location = New System.Drawing.Point(440, 8)
        Me.btnNoticeSearch.Name = "btnNoticeSearch"
        Me.btnNoticeSearch.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeCustomizing
        Me.btnNoticeSearch.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnNoticeSearch.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnNoticeSearch.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnNoticeSearch.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnNoticeSearch.SetImageXGap = 0
        Me.btnNoticeSearch.SetImageYGap = 0
        Me.btnNoticeSearch.SetLeftRounding = True
        Me.btnNoticeSearch.SetOnOff = True
        Me.btnNoticeSearch.SetRightRounding = True
        Me.btnNoticeSearch.SetSubTextMode = False
        Me.btnNoticeSearch.SetXGap = 0
        Me.btnNoticeSearch.SetYGap = 0
        Me.btnNoticeSearch.Size = New System.Drawing.Size(64, 24)
        Me.btnNoticeSearch.TabIndex = 2
        Me.btnNoticeSearch.Text = "찾기"
        Me.btnNoticeSearch.UseVisualStyleBackColor = False
        '
        'txtNoticeKeyword
        '
        Me.txtNoticeKeyword.BackColor = System.Drawing.Color.White
        Me.txtNoticeKeyword.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.txtNoticeKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtNoticeKeyword.Location = New System.Drawing.Point(312, 9)
        Me.txtNoticeKeyword.MaxLength = 40
        Me.txtNoticeKeyword.Name = "txtNoticeKeyword"
        Me.txtNoticeKeyword.SetBackColor = System.Drawing.Color.White
        Me.txtNoticeKeyword.SetBackColorChange = True
        Me.txtNoticeKeyword.SetEnterToTabTF = False
        Me.txtNoticeKeyword.SetForeColor = System.Drawing.Color.Black
        Me.txtNoticeKeyword.SetInputAutoComma = False
        Me.txtNoticeKeyword.SetInputDecimalPoint = False
        Me.txtNoticeKeyword.SetInputMinus = False
        Me.txtNoticeKeyword.SetInputNumber = False
        Me.txtNoticeKeyword.SetInputPlus = False
        Me.txtNoticeKeyword.Size = New System.Drawing.Size(120, 23)
        Me.txtNoticeKeyword.TabIndex = 1
        Me.txtNoticeKeyword.TextDefault = "검색어"
        '
        'tabQna
        '
        Me.tabQna.Controls.Add(Me.RiverPanel1)
        Me.tabQna.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabQna.Location = New System.Drawing.Point(4, 34)
        Me.tabQna.Margin = New System.Windows.Forms.Padding(0)
        Me.tabQna.Name = "tabQna"
        Me.tabQna.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabQna.Size = New System.Drawing.Size(1196, 728)
        Me.tabQna.TabIndex = 0
        Me.tabQna.Text = "문의게시판"
        Me.tabQna.UseVisualStyleBackColor = True
        '
        'RiverPanel1
        '
        Me.RiverPanel1.Controls.Add(Me.lvBoard)
        Me.RiverPanel1.Controls.Add(Me.Label1)
        Me.RiverPanel1.Controls.Add(Me.lvBoardDiv)
        Me.RiverPanel1.Controls.Add(Me.pnlSearchOption)
        Me.RiverPanel1.Controls.Add(Me.Panel1)
        Me.RiverPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel1.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel1.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel1.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel1.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel1.Name = "RiverPanel1"
        Me.RiverPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel1.Size = New System.Drawing.Size(1182, 713)
        Me.RiverPanel1.TabIndex = 0
        '
        'lvBoard
        '
        Me.lvBoard.AllowColumnReorder = True
        Me.lvBoard.AutoNoResult = False
        Me.lvBoard.AutoSort = True
        Me.lvBoard.AutoSortEndUpdate = True
        Me.lvBoard.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvBoard.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader49, Me.ColumnHeader3, Me.ColumnHeader1, Me.ColumnHeader50, Me.ColumnHeader8, Me.ColumnHeader54, Me.ColumnHeader51, Me.ColumnHeader2, Me.ColumnHeader9, Me.ColumnHeader53})
        Me.lvBoard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvBoard.fnSetColumnSizeSaveTF = True
        Me.lvBoard.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lvBoard.FullRowSelect = True
        Me.lvBoard.GridLines = True
        Me.lvBoard.HideSelection = False
        Me.lvBoard.Location = New System.Drawing.Point(194, 89)
        Me.lvBoard.Name = "lvBoard"
        Me.lvBoard.Size = New System.Drawing.Size(987, 623)
        Me.lvBoard.TabIndex = 3
        Me.lvBoard.UseCompatibleStateImageBehavior = False
        Me.lvBoard.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader49
        '
        Me.ColumnHeader49.Text = "No"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "문의 상태"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "공개"
        Me.ColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader50
        '
        Me.ColumnHeader50.Text = "제목"
        Me.ColumnHeader50.Width = 380
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "첨부"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader8.Width = 40
        '
        'ColumnHeader54
        '
        Me.ColumnHeader54.Text = "작성자"
        Me.ColumnHeader54.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader54.Width = 100
        '
        'ColumnHeader51
        '
        Me.ColumnHeader51.Text = "조회"
        Me.ColumnHeader51.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "댓글"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "추천"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader53
        '
        Me.ColumnHeader53.Text = "작성일자"
        Me.ColumnHeader53.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader53.Width = 100
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Location = New System.Drawing.Point(193, 89)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1, 623)
        Me.Label1.TabIndex = 53
        '
        'lvBoardDiv
        '
        Me.lvBoardDiv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvBoardDiv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader7})
        Me.lvBoardDiv.Dock = System.Windows.Forms.DockStyle.Left
        Me.lvBoardDiv.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lvBoardDiv.FullRowSelect = True
        Me.lvBoardDiv.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvBoardDiv.HideSelection = False
        Me.lvBoardDiv.Location = New System.Drawing.Point(1, 89)
        Me.lvBoardDiv.MultiSelect = False
        Me.lvBoardDiv.Name = "lvBoardDiv"
        Me.lvBoardDiv.Size = New System.Drawing.Size(192, 623)
        Me.lvBoardDiv.SmallImageList = Me.imgConfigType
        Me.lvBoardDiv.TabIndex = 4
        Me.lvBoardDiv.UseCompatibleStateImageBehavior = False
        Me.lvBoardDiv.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "설정"
        Me.ColumnHeader4.Width = 120
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "게시물"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'imgConfigType
        '
        Me.imgConfigType.ImageStream = CType(resources.GetObject("imgConfigType.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgConfigType.TransparentColor = System.Drawing.Color.Transparent
        Me.imgConfigType.Images.SetKeyName(0, "default_1arrow.png")
        Me.imgConfigType.Images.SetKeyName(1, "default_7new.png")
        '
        'pnlSearchOption
        '
        Me.pnlSearchOption.BackgroundImage = My.Resources.Resources.tab_search
        Me.pnlSearchOption.Controls.Add(Me.dtpBoardDate)
        Me.pnlSearchOption.Controls.Add(Me.chkMyArticleTF)
        Me.pnlSearchOption.Controls.Add(Me.btnBoardSearch)
        Me.pnlSearchOption.Controls.Add(Me.txtBoardKeyword)
        Me.pnlSearchOption.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSearchOption.Location = New System.Drawing.Point(1, 49)
        Me.pnlSearchOption.Name = "pnlSearchOption"
        Me.pnlSearchOption.Size = New System.Drawing.Size(1180, 40)
        Me.pnlSearchOption.TabIndex = 1
        '
        'dtpBoardDate
        '
        Me.dtpBoardDate.BackColor = System.Drawing.Color.White
        Me.dtpBoardDate.fnSetFastDateView = True
        Me.dtpBoardDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.Period
        Me.dtpBoardDate.Location = New System.Drawing.Point(8, 8)
        Me.dtpBoardDate.Name = "dtpBoardDate"
        Me.dtpBoardDate.Size = New System.Drawing.Size(408, 25)
        Me.dtpBoardDate.TabIndex = 5
        '
        'chkMyArticleTF
        '
        Me.chkMyArticleTF.BackColor = System.Drawing.Color.Transparent
        Me.chkMyArticleTF.Checked = False
        Me.chkMyArticleTF.EventEnabled = True
        Me.chkMyArticleTF.fnGetText = "내 글만 보기"
        Me.chkMyArticleTF.Location = New System.Drawing.Point(616, 8)
        Me.chkMyArticleTF.Name = "chkMyArticleTF"
        Me.chkMyArticleTF.Size = New System.Drawing.Size(150, 24)
        Me.chkMyArticleTF.TabIndex = 4
        '
        'btnBoardSearch
        '
        Me.btnBoardSearch.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnBoardSearch.ForeColor = System.Drawing.Color.Black
        Me.btnBoardSearch.Image = My.Resources.Resources.magnifier
        Me.btnBoardSearch.Location = New System.Drawing.Point(544, 8)
        Me.btnBoardSearch.Name = "btnBoardSearch"
        Me.btnBoardSearch.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeCustomizing
        Me.btnBoardSearch.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBoardSearch.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBoardSearch.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBoardSearch.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBoardSearch.SetImageXGap = 0
        Me.btnBoardSearch.SetImageYGap = 0
        Me.btnBoardSearch.SetLeftRounding = True
        Me.btnBoardSearch.SetOnOff = True
        Me.btnBoardSearch.SetRightRounding = True
        Me.btnBoardSearch.SetSubTextMode = False
        Me.btnBoardSearch.SetXGap = 0
        Me.btnBoardSearch.SetYGap = 0
        Me.btnBoardSearch.Size = New System.Drawing.Size(64, 24)
        Me.btnBoardSearch.TabIndex = 3
        Me.btnBoardSearch.Text = "찾기"
        Me.btnBoardSearch.UseVisualStyleBackColor = False
        '
        'txtBoardKeyword
        '
        Me.txtBoardKeyword.BackColor = System.Drawing.Color.White
        Me.txtBoardKeyword.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.txtBoardKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtBoardKeyword.Location = New System.Drawing.Point(416, 9)
        Me.txtBoardKeyword.MaxLength = 40
        Me.txtBoardKeyword.Name = "txtBoardKeyword"
        Me.txtBoardKeyword.SetBackColor = System.Drawing.Color.White
        Me.txtBoardKeyword.SetBackColorChange = True
        Me.txtBoardKeyword.SetEnterToTabTF = False
        Me.txtBoardKeyword.SetForeColor = System.Drawing.Color.Black
        Me.txtBoardKeyword.SetInputAutoComma = False
        Me.txtBoardKeyword.SetInputDecimalPoint = False
        Me.txtBoardKeyword.SetInputMinus = False
        Me.txtBoardKeyword.SetInputNumber = False
        Me.txtBoardKeyword.SetInputPlus = False
        Me.txtBoardKeyword.Size = New System.Drawing.Size(120, 23)
        Me.txtBoardKeyword.TabIndex = 2
        Me.txtBoardKeyword.TextDefault = "검색어"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.btnBoardDetail)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.btnBoardRefresh)
        Me.Panel1.Controls.Add(Me.btnBoardRemove)
        Me.Panel1.Controls.Add(Me.btnBoardModify)
        Me.Panel1.Controls.Add(Me.btnBoardAdd)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(1, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1180, 48)
        Me.Panel1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.Location = New System.Drawing.Point(304, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(8, 32)
        Me.Label2.TabIndex = 5
        '
        'btnBoardDetail
        '
        Me.btnBoardDetail.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.TypeYellowAdd
        Me.btnBoardDetail.fnHelpButton = False
        Me.btnBoardDetail.fnRightPadding = 0
        Me.btnBoardDetail.fnSoftButton = True
        Me.btnBoardDetail.Location = New System.Drawing.Point(320, 8)
        Me.btnBoardDetail.Name = "btnBoardDetail"
        Me.btnBoardDetail.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeDefault
        Me.btnBoardDetail.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBoardDetail.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBoardDetail.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBoardDetail.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBoardDetail.SetImageXGap = 0
        Me.btnBoardDetail.SetImageYGap = 0
        Me.btnBoardDetail.SetLeftRounding = True
        Me.btnBoardDetail.SetOnOff = True
        Me.btnBoardDetail.SetRightRounding = True
        Me.btnBoardDetail.SetSubTextMode = False
        Me.btnBoardDetail.SetXGap = 0
        Me.btnBoardDetail.SetYGap = 0
        Me.btnBoardDetail.Size = New System.Drawing.Size(72, 32)
        Me.btnBoardDetail.TabIndex = 6
        Me.btnBoardDetail.Text = "글 확인"
        '
        'Label10
        '
        Me.Label10.Image = CType(resources.GetObject("Label10.Image"), System.Drawing.Image)
        Me.Label10.Location = New System.Drawing.Point(48, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(8, 32)
        Me.Label10.TabIndex = 1
        '
        'btnBoardRefresh
        '
        Me.btnBoardRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.TypeArrowRefresh
        Me.btnBoardRefresh.fnHelpButton = False
        Me.btnBoardRefresh.fnRightPadding = 0
        Me.btnBoardRefresh.fnSoftButton = True
        Me.btnBoardRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnBoardRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnBoardRefresh.Name = "btnBoardRefresh"
        Me.btnBoardRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeDefault
        Me.btnBoardRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBoardRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBoardRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBoardRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBoardRefresh.SetImageXGap = 0
        Me.btnBoardRefresh.SetImageYGap = 0
        Me.btnBoardRefresh.SetLeftRounding = True
        Me.btnBoardRefresh.SetOnOff = True
        Me.btnBoardRefresh.SetRightRounding = True
        Me.btnBoardRefresh.SetSubTextMode = False
        Me.btnBoardRefresh.SetXGap = 0
        Me.btnBoardRefresh.SetYGap = 0
        Me.btnBoardRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnBoardRefresh.TabIndex = 0
        Me.btnBoardRefresh.Text = " "
        '
        'btnBoardRemove
        '
        Me.btnBoardRemove.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.TypeBlueWrite
        Me.btnBoardRemove.fnHelpButton = False
        Me.btnBoardRemove.fnRightPadding = 0
        Me.btnBoardRemove.fnSoftButton = True
        Me.btnBoardRemove.Location = New System.Drawing.Point(224, 8)
        Me.btnBoardRemove.Name = "btnBoardRemove"
        Me.btnBoardRemove.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeDefault
        Me.btnBoardRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBoardRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBoardRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBoardRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBoardRemove.SetImageXGap = 0
        Me.btnBoardRemove.SetImageYGap = 0
        Me.btnBoardRemove.SetLeftRounding = True
        Me.btnBoardRemove.SetOnOff = True
        Me.btnBoardRemove.SetRightRounding = True
        Me.btnBoardRemove.SetSubTextMode = False
        Me.btnBoardRemove.SetXGap = 0
        Me.btnBoardRemove.SetYGap = 0
        Me.btnBoardRemove.Size = New System.Drawing.Size(72, 32)
        Me.btnBoardRemove.TabIndex = 4
        Me.btnBoardRemove.Text = "삭제"
        '
        'btnBoardModify
        '
        Me.btnBoardModify.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.TypeBlueWrite
        Me.btnBoardModify.fnHelpButton = False
        Me.btnBoardModify.fnRightPadding = 0
        Me.btnBoardModify.fnSoftButton = True
        Me.btnBoardModify.Location = New System.Drawing.Point(144, 8)
        Me.btnBoardModify.Name = "btnBoardModify"
        Me.btnBoardModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeDefault
        Me.btnBoardModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBoardModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBoardModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBoardModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBoardModify.SetImageXGap = 0
        Me.btnBoardModify.SetImageYGap = 0
        Me.btnBoardModify.SetLeftRounding = True
        Me.btnBoardModify.SetOnOff = True
        Me.btnBoardModify.SetRightRounding = True
        Me.btnBoardModify.SetSubTextMode = False
        Me.btnBoardModify.SetXGap = 0
        Me.btnBoardModify.SetYGap = 0
        Me.btnBoardModify.Size = New System.Drawing.Size(72, 32)
        Me.btnBoardModify.TabIndex = 3
        Me.btnBoardModify.Text = "수정"
        '
        'btnBoardAdd
        '
        Me.btnBoardAdd.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.TypeBlueWrite
        Me.btnBoardAdd.fnHelpButton = False
        Me.btnBoardAdd.fnRightPadding = 0
        Me.btnBoardAdd.fnSoftButton = True
        Me.btnBoardAdd.Location = New System.Drawing.Point(64, 8)
        Me.btnBoardAdd.Name = "btnBoardAdd"
        Me.btnBoardAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeDefault
        Me.btnBoardAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBoardAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBoardAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBoardAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBoardAdd.SetImageXGap = 0
        Me.btnBoardAdd.SetImageYGap = 0
        Me.btnBoardAdd.SetLeftRounding = True
        Me.btnBoardAdd.SetOnOff = True
        Me.btnBoardAdd.SetRightRounding = True
        Me.btnBoardAdd.SetSubTextMode = False
        Me.btnBoardAdd.SetXGap = 0
        Me.btnBoardAdd.SetYGap = 0
        Me.btnBoardAdd.Size = New System.Drawing.Size(72, 32)
        Me.btnBoardAdd.TabIndex = 2
        Me.btnBoardAdd.Text = "글 작성"
        '
        'tabFaq
        '
        Me.tabFaq.Controls.Add(Me.RiverPanel2)
        Me.tabFaq.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabFaq.Location = New System.Drawing.Point(4, 34)
        Me.tabFaq.Margin = New System.Windows.Forms.Padding(0)
        Me.tabFaq.Name = "tabFaq"
        Me.tabFaq.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabFaq.Size = New System.Drawing.Size(1196, 728)
        Me.tabFaq.TabIndex = 9
        Me.tabFaq.Text = "자주묻는질문"
        Me.tabFaq.UseVisualStyleBackColor = True
        '
        'RiverPanel2
        '
        Me.RiverPanel2.Controls.Add(Me.Panel5)
        Me.RiverPanel2.Controls.Add(Me.Label5)
        Me.RiverPanel2.Controls.Add(Me.lvFaq)
        Me.RiverPanel2.Controls.Add(Me.Panel8)
        Me.RiverPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel2.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel2.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel2.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel2.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel2.Name = "RiverPanel2"
        Me.RiverPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel2.Size = New System.Drawing.Size(1182, 713)
        Me.RiverPanel2.TabIndex = 2
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.Info
        Me.Panel5.Controls.Add(Me.btnFaqSmall)
        Me.Panel5.Controls.Add(Me.btnFaqLarge)
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Controls.Add(Me.txtFaqTitle)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(641, 41)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(540, 671)
        Me.Panel5.TabIndex = 53
        '
        'btnFaqSmall
        '
        Me.btnFaqSmall.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFaqSmall.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnFaqSmall.ForeColor = System.Drawing.Color.Black
        Me.btnFaqSmall.Image = CType(resources.GetObject("btnFaqSmall.Image"), System.Drawing.Image)
        Me.btnFaqSmall.Location = New System.Drawing.Point(500, 8)
        Me.btnFaqSmall.Name = "btnFaqSmall"
        Me.btnFaqSmall.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeCustomizing
        Me.btnFaqSmall.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnFaqSmall.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnFaqSmall.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnFaqSmall.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnFaqSmall.SetImageXGap = 0
        Me.btnFaqSmall.SetImageYGap = 0
        Me.btnFaqSmall.SetLeftRounding = True
        Me.btnFaqSmall.SetOnOff = True
        Me.btnFaqSmall.SetRightRounding = True
        Me.btnFaqSmall.SetSubTextMode = False
        Me.btnFaqSmall.SetXGap = 0
        Me.btnFaqSmall.SetYGap = 0
        Me.btnFaqSmall.Size = New System.Drawing.Size(32, 24)
        Me.btnFaqSmall.TabIndex = 42
        Me.btnFaqSmall.Text = " "
        Me.btnFaqSmall.UseVisualStyleBackColor = False
        '
        'btnFaqLarge
        '
        Me.btnFaqLarge.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFaqLarge.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnFaqLarge.ForeColor = System.Drawing.Color.Black
        Me.btnFaqLarge.Image = CType(resources.GetObject("btnFaqLarge.Image"), System.Drawing.Image)
        Me.btnFaqLarge.Location = New System.Drawing.Point(460, 8)
        Me.btnFaqLarge.Name = "btnFaqLarge"
        Me.btnFaqLarge.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeCustomizing
        Me.btnFaqLarge.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnFaqLarge.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnFaqLarge.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnFaqLarge.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnFaqLarge.SetImageXGap = 0
        Me.btnFaqLarge.SetImageYGap = 0
        Me.btnFaqLarge.SetLeftRounding = True
        Me.btnFaqLarge.SetOnOff = True
        Me.btnFaqLarge.SetRightRounding = True
        Me.btnFaqLarge.SetSubTextMode = False
        Me.btnFaqLarge.SetXGap = 0
        Me.btnFaqLarge.SetYGap = 0
        Me.btnFaqLarge.Size = New System.Drawing.Size(32, 24)
        Me.btnFaqLarge.TabIndex = 41
        Me.btnFaqLarge.Text = " "
        Me.btnFaqLarge.UseVisualStyleBackColor = False
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel7.Controls.Add(Me.txtFaqContents)
        Me.Panel7.Location = New System.Drawing.Point(8, 48)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(525, 617)
        Me.Panel7.TabIndex = 38
        '
        'txtFaqContents
        '
        Me.txtFaqContents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFaqContents.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtFaqContents.Location = New System.Drawing.Point(0, 0)
        Me.txtFaqContents.Name = "txtFaqContents"
        Me.txtFaqContents.Size = New System.Drawing.Size(525, 617)
        Me.txtFaqContents.TabIndex = 0
        '
        'txtFaqTitle
        '
        Me.txtFaqTitle.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtFaqTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtFaqTitle.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtFaqTitle.Location = New System.Drawing.Point(0, 0)
        Me.txtFaqTitle.Name = "txtFaqTitle"
        Me.txtFaqTitle.Size = New System.Drawing.Size(540, 40)
        Me.txtFaqTitle.TabIndex = 1
        Me.txtFaqTitle.Text = " 자주묻는질문"
        Me.txtFaqTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Location = New System.Drawing.Point(640, 41)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(1, 671)
        Me.Label5.TabIndex = 52
        '
        'lvFaq
        '
        Me.lvFaq.AllowColumnReorder = True
        Me.lvFaq.AutoNoResult = False
        Me.lvFaq.AutoSort = True
        Me.lvFaq.AutoSortEndUpdate = True
        Me.lvFaq.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvFaq.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6})
        Me.lvFaq.Dock = System.Windows.Forms.DockStyle.Left
        Me.lvFaq.fnSetColumnSizeSaveTF = True
        Me.lvFaq.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lvFaq.FullRowSelect = True
        Me.lvFaq.GridLines = True
        Me.lvFaq.HideSelection = False
        Me.lvFaq.Location = New System.Drawing.Point(1, 41)
        Me.lvFaq.Name = "lvFaq"
        Me.lvFaq.Size = New System.Drawing.Size(639, 671)
        Me.lvFaq.TabIndex = 2
        Me.lvFaq.UseCompatibleStateImageBehavior = False
        Me.lvFaq.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "분류"
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "제목"
        Me.ColumnHeader6.Width = 480
        '
        'Panel8
        '
        Me.Panel8.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel8.Controls.Add(Me.cboFaqCategory)
        Me.Panel8.Controls.Add(Me.txtFaqSearch)
        Me.Panel8.Controls.Add(Me.txtFaqKeyword)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(1, 1)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1180, 40)
        Me.Panel8.TabIndex = 1
        '
        'cboFaqCategory
        '
        Me.cboFaqCategory.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboFaqCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFaqCategory.fnSetDefaultTextColor = True
        Me.cboFaqCategory.Font = New System.Drawing.Font("맑은 고딕", 9.75!)
        Me.cboFaqCategory.ItemHeight = 17
        Me.cboFaqCategory.Location = New System.Drawing.Point(8, 9)
        Me.cboFaqCategory.Name = "cboFaqCategory"
        Me.cboFaqCategory.Size = New System.Drawing.Size(120, 23)
        Me.cboFaqCategory.TabIndex = 5
        '
        'txtFaqSearch
        '
        Me.txtFaqSearch.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtFaqSearch.ForeColor = System.Drawing.Color.Black
        Me.txtFaqSearch.Image = My.Resources.Resources.magnifier
        Me.txtFaqSearch.Location = New System.Drawing.Point(264, 8)
        Me.txtFaqSearch.Name = "txtFaqSearch"
        Me.txtFaqSearch.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TypeCustomizing
        Me.txtFaqSearch.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.txtFaqSearch.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.txtFaqSearch.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.txtFaqSearch.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.txtFaqSearch.SetImageXGap = 0
        Me.txtFaqSearch.SetImageYGap = 0
        Me.txtFaqSearch.SetLeftRounding = True
        Me.txtFaqSearch.SetOnOff = True
        Me.txtFaqSearch.SetRightRounding = True
        Me.txtFaqSearch.SetSubTextMode = False
        Me.txtFaqSearch.SetXGap = 0
        Me.txtFaqSearch.SetYGap = 0
        Me.txtFaqSearch.Size = New System.Drawing.Size(64, 24)
        Me.txtFaqSearch.TabIndex = 2
        Me.txtFaqSearch.Text = "찾기"
        Me.txtFaqSearch.UseVisualStyleBackColor = False
        '
        'txtFaqKeyword
        '
        Me.txtFaqKeyword.BackColor = System.Drawing.Color.White
        Me.txtFaqKeyword.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtFaqKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtFaqKeyword.Location = New System.Drawing.Point(136, 9)
        Me.txtFaqKeyword.MaxLength = 40
        Me.txtFaqKeyword.Name = "txtFaqKeyword"
        Me.txtFaqKeyword.SetBackColor = System.Drawing.Color.White
        Me.txtFaqKeyword.SetBackColorChange = True
        Me.txtFaqKeyword.SetEnterToTabTF = False
        Me.txtFaqKeyword.SetForeColor = System.Drawing.Color.Black
        Me.txtFaqKeyword.SetInputAutoComma = False
        Me.txtFaqKeyword.SetInputDecimalPoint = False
        Me.txtFaqKeyword.SetInputMinus = False
        Me.txtFaqKeyword.SetInputNumber = False
        Me.txtFaqKeyword.SetInputPlus = False
        Me.txtFaqKeyword.Size = New System.Drawing.Size(120, 23)
        Me.txtFaqKeyword.TabIndex = 1
        Me.txtFaqKeyword.TextDefault = "검색어"
        '
        'imgNew
        '
        Me.imgNew.ImageStream = CType(resources.GetObject("imgNew.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgNew.TransparentColor = System.Drawing.Color.Transparent
        Me.imgNew.Images.SetKeyName(0, "default_newarticle_10x10.png")
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'ucCustomerCenter
        '
        Me.Controls.Add(Me.TabControl1)
        Me.DoubleBuffered = True
        Me.Name = "ucCustomerCenter"
        Me.Size = New System.Drawing.Size(1200, 763)
        Me.Controls.SetChildIndex(Me.TabControl1, 0)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.tabNotice.ResumeLayout(False)
        Me.pnlTopNotice.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.picNoticeImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAddInfo.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.tabQna.ResumeLayout(False)
        Me.RiverPanel1.ResumeLayout(False)
        Me.pnlSearchOption.ResumeLayout(False)
        Me.pnlSearchOption.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.tabFaq.ResumeLayout(False)
        Me.RiverPanel2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabQna As System.Windows.Forms.TabPage
    Friend WithEvents RiverPanel1 As RiverControl.RiverPanel
    Public WithEvents pnlSearchOption As System.Windows.Forms.Panel
    Friend WithEvents btnBoardSearch As RiverControl.RiverButton
    Friend WithEvents txtBoardKeyword As RiverControl.RiverTextBox
    Public WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents btnBoardRefresh As RiverControl.RiverButtonTop
    Public WithEvents btnBoardRemove As RiverControl.RiverButtonTop
    Public WithEvents btnBoardModify As RiverControl.RiverButtonTop
    Public WithEvents btnBoardAdd As RiverControl.RiverButtonTop
    Friend WithEvents tabFaq As System.Windows.Forms.TabPage
    Friend WithEvents tabNotice As System.Windows.Forms.TabPage
    Friend WithEvents pnlTopNotice As RiverControl.RiverPanel
    Friend WithEvents lvNotice As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Public WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnNoticeSearch As RiverControl.RiverButton
    Friend WithEvents txtNoticeKeyword As RiverControl.RiverTextBox
    Friend WithEvents LineSplitter As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents txtNoticeTitle As System.Windows.Forms.Label
    Friend WithEvents txtNoticeText As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents picNoticeImage As System.Windows.Forms.PictureBox
    Friend WithEvents lvBoard As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader49 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader50 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader54 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader51 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader53 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvBoardDiv As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents btnBoardDetail As RiverControl.RiverButtonTop
    Friend WithEvents RiverPanel2 As RiverControl.RiverPanel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents txtFaqContents As System.Windows.Forms.Label
    Friend WithEvents txtFaqTitle As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lvFaq As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Public WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents txtFaqSearch As RiverControl.RiverButton
    Friend WithEvents txtFaqKeyword As RiverControl.RiverTextBox
    Friend WithEvents cboFaqCategory As RiverControl.RiverCombo
    Friend WithEvents pnlAddInfo As System.Windows.Forms.Panel
    Friend WithEvents btnNoticeLink As RiverControl.RiverButton
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents btnNoticeSmall As RiverControl.RiverButton
    Friend WithEvents btnNoticeLarge As RiverControl.RiverButton
    Friend WithEvents btnFaqSmall As RiverControl.RiverButton
    Friend WithEvents btnFaqLarge As RiverControl.RiverButton
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkMyArticleTF As RiverControl.rcCheckBox
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents dtpNoticeDate As RiverControl.rcDateTermSearch
    Friend WithEvents imgConfigType As System.Windows.Forms.ImageList
    Friend WithEvents dtpBoardDate As RiverControl.rcDateTermSearch
    Public WithEvents imgNew As System.Windows.Forms.ImageList

End Class
