<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKakaoTemplateSelect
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKakaoTemplateSelect))
        Me.Label25 = New System.Windows.Forms.Label()
        Me.btnSearch = New RiverControl.RiverButton()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtSearchKeyword = New RiverControl.RiverTextBox()
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.lvMessage = New RiverControl.RiverLsitView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(608, 488)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(512, 488)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.Label25)
        Me.pnlMain.Controls.Add(Me.btnSearch)
        Me.pnlMain.Controls.Add(Me.Label16)
        Me.pnlMain.Controls.Add(Me.txtSearchKeyword)
        Me.pnlMain.Controls.Add(Me.RcDottedLine1)
        Me.pnlMain.Controls.Add(Me.lvMessage)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(688, 472)
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.DimGray
        Me.Label25.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label25.Location = New System.Drawing.Point(8, 32)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(608, 23)
        Me.Label25.TabIndex = 56
        Me.Label25.Text = "템플릿을 선택하여 메시지를 전송하면, 알림톡을 보낼 수 있습니다."
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSearch
        '
        Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch.BackColor = System.Drawing.Color.White
        Me.btnSearch.ForeColor = System.Drawing.Color.Black
        Me.btnSearch.Image = My.Resources.Resources.magnifier
        Me.btnSearch.Location = New System.Drawing.Point(256, 64)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Gray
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
        Me.btnSearch.Size = New System.Drawing.Size(88, 24)
        Me.btnSearch.TabIndex = 54
        Me.btnSearch.Text = "검색"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label16.ForeColor = System.Drawing.Color.DimGray
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Location = New System.Drawing.Point(8, 64)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(104, 24)
        Me.Label16.TabIndex = 52
        Me.Label16.Text = "검색어"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSearchKeyword
        '
        Me.txtSearchKeyword.BackColor = System.Drawing.Color.White
        Me.txtSearchKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtSearchKeyword.Location = New System.Drawing.Point(120, 65)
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
        Me.txtSearchKeyword.TabIndex = 53
        Me.txtSearchKeyword.TextDefault = "검색어"
        '
        'RcDottedLine1
        '
        Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine1.Location = New System.Drawing.Point(8, 96)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(672, 9)
        Me.RcDottedLine1.TabIndex = 55
        Me.RcDottedLine1.TabStop = False
        '
        'lvMessage
        '
        Me.lvMessage.AllowColumnReorder = True
        Me.lvMessage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvMessage.AutoNoResult = False
        Me.lvMessage.AutoSort = True
        Me.lvMessage.AutoSortEndUpdate = True
        Me.lvMessage.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvMessage.fnSetColumnSizeSaveTF = True
        Me.lvMessage.FullRowSelect = True
        Me.lvMessage.GridLines = True
        Me.lvMessage.HideSelection = False
        Me.lvMessage.Location = New System.Drawing.Point(8, 112)
        Me.lvMessage.Name = "lvMessage"
        Me.lvMessage.Size = New System.Drawing.Size(672, 352)
        Me.lvMessage.TabIndex = 51
        Me.lvMessage.UseCompatibleStateImageBehavior = False
        Me.lvMessage.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "템플릿 이름"
        Me.ColumnHeader1.Width = 140
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "템플릿 내용"
        Me.ColumnHeader2.Width = 500
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(608, 23)
        Me.Label14.TabIndex = 50
        Me.Label14.Text = "알림톡 템플릿 선택"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmKakaoTemplateSelect
        '
        Me.ClientSize = New System.Drawing.Size(704, 520)
        Me.DoubleBuffered = True
        Me.Name = "frmKakaoTemplateSelect"
        Me.Text = "알림톡 템플릿 선택"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label25 As Label
    Friend WithEvents btnSearch As RiverControl.RiverButton
    Friend WithEvents Label16 As Label
    Friend WithEvents txtSearchKeyword As RiverControl.RiverTextBox
    Friend WithEvents RcDottedLine1 As RiverControl.rcDottedLine
    Friend WithEvents lvMessage As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents Label14 As Label
End Class
