<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberSearch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemberSearch))
        Me.lvMember = New RiverControl.RiverLsitView()
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtKeyword = New RiverControl.RiverTextBox()
        Me.btnSearch = New RiverControl.RiverButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.btnSearchOption8 = New RiverControl.RiverButton()
        Me.btnSearchOption3 = New RiverControl.RiverButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnSearchOption4 = New RiverControl.RiverButton()
        Me.btnSearchOption1 = New RiverControl.RiverButton()
        Me.btnSearchOption2 = New RiverControl.RiverButton()
        Me.btnSearchOption0 = New RiverControl.RiverButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnMemberStatus2 = New RiverControl.RiverButton()
        Me.btnMemberStatus1 = New RiverControl.RiverButton()
        Me.btnMemberStatus_1 = New RiverControl.RiverButton()
        Me.btnHistoryRemove = New RiverControl.RiverButton()
        Me.btnHistory4 = New RiverControl.RiverButton()
        Me.btnHistory3 = New RiverControl.RiverButton()
        Me.btnHistory2 = New RiverControl.RiverButton()
        Me.btnHistory1 = New RiverControl.RiverButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lvMemberNew = New RiverControl.RiverLsitView()
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(728, 688)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(632, 688)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.lvMemberNew)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.btnHistoryRemove)
        Me.pnlMain.Controls.Add(Me.btnHistory4)
        Me.pnlMain.Controls.Add(Me.btnHistory3)
        Me.pnlMain.Controls.Add(Me.btnHistory2)
        Me.pnlMain.Controls.Add(Me.btnHistory1)
        Me.pnlMain.Controls.Add(Me.btnSearchOption8)
        Me.pnlMain.Controls.Add(Me.btnSearchOption3)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.btnSearchOption4)
        Me.pnlMain.Controls.Add(Me.btnSearchOption1)
        Me.pnlMain.Controls.Add(Me.btnSearchOption2)
        Me.pnlMain.Controls.Add(Me.btnSearchOption0)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.btnMemberStatus2)
        Me.pnlMain.Controls.Add(Me.btnMemberStatus1)
        Me.pnlMain.Controls.Add(Me.btnMemberStatus_1)
        Me.pnlMain.Controls.Add(Me.RcDottedLine1)
        Me.pnlMain.Controls.Add(Me.txtKeyword)
        Me.pnlMain.Controls.Add(Me.btnSearch)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.lvMember)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(808, 672)
        '
        'lvMember
        '
        Me.lvMember.AllowColumnReorder = True
        Me.lvMember.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvMember.AutoNoResult = False
        Me.lvMember.AutoSort = True
        Me.lvMember.AutoSortEndUpdate = True
        Me.lvMember.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader7, Me.ColumnHeader5, Me.ColumnHeader3, Me.ColumnHeader8, Me.ColumnHeader4})
        Me.lvMember.fnSetColumnSizeSaveTF = True
        Me.lvMember.FullRowSelect = True
        Me.lvMember.GridLines = True
        Me.lvMember.HideSelection = False
        Me.lvMember.Location = New System.Drawing.Point(8, 288)
        Me.lvMember.Name = "lvMember"
        Me.lvMember.Size = New System.Drawing.Size(792, 216)
        Me.lvMember.TabIndex = 5
        Me.lvMember.UseCompatibleStateImageBehavior = False
        Me.lvMember.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "회원번호"
        Me.ColumnHeader6.Width = 80
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "이름"
        Me.ColumnHeader1.Width = 80
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "별명"
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "그룹"
        Me.ColumnHeader7.Width = 100
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "상태"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "휴대폰"
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "코치"
        Me.ColumnHeader8.Width = 100
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "등록일자"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 100
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(432, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "회원 검색"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKeyword
        '
        Me.txtKeyword.BackColor = System.Drawing.Color.White
        Me.txtKeyword.Font = New System.Drawing.Font("맑은 고딕", 14.0!, System.Drawing.FontStyle.Bold)
        Me.txtKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtKeyword.Location = New System.Drawing.Point(8, 232)
        Me.txtKeyword.MaxLength = 40
        Me.txtKeyword.Name = "txtKeyword"
        Me.txtKeyword.SetBackColor = System.Drawing.Color.White
        Me.txtKeyword.SetBackColorChange = True
        Me.txtKeyword.SetEnterToTabTF = False
        Me.txtKeyword.SetForeColor = System.Drawing.Color.Black
        Me.txtKeyword.SetInputAutoComma = False
        Me.txtKeyword.SetInputDecimalPoint = False
        Me.txtKeyword.SetInputMinus = False
        Me.txtKeyword.SetInputNumber = False
        Me.txtKeyword.SetInputPlus = False
        Me.txtKeyword.Size = New System.Drawing.Size(112, 32)
        Me.txtKeyword.TabIndex = 2
        Me.txtKeyword.TextDefault = ""
        '
        'btnSearch
        '
        Me.btnSearch.ForeColor = System.Drawing.Color.Black
        Me.btnSearch.Image = My.Resources.Resources.magnifier
        Me.btnSearch.Location = New System.Drawing.Point(128, 232)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.SilverIcon
        Me.btnSearch.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSearch.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSearch.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSearch.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSearch.SetImageXGap = 0
        Me.btnSearch.SetImageYGap = 0
        Me.btnSearch.SetLeftRounding = True
        Me.btnSearch.SetOnOff = True
        Me.btnSearch.SetRightRounding = True
        Me.btnSearch.SetSubTextMode = False
        Me.btnSearch.SetXGap = 0
        Me.btnSearch.SetYGap = 0
        Me.btnSearch.Size = New System.Drawing.Size(112, 32)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "찾기"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 200)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "검색어"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcDottedLine1
        '
        Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine1.Location = New System.Drawing.Point(8, 272)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(792, 9)
        Me.RcDottedLine1.TabIndex = 4
        Me.RcDottedLine1.TabStop = False
        '
        'btnSearchOption8
        '
        Me.btnSearchOption8.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSearchOption8.ForeColor = System.Drawing.Color.Black
        Me.btnSearchOption8.Location = New System.Drawing.Point(608, 152)
        Me.btnSearchOption8.Name = "btnSearchOption8"
        Me.btnSearchOption8.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TrueWhite
        Me.btnSearchOption8.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSearchOption8.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSearchOption8.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSearchOption8.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSearchOption8.SetImageXGap = 0
        Me.btnSearchOption8.SetImageYGap = 0
        Me.btnSearchOption8.SetLeftRounding = True
        Me.btnSearchOption8.SetOnOff = False
        Me.btnSearchOption8.SetRightRounding = False
        Me.btnSearchOption8.SetSubTextMode = False
        Me.btnSearchOption8.SetXGap = 0
        Me.btnSearchOption8.SetYGap = 0
        Me.btnSearchOption8.Size = New System.Drawing.Size(112, 32)
        Me.btnSearchOption8.TabIndex = 37
        Me.btnSearchOption8.Text = "주소"
        Me.btnSearchOption8.UseVisualStyleBackColor = True
        '
        'btnSearchOption3
        '
        Me.btnSearchOption3.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSearchOption3.ForeColor = System.Drawing.Color.Black
        Me.btnSearchOption3.Location = New System.Drawing.Point(368, 152)
        Me.btnSearchOption3.Name = "btnSearchOption3"
        Me.btnSearchOption3.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TrueWhite
        Me.btnSearchOption3.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSearchOption3.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSearchOption3.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSearchOption3.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSearchOption3.SetImageXGap = 0
        Me.btnSearchOption3.SetImageYGap = 0
        Me.btnSearchOption3.SetLeftRounding = True
        Me.btnSearchOption3.SetOnOff = False
        Me.btnSearchOption3.SetRightRounding = False
        Me.btnSearchOption3.SetSubTextMode = False
        Me.btnSearchOption3.SetXGap = 0
        Me.btnSearchOption3.SetYGap = 0
        Me.btnSearchOption3.Size = New System.Drawing.Size(112, 32)
        Me.btnSearchOption3.TabIndex = 36
        Me.btnSearchOption3.Text = "별명"
        Me.btnSearchOption3.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "검색 항목"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSearchOption4
        '
        Me.btnSearchOption4.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSearchOption4.ForeColor = System.Drawing.Color.Black
        Me.btnSearchOption4.Location = New System.Drawing.Point(488, 152)
        Me.btnSearchOption4.Name = "btnSearchOption4"
        Me.btnSearchOption4.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TrueWhite
        Me.btnSearchOption4.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSearchOption4.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSearchOption4.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSearchOption4.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSearchOption4.SetImageXGap = 0
        Me.btnSearchOption4.SetImageYGap = 0
        Me.btnSearchOption4.SetLeftRounding = True
        Me.btnSearchOption4.SetOnOff = False
        Me.btnSearchOption4.SetRightRounding = False
        Me.btnSearchOption4.SetSubTextMode = False
        Me.btnSearchOption4.SetXGap = 0
        Me.btnSearchOption4.SetYGap = 0
        Me.btnSearchOption4.Size = New System.Drawing.Size(112, 32)
        Me.btnSearchOption4.TabIndex = 34
        Me.btnSearchOption4.Text = "연락처"
        Me.btnSearchOption4.UseVisualStyleBackColor = True
        '
        'btnSearchOption1
        '
        Me.btnSearchOption1.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSearchOption1.ForeColor = System.Drawing.Color.Black
        Me.btnSearchOption1.Location = New System.Drawing.Point(248, 152)
        Me.btnSearchOption1.Name = "btnSearchOption1"
        Me.btnSearchOption1.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TrueWhite
        Me.btnSearchOption1.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSearchOption1.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSearchOption1.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSearchOption1.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSearchOption1.SetImageXGap = 0
        Me.btnSearchOption1.SetImageYGap = 0
        Me.btnSearchOption1.SetLeftRounding = True
        Me.btnSearchOption1.SetOnOff = False
        Me.btnSearchOption1.SetRightRounding = False
        Me.btnSearchOption1.SetSubTextMode = False
        Me.btnSearchOption1.SetXGap = 0
        Me.btnSearchOption1.SetYGap = 0
        Me.btnSearchOption1.Size = New System.Drawing.Size(112, 32)
        Me.btnSearchOption1.TabIndex = 33
        Me.btnSearchOption1.Text = "이름"
        Me.btnSearchOption1.UseVisualStyleBackColor = True
        '
        'btnSearchOption2
        '
        Me.btnSearchOption2.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSearchOption2.ForeColor = System.Drawing.Color.Black
        Me.btnSearchOption2.Location = New System.Drawing.Point(128, 152)
        Me.btnSearchOption2.Name = "btnSearchOption2"
        Me.btnSearchOption2.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TrueWhite
        Me.btnSearchOption2.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSearchOption2.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSearchOption2.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSearchOption2.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSearchOption2.SetImageXGap = 0
        Me.btnSearchOption2.SetImageYGap = 0
        Me.btnSearchOption2.SetLeftRounding = True
        Me.btnSearchOption2.SetOnOff = False
        Me.btnSearchOption2.SetRightRounding = False
        Me.btnSearchOption2.SetSubTextMode = False
        Me.btnSearchOption2.SetXGap = 0
        Me.btnSearchOption2.SetYGap = 0
        Me.btnSearchOption2.Size = New System.Drawing.Size(112, 32)
        Me.btnSearchOption2.TabIndex = 32
        Me.btnSearchOption2.Text = "회원 번호"
        Me.btnSearchOption2.UseVisualStyleBackColor = True
        '
        'btnSearchOption0
        '
        Me.btnSearchOption0.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSearchOption0.ForeColor = System.Drawing.Color.Black
        Me.btnSearchOption0.Location = New System.Drawing.Point(8, 152)
        Me.btnSearchOption0.Name = "btnSearchOption0"
        Me.btnSearchOption0.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TrueWhite
        Me.btnSearchOption0.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnSearchOption0.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnSearchOption0.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnSearchOption0.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnSearchOption0.SetImageXGap = 0
        Me.btnSearchOption0.SetImageYGap = 0
        Me.btnSearchOption0.SetLeftRounding = True
        Me.btnSearchOption0.SetOnOff = True
        Me.btnSearchOption0.SetRightRounding = False
        Me.btnSearchOption0.SetSubTextMode = False
        Me.btnSearchOption0.SetXGap = 0
        Me.btnSearchOption0.SetYGap = 0
        Me.btnSearchOption0.Size = New System.Drawing.Size(112, 32)
        Me.btnSearchOption0.TabIndex = 31
        Me.btnSearchOption0.Text = "통합 검색"
        Me.btnSearchOption0.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "검색 대상"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnMemberStatus2
        '
        Me.btnMemberStatus2.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnMemberStatus2.ForeColor = System.Drawing.Color.Black
        Me.btnMemberStatus2.Location = New System.Drawing.Point(248, 72)
        Me.btnMemberStatus2.Name = "btnMemberStatus2"
        Me.btnMemberStatus2.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TrueWhite
        Me.btnMemberStatus2.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberStatus2.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberStatus2.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberStatus2.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberStatus2.SetImageXGap = 0
        Me.btnMemberStatus2.SetImageYGap = 0
        Me.btnMemberStatus2.SetLeftRounding = True
        Me.btnMemberStatus2.SetOnOff = False
        Me.btnMemberStatus2.SetRightRounding = False
        Me.btnMemberStatus2.SetSubTextMode = False
        Me.btnMemberStatus2.SetXGap = 0
        Me.btnMemberStatus2.SetYGap = 0
        Me.btnMemberStatus2.Size = New System.Drawing.Size(112, 32)
        Me.btnMemberStatus2.TabIndex = 29
        Me.btnMemberStatus2.Text = "만기"
        Me.btnMemberStatus2.UseVisualStyleBackColor = True
        '
        'btnMemberStatus1
        '
        Me.btnMemberStatus1.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnMemberStatus1.ForeColor = System.Drawing.Color.Black
        Me.btnMemberStatus1.Location = New System.Drawing.Point(128, 72)
        Me.btnMemberStatus1.Name = "btnMemberStatus1"
        Me.btnMemberStatus1.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TrueWhite
        Me.btnMemberStatus1.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberStatus1.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberStatus1.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberStatus1.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberStatus1.SetImageXGap = 0
        Me.btnMemberStatus1.SetImageYGap = 0
        Me.btnMemberStatus1.SetLeftRounding = True
        Me.btnMemberStatus1.SetOnOff = True
        Me.btnMemberStatus1.SetRightRounding = False
        Me.btnMemberStatus1.SetSubTextMode = False
        Me.btnMemberStatus1.SetXGap = 0
        Me.btnMemberStatus1.SetYGap = 0
        Me.btnMemberStatus1.Size = New System.Drawing.Size(112, 32)
        Me.btnMemberStatus1.TabIndex = 28
        Me.btnMemberStatus1.Text = "회원"
        Me.btnMemberStatus1.UseVisualStyleBackColor = True
        '
        'btnMemberStatus_1
        '
        Me.btnMemberStatus_1.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnMemberStatus_1.ForeColor = System.Drawing.Color.Black
        Me.btnMemberStatus_1.Location = New System.Drawing.Point(8, 72)
        Me.btnMemberStatus_1.Name = "btnMemberStatus_1"
        Me.btnMemberStatus_1.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TrueWhite
        Me.btnMemberStatus_1.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberStatus_1.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberStatus_1.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberStatus_1.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberStatus_1.SetImageXGap = 0
        Me.btnMemberStatus_1.SetImageYGap = 0
        Me.btnMemberStatus_1.SetLeftRounding = True
        Me.btnMemberStatus_1.SetOnOff = False
        Me.btnMemberStatus_1.SetRightRounding = False
        Me.btnMemberStatus_1.SetSubTextMode = False
        Me.btnMemberStatus_1.SetXGap = 0
        Me.btnMemberStatus_1.SetYGap = 0
        Me.btnMemberStatus_1.Size = New System.Drawing.Size(112, 32)
        Me.btnMemberStatus_1.TabIndex = 27
        Me.btnMemberStatus_1.Text = "전체 회원"
        Me.btnMemberStatus_1.UseVisualStyleBackColor = True
        '
        'btnHistoryRemove
        '
        Me.btnHistoryRemove.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnHistoryRemove.ForeColor = System.Drawing.Color.DimGray
        Me.btnHistoryRemove.Image = My.Resources.Resources.cross
        Me.btnHistoryRemove.Location = New System.Drawing.Point(728, 232)
        Me.btnHistoryRemove.Name = "btnHistoryRemove"
        Me.btnHistoryRemove.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.SilverIcon
        Me.btnHistoryRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnHistoryRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnHistoryRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnHistoryRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnHistoryRemove.SetImageXGap = 0
        Me.btnHistoryRemove.SetImageYGap = 0
        Me.btnHistoryRemove.SetLeftRounding = True
        Me.btnHistoryRemove.SetOnOff = True
        Me.btnHistoryRemove.SetRightRounding = True
        Me.btnHistoryRemove.SetSubTextMode = False
        Me.btnHistoryRemove.SetXGap = 0
        Me.btnHistoryRemove.SetYGap = 0
        Me.btnHistoryRemove.Size = New System.Drawing.Size(72, 32)
        Me.btnHistoryRemove.TabIndex = 42
        Me.btnHistoryRemove.Text = "삭제"
        Me.btnHistoryRemove.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHistoryRemove.UseVisualStyleBackColor = True
        Me.btnHistoryRemove.Visible = False
        '
        'btnHistory4
        '
        Me.btnHistory4.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnHistory4.ForeColor = System.Drawing.Color.DimGray
        Me.btnHistory4.Location = New System.Drawing.Point(608, 232)
        Me.btnHistory4.Name = "btnHistory4"
        Me.btnHistory4.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.SilverIcon
        Me.btnHistory4.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnHistory4.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnHistory4.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnHistory4.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnHistory4.SetImageXGap = 0
        Me.btnHistory4.SetImageYGap = 0
        Me.btnHistory4.SetLeftRounding = True
        Me.btnHistory4.SetOnOff = True
        Me.btnHistory4.SetRightRounding = True
        Me.btnHistory4.SetSubTextMode = False
        Me.btnHistory4.SetXGap = 0
        Me.btnHistory4.SetYGap = 0
        Me.btnHistory4.Size = New System.Drawing.Size(112, 32)
        Me.btnHistory4.TabIndex = 41
        Me.btnHistory4.Text = "확인"
        Me.btnHistory4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHistory4.UseVisualStyleBackColor = True
        Me.btnHistory4.Visible = False
        '
        'btnHistory3
        '
        Me.btnHistory3.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnHistory3.ForeColor = System.Drawing.Color.DimGray
        Me.btnHistory3.Location = New System.Drawing.Point(488, 232)
        Me.btnHistory3.Name = "btnHistory3"
        Me.btnHistory3.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.SilverIcon
        Me.btnHistory3.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnHistory3.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnHistory3.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnHistory3.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnHistory3.SetImageXGap = 0
        Me.btnHistory3.SetImageYGap = 0
        Me.btnHistory3.SetLeftRounding = True
        Me.btnHistory3.SetOnOff = True
        Me.btnHistory3.SetRightRounding = True
        Me.btnHistory3.SetSubTextMode = False
        Me.btnHistory3.SetXGap = 0
        Me.btnHistory3.SetYGap = 0
        Me.btnHistory3.Size = New System.Drawing.Size(112, 32)
        Me.btnHistory3.TabIndex = 40
        Me.btnHistory3.Text = "확인"
        Me.btnHistory3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHistory3.UseVisualStyleBackColor = True
        Me.btnHistory3.Visible = False
        '
        'btnHistory2
        '
        Me.btnHistory2.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnHistory2.ForeColor = System.Drawing.Color.DimGray
        Me.btnHistory2.Location = New System.Drawing.Point(368, 232)
        Me.btnHistory2.Name = "btnHistory2"
        Me.btnHistory2.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.SilverIcon
        Me.btnHistory2.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnHistory2.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnHistory2.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnHistory2.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnHistory2.SetImageXGap = 0
        Me.btnHistory2.SetImageYGap = 0
        Me.btnHistory2.SetLeftRounding = True
        Me.btnHistory2.SetOnOff = True
        Me.btnHistory2.SetRightRounding = True
        Me.btnHistory2.SetSubTextMode = False
        Me.btnHistory2.SetXGap = 0
        Me.btnHistory2.SetYGap = 0
        Me.btnHistory2.Size = New System.Drawing.Size(112, 32)
        Me.btnHistory2.TabIndex = 39
        Me.btnHistory2.Text = "확인"
        Me.btnHistory2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHistory2.UseVisualStyleBackColor = True
        Me.btnHistory2.Visible = False
        '
        'btnHistory1
        '
        Me.btnHistory1.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnHistory1.ForeColor = System.Drawing.Color.DimGray
        Me.btnHistory1.Location = New System.Drawing.Point(248, 232)
        Me.btnHistory1.Name = "btnHistory1"
        Me.btnHistory1.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.SilverIcon
        Me.btnHistory1.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnHistory1.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnHistory1.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnHistory1.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnHistory1.SetImageXGap = 0
        Me.btnHistory1.SetImageYGap = 0
        Me.btnHistory1.SetLeftRounding = True
        Me.btnHistory1.SetOnOff = True
        Me.btnHistory1.SetRightRounding = True
        Me.btnHistory1.SetSubTextMode = False
        Me.btnHistory1.SetXGap = 0
        Me.btnHistory1.SetYGap = 0
        Me.btnHistory1.Size = New System.Drawing.Size(112, 32)
        Me.btnHistory1.TabIndex = 38
        Me.btnHistory1.Text = "확인"
        Me.btnHistory1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHistory1.UseVisualStyleBackColor = True
        Me.btnHistory1.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 512)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "최근 등록"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvMemberNew
        '
        Me.lvMemberNew.AllowColumnReorder = True
        Me.lvMemberNew.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvMemberNew.AutoNoResult = False
        Me.lvMemberNew.AutoSort = True
        Me.lvMemberNew.AutoSortEndUpdate = True
        Me.lvMemberNew.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16})
        Me.lvMemberNew.fnSetColumnSizeSaveTF = True
        Me.lvMemberNew.FullRowSelect = True
        Me.lvMemberNew.GridLines = True
        Me.lvMemberNew.HideSelection = False
        Me.lvMemberNew.Location = New System.Drawing.Point(8, 544)
        Me.lvMemberNew.Name = "lvMemberNew"
        Me.lvMemberNew.Size = New System.Drawing.Size(792, 120)
        Me.lvMemberNew.TabIndex = 44
        Me.lvMemberNew.UseCompatibleStateImageBehavior = False
        Me.lvMemberNew.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "회원번호"
        Me.ColumnHeader9.Width = 80
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "이름"
        Me.ColumnHeader10.Width = 80
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "별명"
        Me.ColumnHeader11.Width = 100
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "그룹"
        Me.ColumnHeader12.Width = 100
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "상태"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader13.Width = 80
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "휴대폰"
        Me.ColumnHeader14.Width = 100
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "코치"
        Me.ColumnHeader15.Width = 100
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "등록일자"
        Me.ColumnHeader16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader16.Width = 100
        '
        'frmMemberSearch
        '
        Me.ClientSize = New System.Drawing.Size(824, 720)
        Me.DoubleBuffered = True
        Me.Name = "frmMemberSearch"
        Me.Text = "회원 검색"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvMember As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents RcDottedLine1 As RiverControl.rcDottedLine
    Friend WithEvents txtKeyword As RiverControl.RiverTextBox
    Friend WithEvents btnSearch As RiverControl.RiverButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvMemberNew As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnHistoryRemove As RiverControl.RiverButton
    Friend WithEvents btnHistory4 As RiverControl.RiverButton
    Friend WithEvents btnHistory3 As RiverControl.RiverButton
    Friend WithEvents btnHistory2 As RiverControl.RiverButton
    Friend WithEvents btnHistory1 As RiverControl.RiverButton
    Friend WithEvents btnSearchOption8 As RiverControl.RiverButton
    Friend WithEvents btnSearchOption3 As RiverControl.RiverButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnSearchOption4 As RiverControl.RiverButton
    Friend WithEvents btnSearchOption1 As RiverControl.RiverButton
    Friend WithEvents btnSearchOption2 As RiverControl.RiverButton
    Friend WithEvents btnSearchOption0 As RiverControl.RiverButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnMemberStatus2 As RiverControl.RiverButton
    Friend WithEvents btnMemberStatus1 As RiverControl.RiverButton
    Friend WithEvents btnMemberStatus_1 As RiverControl.RiverButton
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
End Class
