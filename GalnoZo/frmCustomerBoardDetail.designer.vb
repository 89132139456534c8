<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomerBoardDetail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustomerBoardDetail))
        Me.txtArticleTitle = New System.Windows.Forms.Label()
        Me.txtUserNickName = New System.Windows.Forms.Label()
        Me.txtRegDate = New System.Windows.Forms.Label()
        Me.txtArticleContents = New RiverControl.RiverTextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtDocFileName = New System.Windows.Forms.Label()
        Me.lblAdminReply = New System.Windows.Forms.Label()
        Me.txtAdminReply = New RiverControl.RiverTextBox()
        Me.lblAdminReplyComment = New System.Windows.Forms.Label()
        Me.splComment = New System.Windows.Forms.Splitter()
        Me.lvComment = New RiverControl.RiverLsitView()
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chComment = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgComment = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlComment = New RiverControl.RiverPanel()
        Me.txtCommentUserNickName = New RiverControl.RiverTextBox()
        Me.btnCommentAdd = New RiverControl.RiverButton()
        Me.txtCommentText = New RiverControl.RiverTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.pnlVote = New RiverControl.RiverPanel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblBadCount = New System.Windows.Forms.Label()
        Me.lblGoodCount = New System.Windows.Forms.Label()
        Me.btnBad = New RiverControl.RiverButton()
        Me.btnGood = New RiverControl.RiverButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblVoteLine = New System.Windows.Forms.Label()
        Me.lblCommentLine = New System.Windows.Forms.Label()
        Me.btnNoticeSmall = New RiverControl.RiverButton()
        Me.btnNoticeLarge = New RiverControl.RiverButton()
        Me.pnlLike = New System.Windows.Forms.Panel()
        Me.btnLike = New RiverControl.RiverButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnlComment.SuspendLayout()
        Me.pnlVote.SuspendLayout()
        Me.pnlLike.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(552, 688)
        Me.btnCancel.TabIndex = 0
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(456, 688)
        Me.btnOk.Text = "상담 완료"
        Me.btnOk.Visible = False
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.RcDottedLine1)
        Me.pnlMain.Controls.Add(Me.btnNoticeSmall)
        Me.pnlMain.Controls.Add(Me.btnNoticeLarge)
        Me.pnlMain.Controls.Add(Me.Panel1)
        Me.pnlMain.Controls.Add(Me.txtRegDate)
        Me.pnlMain.Controls.Add(Me.txtUserNickName)
        Me.pnlMain.Controls.Add(Me.txtArticleTitle)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Size = New System.Drawing.Size(632, 464)
        Me.pnlMain.TabIndex = 2
        '
        'txtArticleTitle
        '
        Me.txtArticleTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtArticleTitle.BackColor = System.Drawing.Color.Transparent
        Me.txtArticleTitle.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtArticleTitle.ForeColor = System.Drawing.Color.SteelBlue
        Me.txtArticleTitle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtArticleTitle.Location = New System.Drawing.Point(8, 8)
        Me.txtArticleTitle.Name = "txtArticleTitle"
        Me.txtArticleTitle.Size = New System.Drawing.Size(616, 24)
        Me.txtArticleTitle.TabIndex = 0
        Me.txtArticleTitle.Text = "[제목]"
        Me.txtArticleTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserNickName
        '
        Me.txtUserNickName.BackColor = System.Drawing.Color.Transparent
        Me.txtUserNickName.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtUserNickName.ForeColor = System.Drawing.Color.DimGray
        Me.txtUserNickName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtUserNickName.Location = New System.Drawing.Point(8, 40)
        Me.txtUserNickName.Name = "txtUserNickName"
        Me.txtUserNickName.Size = New System.Drawing.Size(168, 23)
        Me.txtUserNickName.TabIndex = 3
        Me.txtUserNickName.Text = "[작성자]"
        Me.txtUserNickName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRegDate
        '
        Me.txtRegDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRegDate.BackColor = System.Drawing.Color.Transparent
        Me.txtRegDate.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtRegDate.ForeColor = System.Drawing.Color.DimGray
        Me.txtRegDate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtRegDate.Location = New System.Drawing.Point(456, 40)
        Me.txtRegDate.Name = "txtRegDate"
        Me.txtRegDate.Size = New System.Drawing.Size(168, 23)
        Me.txtRegDate.TabIndex = 4
        Me.txtRegDate.Text = "[작성일시]"
        Me.txtRegDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtArticleContents
        '
        Me.txtArticleContents.AcceptsReturn = True
        Me.txtArticleContents.BackColor = System.Drawing.Color.White
        Me.txtArticleContents.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtArticleContents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtArticleContents.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtArticleContents.ForeColor = System.Drawing.Color.Black
        Me.txtArticleContents.Location = New System.Drawing.Point(0, 0)
        Me.txtArticleContents.MaxLength = 2000
        Me.txtArticleContents.Multiline = True
        Me.txtArticleContents.Name = "txtArticleContents"
        Me.txtArticleContents.ReadOnly = True
        Me.txtArticleContents.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtArticleContents.SetBackColor = System.Drawing.Color.White
        Me.txtArticleContents.SetBackColorChange = False
        Me.txtArticleContents.SetEnterToTabTF = False
        Me.txtArticleContents.SetForeColor = System.Drawing.Color.Black
        Me.txtArticleContents.SetInputAutoComma = False
        Me.txtArticleContents.SetInputDecimalPoint = False
        Me.txtArticleContents.SetInputMinus = False
        Me.txtArticleContents.SetInputNumber = False
        Me.txtArticleContents.SetInputPlus = False
        Me.txtArticleContents.Size = New System.Drawing.Size(616, 125)
        Me.txtArticleContents.TabIndex = 0
        Me.txtArticleContents.TextDefault = ""
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.txtArticleContents)
        Me.Panel1.Controls.Add(Me.txtDocFileName)
        Me.Panel1.Controls.Add(Me.lblAdminReply)
        Me.Panel1.Controls.Add(Me.txtAdminReply)
        Me.Panel1.Controls.Add(Me.lblAdminReplyComment)
        Me.Panel1.Controls.Add(Me.splComment)
        Me.Panel1.Controls.Add(Me.lvComment)
        Me.Panel1.Location = New System.Drawing.Point(8, 80)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(616, 375)
        Me.Panel1.TabIndex = 7
        '
        'txtDocFileName
        '
        Me.txtDocFileName.BackColor = System.Drawing.Color.White
        Me.txtDocFileName.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtDocFileName.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtDocFileName.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtDocFileName.ForeColor = System.Drawing.Color.DimGray
        Me.txtDocFileName.Image = CType(resources.GetObject("txtDocFileName.Image"), System.Drawing.Image)
        Me.txtDocFileName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtDocFileName.Location = New System.Drawing.Point(0, 125)
        Me.txtDocFileName.Name = "txtDocFileName"
        Me.txtDocFileName.Size = New System.Drawing.Size(616, 33)
        Me.txtDocFileName.TabIndex = 5
        Me.txtDocFileName.Text = "     xxxx.jpg"
        Me.txtDocFileName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtDocFileName.Visible = False
        '
        'lblAdminReply
        '
        Me.lblAdminReply.BackColor = System.Drawing.Color.White
        Me.lblAdminReply.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblAdminReply.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblAdminReply.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblAdminReply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAdminReply.Location = New System.Drawing.Point(0, 158)
        Me.lblAdminReply.Name = "lblAdminReply"
        Me.lblAdminReply.Size = New System.Drawing.Size(616, 23)
        Me.lblAdminReply.TabIndex = 1
        Me.lblAdminReply.Text = "관리자 답변"
        Me.lblAdminReply.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAdminReply.Visible = False
        '
        'txtAdminReply
        '
        Me.txtAdminReply.AcceptsReturn = True
        Me.txtAdminReply.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtAdminReply.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAdminReply.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtAdminReply.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtAdminReply.ForeColor = System.Drawing.Color.Black
        Me.txtAdminReply.Location = New System.Drawing.Point(0, 181)
        Me.txtAdminReply.MaxLength = 2000
        Me.txtAdminReply.Multiline = True
        Me.txtAdminReply.Name = "txtAdminReply"
        Me.txtAdminReply.ReadOnly = True
        Me.txtAdminReply.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAdminReply.SetBackColor = System.Drawing.Color.White
        Me.txtAdminReply.SetBackColorChange = False
        Me.txtAdminReply.SetEnterToTabTF = False
        Me.txtAdminReply.SetForeColor = System.Drawing.Color.Black
        Me.txtAdminReply.SetInputAutoComma = False
        Me.txtAdminReply.SetInputDecimalPoint = False
        Me.txtAdminReply.SetInputMinus = False
        Me.txtAdminReply.SetInputNumber = False
        Me.txtAdminReply.SetInputPlus = False
        Me.txtAdminReply.Size = New System.Drawing.Size(616, 129)
        Me.txtAdminReply.TabIndex = 2
        Me.txtAdminReply.TextDefault = ""
        Me.txtAdminReply.Visible = False
        '
        'lblAdminReplyComment
        '
        Me.lblAdminReplyComment.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblAdminReplyComment.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblAdminReplyComment.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblAdminReplyComment.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblAdminReplyComment.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAdminReplyComment.Location = New System.Drawing.Point(0, 310)
        Me.lblAdminReplyComment.Name = "lblAdminReplyComment"
        Me.lblAdminReplyComment.Size = New System.Drawing.Size(616, 34)
        Me.lblAdminReplyComment.TabIndex = 6
        Me.lblAdminReplyComment.Text = "추가 문의가 필요한 경우 아래 댓글을 작성하여 주세요."
        Me.lblAdminReplyComment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAdminReplyComment.Visible = False
        '
        'splComment
        '
        Me.splComment.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.splComment.Location = New System.Drawing.Point(0, 344)
        Me.splComment.Name = "splComment"
        Me.splComment.Size = New System.Drawing.Size(616, 8)
        Me.splComment.TabIndex = 3
        Me.splComment.TabStop = False
        '
        'lvComment
        '
        Me.lvComment.AllowColumnReorder = True
        Me.lvComment.AutoNoResult = False
        Me.lvComment.AutoSort = True
        Me.lvComment.AutoSortEndUpdate = True
        Me.lvComment.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvComment.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader21, Me.chComment, Me.ColumnHeader23})
        Me.lvComment.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lvComment.fnSetColumnSizeSaveTF = True
        Me.lvComment.FullRowSelect = True
        Me.lvComment.GridLines = True
        Me.lvComment.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvComment.HideSelection = False
        Me.lvComment.Location = New System.Drawing.Point(0, 352)
        Me.lvComment.MultiSelect = False
        Me.lvComment.Name = "lvComment"
        Me.lvComment.Size = New System.Drawing.Size(616, 23)
        Me.lvComment.SmallImageList = Me.imgComment
        Me.lvComment.TabIndex = 4
        Me.lvComment.UseCompatibleStateImageBehavior = False
        Me.lvComment.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "이름"
        Me.ColumnHeader21.Width = 110
        '
        'chComment
        '
        Me.chComment.Text = "내용"
        Me.chComment.Width = 380
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "날짜"
        Me.ColumnHeader23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader23.Width = 100
        '
        'imgComment
        '
        Me.imgComment.ImageStream = CType(resources.GetObject("imgComment.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgComment.TransparentColor = System.Drawing.Color.Transparent
        Me.imgComment.Images.SetKeyName(0, "default_comment.png")
        Me.imgComment.Images.SetKeyName(1, "default_comment_me.png")
        Me.imgComment.Images.SetKeyName(2, "default_comment_zensatec.png")
        '
        'pnlComment
        '
        Me.pnlComment.Controls.Add(Me.txtCommentUserNickName)
        Me.pnlComment.Controls.Add(Me.btnCommentAdd)
        Me.pnlComment.Controls.Add(Me.txtCommentText)
        Me.pnlComment.Controls.Add(Me.Label3)
        Me.pnlComment.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlComment.fnSetGradientColor = System.Drawing.Color.Honeydew
        Me.pnlComment.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlComment.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlComment.Location = New System.Drawing.Point(8, 520)
        Me.pnlComment.Name = "pnlComment"
        Me.pnlComment.Size = New System.Drawing.Size(632, 72)
        Me.pnlComment.TabIndex = 4
        '
        'txtCommentUserNickName
        '
        Me.txtCommentUserNickName.ForeColor = System.Drawing.Color.Black
        Me.txtCommentUserNickName.Location = New System.Drawing.Point(8, 40)
        Me.txtCommentUserNickName.MaxLength = 40
        Me.txtCommentUserNickName.Name = "txtCommentUserNickName"
        Me.txtCommentUserNickName.SetBackColor = System.Drawing.Color.White
        Me.txtCommentUserNickName.SetBackColorChange = True
        Me.txtCommentUserNickName.SetEnterToTabTF = False
        Me.txtCommentUserNickName.SetForeColor = System.Drawing.Color.Black
        Me.txtCommentUserNickName.SetInputAutoComma = False
        Me.txtCommentUserNickName.SetInputDecimalPoint = False
        Me.txtCommentUserNickName.SetInputMinus = False
        Me.txtCommentUserNickName.SetInputNumber = False
        Me.txtCommentUserNickName.SetInputPlus = False
        Me.txtCommentUserNickName.Size = New System.Drawing.Size(112, 23)
        Me.txtCommentUserNickName.TabIndex = 1
        Me.txtCommentUserNickName.TabStop = False
        Me.txtCommentUserNickName.TextDefault = ""
        '
        'btnCommentAdd
        '
        Me.btnCommentAdd.BackColor = System.Drawing.Color.White
        Me.btnCommentAdd.ForeColor = System.Drawing.Color.Black
        Me.btnCommentAdd.Location = New System.Drawing.Point(536, 40)
        Me.btnCommentAdd.Name = "btnCommentAdd"
        Me.btnCommentAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Navi
        Me.btnCommentAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCommentAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCommentAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCommentAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCommentAdd.SetImageXGap = 0
        Me.btnCommentAdd.SetImageYGap = 0
        Me.btnCommentAdd.SetLeftRounding = True
        Me.btnCommentAdd.SetOnOff = True
        Me.btnCommentAdd.SetRightRounding = True
        Me.btnCommentAdd.SetSubTextMode = False
        Me.btnCommentAdd.SetXGap = 0
        Me.btnCommentAdd.SetYGap = 0
        Me.btnCommentAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnCommentAdd.TabIndex = 3
        Me.btnCommentAdd.Text = "댓글 작성"
        Me.btnCommentAdd.UseVisualStyleBackColor = False
        '
        'txtCommentText
        '
        Me.txtCommentText.ForeColor = System.Drawing.Color.Black
        Me.txtCommentText.Location = New System.Drawing.Point(128, 40)
        Me.txtCommentText.MaxLength = 400
        Me.txtCommentText.Name = "txtCommentText"
        Me.txtCommentText.SetBackColor = System.Drawing.Color.White
        Me.txtCommentText.SetBackColorChange = True
        Me.txtCommentText.SetEnterToTabTF = False
        Me.txtCommentText.SetForeColor = System.Drawing.Color.Black
        Me.txtCommentText.SetInputAutoComma = False
        Me.txtCommentText.SetInputDecimalPoint = False
        Me.txtCommentText.SetInputMinus = False
        Me.txtCommentText.SetInputNumber = False
        Me.txtCommentText.SetInputPlus = False
        Me.txtCommentText.Size = New System.Drawing.Size(400, 23)
        Me.txtCommentText.TabIndex = 2
        Me.txtCommentText.TextDefault = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.MediumSeaGreen
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(616, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "댓글 작성"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcDottedLine1
        '
        Me.RcDottedLine1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine1.Location = New System.Drawing.Point(10, 64)
        Me.RcDottedLine1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(614, 9)
        Me.RcDottedLine1.TabIndex = 5
        Me.RcDottedLine1.TabStop = False
        '
        'pnlVote
        '
        Me.pnlVote.Controls.Add(Me.Label7)
        Me.pnlVote.Controls.Add(Me.lblBadCount)
        Me.pnlVote.Controls.Add(Me.lblGoodCount)
        Me.pnlVote.Controls.Add(Me.btnBad)
        Me.pnlVote.Controls.Add(Me.btnGood)
        Me.pnlVote.Controls.Add(Me.Label4)
        Me.pnlVote.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlVote.fnSetGradientColor = System.Drawing.Color.Honeydew
        Me.pnlVote.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlVote.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlVote.Location = New System.Drawing.Point(8, 600)
        Me.pnlVote.Name = "pnlVote"
        Me.pnlVote.Size = New System.Drawing.Size(632, 80)
        Me.pnlVote.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(296, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 32)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "VS"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBadCount
        '
        Me.lblBadCount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblBadCount.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblBadCount.ForeColor = System.Drawing.Color.DimGray
        Me.lblBadCount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblBadCount.Location = New System.Drawing.Point(448, 40)
        Me.lblBadCount.Name = "lblBadCount"
        Me.lblBadCount.Size = New System.Drawing.Size(176, 32)
        Me.lblBadCount.TabIndex = 5
        Me.lblBadCount.Text = "0명"
        Me.lblBadCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGoodCount
        '
        Me.lblGoodCount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblGoodCount.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblGoodCount.ForeColor = System.Drawing.Color.DimGray
        Me.lblGoodCount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblGoodCount.Location = New System.Drawing.Point(8, 40)
        Me.lblGoodCount.Name = "lblGoodCount"
        Me.lblGoodCount.Size = New System.Drawing.Size(176, 32)
        Me.lblGoodCount.TabIndex = 1
        Me.lblGoodCount.Text = "0명"
        Me.lblGoodCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBad
        '
        Me.btnBad.BackColor = System.Drawing.Color.White
        Me.btnBad.ForeColor = System.Drawing.Color.Black
        Me.btnBad.Image = CType(resources.GetObject("btnBad.Image"), System.Drawing.Image)
        Me.btnBad.Location = New System.Drawing.Point(344, 40)
        Me.btnBad.Name = "btnBad"
        Me.btnBad.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Navi
        Me.btnBad.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnBad.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnBad.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnBad.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnBad.SetImageXGap = 0
        Me.btnBad.SetImageYGap = 0
        Me.btnBad.SetLeftRounding = True
        Me.btnBad.SetOnOff = True
        Me.btnBad.SetRightRounding = True
        Me.btnBad.SetSubTextMode = False
        Me.btnBad.SetXGap = 0
        Me.btnBad.SetYGap = 0
        Me.btnBad.Size = New System.Drawing.Size(96, 32)
        Me.btnBad.TabIndex = 4
        Me.btnBad.Text = "글세요"
        Me.btnBad.UseVisualStyleBackColor = False
        '
        'btnGood
        '
        Me.btnGood.BackColor = System.Drawing.Color.White
        Me.btnGood.ForeColor = System.Drawing.Color.Black
        Me.btnGood.Image = CType(resources.GetObject("btnGood.Image"), System.Drawing.Image)
        Me.btnGood.Location = New System.Drawing.Point(192, 40)
        Me.btnGood.Name = "btnGood"
        Me.btnGood.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Navi
        Me.btnGood.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnGood.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnGood.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnGood.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnGood.SetImageXGap = 0
        Me.btnGood.SetImageYGap = 0
        Me.btnGood.SetLeftRounding = True
        Me.btnGood.SetOnOff = True
        Me.btnGood.SetRightRounding = True
        Me.btnGood.SetSubTextMode = False
        Me.btnGood.SetXGap = 0
        Me.btnGood.SetYGap = 0
        Me.btnGood.Size = New System.Drawing.Size(96, 32)
        Me.btnGood.TabIndex = 2
        Me.btnGood.Text = "좋아요"
        Me.btnGood.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.MediumSeaGreen
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(616, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "이 기능이 유용한가요?"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(8, 680)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(632, 32)
        Me.Panel2.TabIndex = 6
        '
        'lblVoteLine
        '
        Me.lblVoteLine.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblVoteLine.Location = New System.Drawing.Point(8, 592)
        Me.lblVoteLine.Name = "lblVoteLine"
        Me.lblVoteLine.Size = New System.Drawing.Size(632, 8)
        Me.lblVoteLine.TabIndex = 8
        Me.lblVoteLine.Text = " "
        '
        'lblCommentLine
        '
        Me.lblCommentLine.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblCommentLine.Location = New System.Drawing.Point(8, 512)
        Me.lblCommentLine.Name = "lblCommentLine"
        Me.lblCommentLine.Size = New System.Drawing.Size(632, 8)
        Me.lblCommentLine.TabIndex = 7
        Me.lblCommentLine.Text = " "
        '
        'btnNoticeSmall
        '
        Me.btnNoticeSmall.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNoticeSmall.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnNoticeSmall.ForeColor = System.Drawing.Color.Black
        Me.btnNoticeSmall.Image = CType(resources.GetObject("btnNoticeSmall.Image"), System.Drawing.Image)
        Me.btnNoticeSmall.Location = New System.Drawing.Point(592, 8)
        Me.btnNoticeSmall.Name = "btnNoticeSmall"
        Me.btnNoticeSmall.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Navi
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
        Me.btnNoticeSmall.TabIndex = 2
        Me.btnNoticeSmall.TabStop = False
        Me.btnNoticeSmall.Text = " "
        Me.btnNoticeSmall.UseVisualStyleBackColor = False
        '
        'btnNoticeLarge
        '
        Me.btnNoticeLarge.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNoticeLarge.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnNoticeLarge.ForeColor = System.Drawing.Color.Black
        Me.btnNoticeLarge.Image = CType(resources.GetObject("btnNoticeLarge.Image"), System.Drawing.Image)
        Me.btnNoticeLarge.Location = New System.Drawing.Point(552, 8)
        Me.btnNoticeLarge.Name = "btnNoticeLarge"
        Me.btnNoticeLarge.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Navi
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
        Me.btnNoticeLarge.TabIndex = 1
        Me.btnNoticeLarge.TabStop = False
        Me.btnNoticeLarge.Text = " "
        Me.btnNoticeLarge.UseVisualStyleBackColor = False
        '
        'pnlLike
        '
        Me.pnlLike.Controls.Add(Me.btnLike)
        Me.pnlLike.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlLike.Location = New System.Drawing.Point(8, 472)
        Me.pnlLike.Name = "pnlLike"
        Me.pnlLike.Size = New System.Drawing.Size(632, 40)
        Me.pnlLike.TabIndex = 3
        '
        'btnLike
        '
        Me.btnLike.BackColor = System.Drawing.Color.White
        Me.btnLike.ForeColor = System.Drawing.Color.Black
        Me.btnLike.Image = CType(resources.GetObject("btnLike.Image"), System.Drawing.Image)
        Me.btnLike.Location = New System.Drawing.Point(528, 8)
        Me.btnLike.Name = "btnLike"
        Me.btnLike.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Navi
        Me.btnLike.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnLike.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnLike.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnLike.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnLike.SetImageXGap = 0
        Me.btnLike.SetImageYGap = 0
        Me.btnLike.SetLeftRounding = True
        Me.btnLike.SetOnOff = True
        Me.btnLike.SetRightRounding = True
        Me.btnLike.SetSubTextMode = False
        Me.btnLike.SetXGap = 0
        Me.btnLike.SetYGap = 0
        Me.btnLike.Size = New System.Drawing.Size(104, 32)
        Me.btnLike.TabIndex = 0
        Me.btnLike.Text = "추천합니다"
        Me.btnLike.UseVisualStyleBackColor = False
        '
        'frmCustomerBoardDetail
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(648, 720)
        Me.Controls.Add(Me.pnlLike)
        Me.Controls.Add(Me.lblCommentLine)
        Me.Controls.Add(Me.pnlComment)
        Me.Controls.Add(Me.lblVoteLine)
        Me.Controls.Add(Me.pnlVote)
        Me.Controls.Add(Me.Panel2)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.MaximizeBox = True
        Me.MinimumSize = New System.Drawing.Size(400, 300)
        Me.Name = "frmCustomerBoardDetail"
        Me.Padding = New System.Windows.Forms.Padding(8)
        Me.Text = "글 확인"
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.pnlVote, 0)
        Me.Controls.SetChildIndex(Me.lblVoteLine, 0)
        Me.Controls.SetChildIndex(Me.btnOk, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.pnlComment, 0)
        Me.Controls.SetChildIndex(Me.lblCommentLine, 0)
        Me.Controls.SetChildIndex(Me.pnlLike, 0)
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.pnlMain.ResumeLayout(False)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlComment.ResumeLayout(False)
        Me.pnlComment.PerformLayout()
        Me.pnlVote.ResumeLayout(False)
        Me.pnlLike.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtArticleTitle As System.Windows.Forms.Label
    Friend WithEvents txtUserNickName As System.Windows.Forms.Label
    Friend WithEvents txtRegDate As System.Windows.Forms.Label
    Friend WithEvents txtArticleContents As RiverControl.RiverTextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents splComment As System.Windows.Forms.Splitter
    Friend WithEvents lvComment As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chComment As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents pnlComment As RiverControl.RiverPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCommentUserNickName As RiverControl.RiverTextBox
    Friend WithEvents btnCommentAdd As RiverControl.RiverButton
    Friend WithEvents txtCommentText As RiverControl.RiverTextBox
    Friend WithEvents RcDottedLine1 As RiverControl.rcDottedLine
    Friend WithEvents pnlVote As RiverControl.RiverPanel
    Friend WithEvents btnBad As RiverControl.RiverButton
    Friend WithEvents btnGood As RiverControl.RiverButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblBadCount As System.Windows.Forms.Label
    Friend WithEvents lblGoodCount As System.Windows.Forms.Label
    Friend WithEvents lblVoteLine As System.Windows.Forms.Label
    Friend WithEvents lblCommentLine As System.Windows.Forms.Label
    Friend WithEvents lblAdminReply As System.Windows.Forms.Label
    Friend WithEvents txtAdminReply As RiverControl.RiverTextBox
    Friend WithEvents imgComment As System.Windows.Forms.ImageList
    Friend WithEvents btnNoticeSmall As RiverControl.RiverButton
    Friend WithEvents btnNoticeLarge As RiverControl.RiverButton
    Friend WithEvents pnlLike As System.Windows.Forms.Panel
    Friend WithEvents btnLike As RiverControl.RiverButton
    Friend WithEvents txtDocFileName As System.Windows.Forms.Label
    Friend WithEvents lblAdminReplyComment As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
