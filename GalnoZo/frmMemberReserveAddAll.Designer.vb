<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberReserveAddAll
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemberReserveAddAll))
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.txtMemberCount = New System.Windows.Forms.Label()
        Me.lvMember = New RiverControl.RiverLsitView()
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtReserveDate = New RiverControl.RiverTextBox()
        Me.txtReserveTime = New RiverControl.RiverTextBox()
        Me.btnMemberExcept = New RiverControl.RiverButton()
        Me.btnMemberJoin = New RiverControl.RiverButton()
        Me.lvMemberJoin = New RiverControl.RiverLsitView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cboMemberStatus = New RiverControl.RiverCombo()
        Me.cboProduct = New RiverControl.RiverCombo()
        Me.cboUserName = New RiverControl.RiverCombo()
        Me.btnKeywordSearch = New RiverControl.RiverButton()
        Me.cboMemberGroup = New RiverControl.RiverCombo()
        Me.txtSearchKeyword = New RiverControl.RiverTextBox()
        Me.txtReserveRoomName = New RiverControl.RiverTextBox()
        Me.txtCoachUserName = New RiverControl.RiverTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(704, 656)
        '
        'btnOk
        '
        Me.btnOk.Enabled = False
        Me.btnOk.Location = New System.Drawing.Point(608, 656)
        Me.btnOk.Visible = False
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.txtReserveRoomName)
        Me.pnlMain.Controls.Add(Me.txtCoachUserName)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.cboProduct)
        Me.pnlMain.Controls.Add(Me.cboMemberStatus)
        Me.pnlMain.Controls.Add(Me.cboUserName)
        Me.pnlMain.Controls.Add(Me.btnKeywordSearch)
        Me.pnlMain.Controls.Add(Me.cboMemberGroup)
        Me.pnlMain.Controls.Add(Me.txtSearchKeyword)
        Me.pnlMain.Controls.Add(Me.lvMemberJoin)
        Me.pnlMain.Controls.Add(Me.btnMemberExcept)
        Me.pnlMain.Controls.Add(Me.btnMemberJoin)
        Me.pnlMain.Controls.Add(Me.txtReserveTime)
        Me.pnlMain.Controls.Add(Me.txtReserveDate)
        Me.pnlMain.Controls.Add(Me.txtMemberCount)
        Me.pnlMain.Controls.Add(Me.lvMember)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.RcDottedLine1)
        Me.pnlMain.Controls.Add(Me.Label19)
        Me.pnlMain.Controls.Add(Me.Label6)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(784, 640)
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(288, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "예약 일괄 등록"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label19.Location = New System.Drawing.Point(8, 72)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(104, 24)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "시간"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(8, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 24)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "예약 일자"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcDottedLine1
        '
        Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine1.Location = New System.Drawing.Point(8, 104)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(768, 9)
        Me.RcDottedLine1.TabIndex = 9
        Me.RcDottedLine1.TabStop = False
        '
        'txtMemberCount
        '
        Me.txtMemberCount.BackColor = System.Drawing.Color.Transparent
        Me.txtMemberCount.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberCount.ForeColor = System.Drawing.Color.SteelBlue
        Me.txtMemberCount.Location = New System.Drawing.Point(120, 417)
        Me.txtMemberCount.Name = "txtMemberCount"
        Me.txtMemberCount.Size = New System.Drawing.Size(120, 23)
        Me.txtMemberCount.TabIndex = 11
        Me.txtMemberCount.Text = "0명"
        Me.txtMemberCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvMember
        '
        Me.lvMember.AllowColumnReorder = True
        Me.lvMember.AutoNoResult = False
        Me.lvMember.AutoSort = True
        Me.lvMember.AutoSortEndUpdate = True
        Me.lvMember.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader15, Me.ColumnHeader11, Me.ColumnHeader14})
        Me.lvMember.fnSetColumnSizeSaveTF = True
        Me.lvMember.FullRowSelect = True
        Me.lvMember.GridLines = True
        Me.lvMember.HideSelection = False
        Me.lvMember.Location = New System.Drawing.Point(8, 152)
        Me.lvMember.Name = "lvMember"
        Me.lvMember.Size = New System.Drawing.Size(768, 224)
        Me.lvMember.TabIndex = 12
        Me.lvMember.UseCompatibleStateImageBehavior = False
        Me.lvMember.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "회원번호"
        Me.ColumnHeader6.Width = 100
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "이름"
        Me.ColumnHeader7.Width = 80
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "별명"
        Me.ColumnHeader8.Width = 100
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "그룹"
        Me.ColumnHeader9.Width = 100
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "상태"
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader15.Width = 80
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "코치"
        Me.ColumnHeader11.Width = 100
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "등록일자"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader14.Width = 100
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 416)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "인원/제한"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtReserveDate
        '
        Me.txtReserveDate.BackColor = System.Drawing.Color.White
        Me.txtReserveDate.ForeColor = System.Drawing.Color.Black
        Me.txtReserveDate.Location = New System.Drawing.Point(120, 41)
        Me.txtReserveDate.MaxLength = 200
        Me.txtReserveDate.Name = "txtReserveDate"
        Me.txtReserveDate.SetBackColor = System.Drawing.Color.White
        Me.txtReserveDate.SetBackColorChange = True
        Me.txtReserveDate.SetEnterToTabTF = False
        Me.txtReserveDate.SetForeColor = System.Drawing.Color.Black
        Me.txtReserveDate.SetInputAutoComma = False
        Me.txtReserveDate.SetInputDecimalPoint = False
        Me.txtReserveDate.SetInputMinus = False
        Me.txtReserveDate.SetInputNumber = False
        Me.txtReserveDate.SetInputPlus = False
        Me.txtReserveDate.Size = New System.Drawing.Size(288, 23)
        Me.txtReserveDate.TabIndex = 21
        Me.txtReserveDate.TextDefault = ""
        '
        'txtReserveTime
        '
        Me.txtReserveTime.BackColor = System.Drawing.Color.White
        Me.txtReserveTime.ForeColor = System.Drawing.Color.Black
        Me.txtReserveTime.Location = New System.Drawing.Point(120, 73)
        Me.txtReserveTime.MaxLength = 200
        Me.txtReserveTime.Name = "txtReserveTime"
        Me.txtReserveTime.SetBackColor = System.Drawing.Color.White
        Me.txtReserveTime.SetBackColorChange = True
        Me.txtReserveTime.SetEnterToTabTF = False
        Me.txtReserveTime.SetForeColor = System.Drawing.Color.Black
        Me.txtReserveTime.SetInputAutoComma = False
        Me.txtReserveTime.SetInputDecimalPoint = False
        Me.txtReserveTime.SetInputMinus = False
        Me.txtReserveTime.SetInputNumber = False
        Me.txtReserveTime.SetInputPlus = False
        Me.txtReserveTime.Size = New System.Drawing.Size(288, 23)
        Me.txtReserveTime.TabIndex = 22
        Me.txtReserveTime.TextDefault = ""
        '
        'btnMemberExcept
        '
        Me.btnMemberExcept.ForeColor = System.Drawing.Color.Black
        Me.btnMemberExcept.Image = My.Resources.Resources.arrow_up
        Me.btnMemberExcept.Location = New System.Drawing.Point(396, 384)
        Me.btnMemberExcept.Name = "btnMemberExcept"
        Me.btnMemberExcept.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.File
        Me.btnMemberExcept.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberExcept.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberExcept.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberExcept.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberExcept.SetImageXGap = 0
        Me.btnMemberExcept.SetImageYGap = 0
        Me.btnMemberExcept.SetLeftRounding = True
        Me.btnMemberExcept.SetOnOff = True
        Me.btnMemberExcept.SetRightRounding = True
        Me.btnMemberExcept.SetSubTextMode = False
        Me.btnMemberExcept.SetXGap = 0
        Me.btnMemberExcept.SetYGap = 0
        Me.btnMemberExcept.Size = New System.Drawing.Size(112, 24)
        Me.btnMemberExcept.TabIndex = 24
        Me.btnMemberExcept.Text = "참석자 제외"
        Me.btnMemberExcept.UseVisualStyleBackColor = True
        '
        'btnMemberJoin
        '
        Me.btnMemberJoin.ForeColor = System.Drawing.Color.Black
        Me.btnMemberJoin.Image = My.Resources.Resources.arrow_down
        Me.btnMemberJoin.Location = New System.Drawing.Point(276, 384)
        Me.btnMemberJoin.Name = "btnMemberJoin"
        Me.btnMemberJoin.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.File
        Me.btnMemberJoin.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberJoin.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberJoin.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberJoin.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberJoin.SetImageXGap = 0
        Me.btnMemberJoin.SetImageYGap = 0
        Me.btnMemberJoin.SetLeftRounding = True
        Me.btnMemberJoin.SetOnOff = True
        Me.btnMemberJoin.SetRightRounding = True
        Me.btnMemberJoin.SetSubTextMode = False
        Me.btnMemberJoin.SetXGap = 0
        Me.btnMemberJoin.SetYGap = 0
        Me.btnMemberJoin.Size = New System.Drawing.Size(112, 24)
        Me.btnMemberJoin.TabIndex = 23
        Me.btnMemberJoin.Text = "참석자 추가"
        Me.btnMemberJoin.UseVisualStyleBackColor = True
        '
        'lvMemberJoin
        '
        Me.lvMemberJoin.AllowColumnReorder = True
        Me.lvMemberJoin.AutoNoResult = False
        Me.lvMemberJoin.AutoSort = True
        Me.lvMemberJoin.AutoSortEndUpdate = True
        Me.lvMemberJoin.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader12, Me.ColumnHeader10})
        Me.lvMemberJoin.fnSetColumnSizeSaveTF = True
        Me.lvMemberJoin.FullRowSelect = True
        Me.lvMemberJoin.GridLines = True
        Me.lvMemberJoin.HideSelection = False
        Me.lvMemberJoin.Location = New System.Drawing.Point(8, 448)
        Me.lvMemberJoin.Name = "lvMemberJoin"
        Me.lvMemberJoin.Size = New System.Drawing.Size(768, 184)
        Me.lvMemberJoin.TabIndex = 25
        Me.lvMemberJoin.UseCompatibleStateImageBehavior = False
        Me.lvMemberJoin.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "회원번호"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "이름"
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "별명"
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "그룹"
        Me.ColumnHeader4.Width = 100
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "상태"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 80
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "코치"
        Me.ColumnHeader12.Width = 100
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "등록일자"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader10.Width = 100
        '
        'cboMemberStatus
        '
        Me.cboMemberStatus.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberStatus.fnSetDefaultTextColor = True
        Me.cboMemberStatus.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberStatus.ItemHeight = 17
        Me.cboMemberStatus.Location = New System.Drawing.Point(8, 120)
        Me.cboMemberStatus.Name = "cboMemberStatus"
        Me.cboMemberStatus.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberStatus.TabIndex = 26
        '
        'cboProduct
        '
        Me.cboProduct.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboProduct.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProduct.fnSetDefaultTextColor = True
        Me.cboProduct.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboProduct.ItemHeight = 17
        Me.cboProduct.Location = New System.Drawing.Point(280, 120)
        Me.cboProduct.Name = "cboProduct"
        Me.cboProduct.Size = New System.Drawing.Size(128, 23)
        Me.cboProduct.TabIndex = 28
        '
        'cboUserName
        '
        Me.cboUserName.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboUserName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUserName.fnSetDefaultTextColor = True
        Me.cboUserName.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboUserName.ItemHeight = 17
        Me.cboUserName.Location = New System.Drawing.Point(416, 120)
        Me.cboUserName.Name = "cboUserName"
        Me.cboUserName.Size = New System.Drawing.Size(128, 23)
        Me.cboUserName.TabIndex = 29
        '
        'btnKeywordSearch
        '
        Me.btnKeywordSearch.BackColor = System.Drawing.Color.White
        Me.btnKeywordSearch.ForeColor = System.Drawing.Color.Black
        Me.btnKeywordSearch.Image = My.Resources.Resources.magnifier
        Me.btnKeywordSearch.Location = New System.Drawing.Point(688, 119)
        Me.btnKeywordSearch.Name = "btnKeywordSearch"
        Me.btnKeywordSearch.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.File
        Me.btnKeywordSearch.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnKeywordSearch.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnKeywordSearch.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnKeywordSearch.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnKeywordSearch.SetImageXGap = 0
        Me.btnKeywordSearch.SetImageYGap = 0
        Me.btnKeywordSearch.SetLeftRounding = True
        Me.btnKeywordSearch.SetOnOff = True
        Me.btnKeywordSearch.SetRightRounding = True
        Me.btnKeywordSearch.SetSubTextMode = False
        Me.btnKeywordSearch.SetXGap = 0
        Me.btnKeywordSearch.SetYGap = 0
        Me.btnKeywordSearch.Size = New System.Drawing.Size(88, 24)
        Me.btnKeywordSearch.TabIndex = 31
        Me.btnKeywordSearch.Text = "찾기"
        Me.btnKeywordSearch.UseVisualStyleBackColor = False
        '
        'cboMemberGroup
        '
        Me.cboMemberGroup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberGroup.fnSetDefaultTextColor = True
        Me.cboMemberGroup.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberGroup.ItemHeight = 17
        Me.cboMemberGroup.Location = New System.Drawing.Point(144, 120)
        Me.cboMemberGroup.Name = "cboMemberGroup"
        Me.cboMemberGroup.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberGroup.TabIndex = 27
        '
        'txtSearchKeyword
        '
        Me.txtSearchKeyword.BackColor = System.Drawing.Color.White
        Me.txtSearchKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtSearchKeyword.Location = New System.Drawing.Point(552, 120)
        Me.txtSearchKeyword.MaxLength = 40
        Me.txtSearchKeyword.Name = "txtSearchKeyword"
        Me.txtSearchKeyword.SetBackColor = System.Drawing.Color.White
        Me.txtSearchKeyword.SetBackColorChange = True
        Me.txtSearchKeyword.SetEnterToTabTF = False
        Me.txtSearchKeyword.SetForeColor = System.Drawing.Color.Black
        Me.txtSearchKeyword.SetInputAutoComma = False
        Me.txtSearchKeyword.SetInputDecimalPoint = False
        Me.txtSearchKeyword.SetInputMinus = False
        Me.txtSearchKeyword.SetInputNumber = False
        Me.txtSearchKeyword.SetInputPlus = False
        Me.txtSearchKeyword.Size = New System.Drawing.Size(128, 23)
        Me.txtSearchKeyword.TabIndex = 30
        Me.txtSearchKeyword.TextDefault = "검색어"
        '
        'txtReserveRoomName
        '
        Me.txtReserveRoomName.BackColor = System.Drawing.Color.White
        Me.txtReserveRoomName.ForeColor = System.Drawing.Color.Black
        Me.txtReserveRoomName.Location = New System.Drawing.Point(632, 40)
        Me.txtReserveRoomName.MaxLength = 200
        Me.txtReserveRoomName.Name = "txtReserveRoomName"
        Me.txtReserveRoomName.SetBackColor = System.Drawing.Color.White
        Me.txtReserveRoomName.SetBackColorChange = True
        Me.txtReserveRoomName.SetEnterToTabTF = False
        Me.txtReserveRoomName.SetForeColor = System.Drawing.Color.Black
        Me.txtReserveRoomName.SetInputAutoComma = False
        Me.txtReserveRoomName.SetInputDecimalPoint = False
        Me.txtReserveRoomName.SetInputMinus = False
        Me.txtReserveRoomName.SetInputNumber = False
        Me.txtReserveRoomName.SetInputPlus = False
        Me.txtReserveRoomName.Size = New System.Drawing.Size(144, 23)
        Me.txtReserveRoomName.TabIndex = 35
        Me.txtReserveRoomName.TextDefault = ""
        '
        'txtCoachUserName
        '
        Me.txtCoachUserName.BackColor = System.Drawing.Color.White
        Me.txtCoachUserName.ForeColor = System.Drawing.Color.Black
        Me.txtCoachUserName.Location = New System.Drawing.Point(632, 73)
        Me.txtCoachUserName.MaxLength = 200
        Me.txtCoachUserName.Name = "txtCoachUserName"
        Me.txtCoachUserName.SetBackColor = System.Drawing.Color.White
        Me.txtCoachUserName.SetBackColorChange = True
        Me.txtCoachUserName.SetEnterToTabTF = False
        Me.txtCoachUserName.SetForeColor = System.Drawing.Color.Black
        Me.txtCoachUserName.SetInputAutoComma = False
        Me.txtCoachUserName.SetInputDecimalPoint = False
        Me.txtCoachUserName.SetInputMinus = False
        Me.txtCoachUserName.SetInputNumber = False
        Me.txtCoachUserName.SetInputPlus = False
        Me.txtCoachUserName.Size = New System.Drawing.Size(144, 23)
        Me.txtCoachUserName.TabIndex = 34
        Me.txtCoachUserName.TextDefault = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(520, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "호실"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(520, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "코치"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMemberReserveAddAll
        '
        Me.ClientSize = New System.Drawing.Size(800, 688)
        Me.DoubleBuffered = True
        Me.Name = "frmMemberReserveAddAll"
        Me.Text = "예약 일괄 등록"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label14 As Label
    Friend WithEvents txtMemberCount As Label
    Friend WithEvents lvMember As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader6 As ColumnHeader
    Friend WithEvents ColumnHeader7 As ColumnHeader
    Friend WithEvents ColumnHeader8 As ColumnHeader
    Friend WithEvents ColumnHeader9 As ColumnHeader
    Friend WithEvents ColumnHeader14 As ColumnHeader
    Friend WithEvents Label4 As Label
    Friend WithEvents RcDottedLine1 As RiverControl.rcDottedLine
    Friend WithEvents Label19 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents ColumnHeader15 As ColumnHeader
    Friend WithEvents txtReserveTime As RiverControl.RiverTextBox
    Friend WithEvents txtReserveDate As RiverControl.RiverTextBox
    Friend WithEvents lvMemberJoin As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents ColumnHeader10 As ColumnHeader
    Friend WithEvents btnMemberExcept As RiverControl.RiverButton
    Friend WithEvents btnMemberJoin As RiverControl.RiverButton
    Friend WithEvents cboProduct As RiverControl.RiverCombo
    Friend WithEvents cboMemberStatus As RiverControl.RiverCombo
    Friend WithEvents cboUserName As RiverControl.RiverCombo
    Friend WithEvents btnKeywordSearch As RiverControl.RiverButton
    Friend WithEvents cboMemberGroup As RiverControl.RiverCombo
    Friend WithEvents txtSearchKeyword As RiverControl.RiverTextBox
    Friend WithEvents ColumnHeader12 As ColumnHeader
    Friend WithEvents ColumnHeader11 As ColumnHeader
    Friend WithEvents txtReserveRoomName As RiverControl.RiverTextBox
    Friend WithEvents txtCoachUserName As RiverControl.RiverTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
