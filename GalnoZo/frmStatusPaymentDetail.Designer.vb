<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStatusPaymentDetail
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
	'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
	'코드 편집기를 사용하여 수정하지 마십시오.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.Panel3 = New System.Windows.Forms.Panel()
		Me.btnAccountModify = New RiverControl.RiverButton()
		Me.btnAccountSearch = New RiverControl.RiverButton()
		Me.txtPaySearchKeyword = New RiverControl.RiverTextBox()
		Me.dtpPaymentDate = New RiverControl.rcDateTermSearch()
		Me.lvMember = New RiverControl.RiverLsitView()
		Me.ColumnHeader43 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader60 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader59 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader65 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader57 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.pnlMain.SuspendLayout()
		CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel3.SuspendLayout()
		Me.SuspendLayout()
		'
		'btnCancel
		'
		Me.btnCancel.Location = New System.Drawing.Point(1184, 712)
		'
		'btnOk
		'
		Me.btnOk.Location = New System.Drawing.Point(1088, 712)
		Me.btnOk.Visible = False
		'
		'pnlMain
		'
		Me.pnlMain.Controls.Add(Me.lvMember)
		Me.pnlMain.Controls.Add(Me.Panel3)
		Me.pnlMain.Padding = New System.Windows.Forms.Padding(1)
		Me.pnlMain.Size = New System.Drawing.Size(1264, 696)
		'
		'Panel3
		'
		Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
		Me.Panel3.Controls.Add(Me.btnAccountModify)
		Me.Panel3.Controls.Add(Me.btnAccountSearch)
		Me.Panel3.Controls.Add(Me.txtPaySearchKeyword)
		Me.Panel3.Controls.Add(Me.dtpPaymentDate)
		Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel3.Location = New System.Drawing.Point(1, 1)
		Me.Panel3.Name = "Panel3"
		Me.Panel3.Size = New System.Drawing.Size(1262, 40)
		Me.Panel3.TabIndex = 2
		'
		'btnAccountModify
		'
		Me.btnAccountModify.BackColor = System.Drawing.Color.WhiteSmoke
		Me.btnAccountModify.ForeColor = System.Drawing.Color.Black
		Me.btnAccountModify.Location = New System.Drawing.Point(512, 8)
		Me.btnAccountModify.Name = "btnAccountModify"
		Me.btnAccountModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.LIGHT_BLUE
		Me.btnAccountModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
		Me.btnAccountModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
		Me.btnAccountModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
		Me.btnAccountModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
		Me.btnAccountModify.SetFocusMark = True
		Me.btnAccountModify.SetImageXGap = 0
		Me.btnAccountModify.SetImageYGap = 0
		Me.btnAccountModify.SetLeftRounding = True
		Me.btnAccountModify.SetOnOff = True
		Me.btnAccountModify.SetRightRounding = True
		Me.btnAccountModify.SetSubTextMode = False
		Me.btnAccountModify.SetXGap = 0
		Me.btnAccountModify.SetYGap = 0
		Me.btnAccountModify.Size = New System.Drawing.Size(88, 25)
		Me.btnAccountModify.TabIndex = 21
		Me.btnAccountModify.Text = "수정"
		Me.btnAccountModify.UseVisualStyleBackColor = False
		'
		'btnAccountSearch
		'
		Me.btnAccountSearch.BackColor = System.Drawing.Color.WhiteSmoke
		Me.btnAccountSearch.ForeColor = System.Drawing.Color.Black
		Me.btnAccountSearch.Image = Global.GalnoZo.My.Resources.Resources.magnifier
		Me.btnAccountSearch.Location = New System.Drawing.Point(440, 8)
		Me.btnAccountSearch.Name = "btnAccountSearch"
		Me.btnAccountSearch.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.LIGHT_BLUE
		Me.btnAccountSearch.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
		Me.btnAccountSearch.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
		Me.btnAccountSearch.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
		Me.btnAccountSearch.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
		Me.btnAccountSearch.SetFocusMark = True
		Me.btnAccountSearch.SetImageXGap = 0
		Me.btnAccountSearch.SetImageYGap = 0
		Me.btnAccountSearch.SetLeftRounding = True
		Me.btnAccountSearch.SetOnOff = True
		Me.btnAccountSearch.SetRightRounding = True
		Me.btnAccountSearch.SetSubTextMode = False
		Me.btnAccountSearch.SetXGap = 0
		Me.btnAccountSearch.SetYGap = 0
		Me.btnAccountSearch.Size = New System.Drawing.Size(64, 25)
		Me.btnAccountSearch.TabIndex = 18
		Me.btnAccountSearch.Text = "찾기"
		Me.btnAccountSearch.UseVisualStyleBackColor = False
		'
		'txtPaySearchKeyword
		'
		Me.txtPaySearchKeyword.BackColor = System.Drawing.Color.White
		Me.txtPaySearchKeyword.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.txtPaySearchKeyword.ForeColor = System.Drawing.Color.Black
		Me.txtPaySearchKeyword.Location = New System.Drawing.Point(312, 8)
		Me.txtPaySearchKeyword.MaxLength = 40
		Me.txtPaySearchKeyword.Name = "txtPaySearchKeyword"
		Me.txtPaySearchKeyword.SetBackColor = System.Drawing.Color.White
		Me.txtPaySearchKeyword.SetBackColorChange = True
		Me.txtPaySearchKeyword.SetEnterToTabTF = False
		Me.txtPaySearchKeyword.SetForeColor = System.Drawing.Color.Black
		Me.txtPaySearchKeyword.SetInputAutoComma = False
		Me.txtPaySearchKeyword.SetInputDecimalPoint = False
		Me.txtPaySearchKeyword.SetInputMinus = False
		Me.txtPaySearchKeyword.SetInputNumber = False
		Me.txtPaySearchKeyword.SetInputPlus = False
		Me.txtPaySearchKeyword.Size = New System.Drawing.Size(120, 25)
		Me.txtPaySearchKeyword.TabIndex = 17
		Me.txtPaySearchKeyword.TextDefault = "검색어"
		'
		'dtpPaymentDate
		'
		Me.dtpPaymentDate.BackColor = System.Drawing.Color.WhiteSmoke
		Me.dtpPaymentDate.fnSetFastDateView = True
		Me.dtpPaymentDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.Month
		Me.dtpPaymentDate.Location = New System.Drawing.Point(8, 8)
		Me.dtpPaymentDate.Name = "dtpPaymentDate"
		Me.dtpPaymentDate.Size = New System.Drawing.Size(304, 25)
		Me.dtpPaymentDate.TabIndex = 19
		'
		'lvMember
		'
		Me.lvMember.AllowColumnReorder = True
		Me.lvMember.AutoNoResult = False
		Me.lvMember.AutoSort = True
		Me.lvMember.AutoSortEndUpdate = True
		Me.lvMember.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.lvMember.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader43, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader13, Me.ColumnHeader7, Me.ColumnHeader14, Me.ColumnHeader8, Me.ColumnHeader60, Me.ColumnHeader9, Me.ColumnHeader59, Me.ColumnHeader65, Me.ColumnHeader10, Me.ColumnHeader12, Me.ColumnHeader57})
		Me.lvMember.Dock = System.Windows.Forms.DockStyle.Fill
		Me.lvMember.fnSetColumnSizeSaveTF = True
		Me.lvMember.fnSetCopyTF = True
		Me.lvMember.fnSetDelTF = True
		Me.lvMember.fnUseFilterTF = False
		Me.lvMember.FullRowSelect = True
		Me.lvMember.GridLines = True
		Me.lvMember.HideSelection = False
		Me.lvMember.Location = New System.Drawing.Point(1, 41)
		Me.lvMember.MultiSelect = False
		Me.lvMember.Name = "lvMember"
		Me.lvMember.Size = New System.Drawing.Size(1262, 654)
		Me.lvMember.TabIndex = 4
		Me.lvMember.UseCompatibleStateImageBehavior = False
		Me.lvMember.View = System.Windows.Forms.View.Details
		'
		'ColumnHeader43
		'
		Me.ColumnHeader43.Text = "회원번호"
		Me.ColumnHeader43.Width = 80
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
		'ColumnHeader3
		'
		Me.ColumnHeader3.Text = "휴대폰"
		Me.ColumnHeader3.Width = 100
		'
		'ColumnHeader4
		'
		Me.ColumnHeader4.Text = "프로그램"
		Me.ColumnHeader4.Width = 150
		'
		'ColumnHeader13
		'
		Me.ColumnHeader13.Text = "할인"
		Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ColumnHeader13.Width = 80
		'
		'ColumnHeader7
		'
		Me.ColumnHeader7.Text = "납부"
		Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ColumnHeader7.Width = 80
		'
		'ColumnHeader14
		'
		Me.ColumnHeader14.Text = "미납"
		Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ColumnHeader14.Width = 80
		'
		'ColumnHeader8
		'
		Me.ColumnHeader8.Text = "납부방법"
		Me.ColumnHeader8.Width = 80
		'
		'ColumnHeader60
		'
		Me.ColumnHeader60.Text = "금융기관"
		Me.ColumnHeader60.Width = 80
		'
		'ColumnHeader9
		'
		Me.ColumnHeader9.Text = "납부일자"
		Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.ColumnHeader9.Width = 100
		'
		'ColumnHeader59
		'
		Me.ColumnHeader59.Text = "시작일자"
		Me.ColumnHeader59.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.ColumnHeader59.Width = 100
		'
		'ColumnHeader65
		'
		Me.ColumnHeader65.Text = "만기일자"
		Me.ColumnHeader65.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.ColumnHeader65.Width = 100
		'
		'ColumnHeader10
		'
		Me.ColumnHeader10.Text = "메모"
		Me.ColumnHeader10.Width = 200
		'
		'ColumnHeader12
		'
		Me.ColumnHeader12.Text = "현금영수증"
		Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.ColumnHeader12.Width = 80
		'
		'ColumnHeader57
		'
		Me.ColumnHeader57.Text = "수납자"
		Me.ColumnHeader57.Width = 80
		'
		'frmStatusPaymentDetail
		'
		Me.ClientSize = New System.Drawing.Size(1280, 744)
		Me.DoubleBuffered = True
		Me.Name = "frmStatusPaymentDetail"
		Me.Text = "정산 달력 세부 내역"
		Me.pnlMain.ResumeLayout(False)
		CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Panel3.ResumeLayout(False)
		Me.Panel3.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Public WithEvents Panel3 As System.Windows.Forms.Panel
	Friend WithEvents btnAccountModify As RiverControl.RiverButton
	Friend WithEvents btnAccountSearch As RiverControl.RiverButton
	Friend WithEvents txtPaySearchKeyword As RiverControl.RiverTextBox
	Friend WithEvents dtpPaymentDate As RiverControl.rcDateTermSearch
	Friend WithEvents lvMember As RiverControl.RiverLsitView
	Friend WithEvents ColumnHeader43 As Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader1 As Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader2 As Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader3 As Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader4 As Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader13 As Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader7 As Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader14 As Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader8 As Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader60 As Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader9 As Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader59 As Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader65 As Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader10 As Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader12 As Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader57 As Windows.Forms.ColumnHeader
End Class
