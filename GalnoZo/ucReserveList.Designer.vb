<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucReserveList
    Inherits GalnoZo.uc00UserControl

    'UserControl은 구성 요소 목록을 정리하는 데 사용되는 Dispose를 재정의합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 폼 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows 폼 디자이너에 필요합니다.
    '수정하려면 Windows 폼 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucReserveList))
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabTodayStatus = New System.Windows.Forms.TabPage()
        Me.RiverPanel4 = New RiverControl.RiverPanel()
        Me.lvReserveTodayMember = New RiverControl.RiverLsitView()
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lvReserveToday = New RiverControl.RiverLsitView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.dtpTodayDate = New RiverControl.rcDateTermSearch()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.btnTodayReserveAdd = New RiverControl.RiverButtonTop()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnTodayPrint = New RiverControl.RiverButtonTop()
        Me.btnTodayRefresh = New RiverControl.RiverButtonTop()
        Me.btnTodayExcel = New RiverControl.RiverButtonTop()
        Me.tabReserveList = New System.Windows.Forms.TabPage()
        Me.RiverPanel1 = New RiverControl.RiverPanel()
        Me.lvReserveList = New RiverControl.RiverLsitView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader69 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader70 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader71 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader72 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader73 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader74 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cboUserName = New RiverControl.RiverCombo()
        Me.cboMemberStatus = New RiverControl.RiverCombo()
        Me.btnReserveSearchKeyword = New RiverControl.RiverButton()
        Me.txtReserveSearchKeyword = New RiverControl.RiverTextBox()
        Me.cboMemberGroup = New RiverControl.RiverCombo()
        Me.dtpReserveDate = New RiverControl.rcDateTermSearch()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnListCall = New RiverControl.RiverButtonTop()
        Me.btnListReserveRemove = New RiverControl.RiverButtonTop()
        Me.btnListReserveModify = New RiverControl.RiverButtonTop()
        Me.btnListSms = New RiverControl.RiverButtonTop()
        Me.btnListMemberInfoPopup = New RiverControl.RiverButtonTop()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnListPrint = New RiverControl.RiverButtonTop()
        Me.btnListRefresh = New RiverControl.RiverButtonTop()
        Me.btnListExcel = New RiverControl.RiverButtonTop()
        Me.RiverPanel14 = New RiverControl.RiverPanel()
        Me.stMemberInfoReserve = New RiverControl.rcStatusLabel()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.btnMemberReserveRemove = New RiverControl.RiverButton()
        Me.btnMemberReserveModify = New RiverControl.RiverButton()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.tabTodayStatus.SuspendLayout()
        Me.RiverPanel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.tabReserveList.SuspendLayout()
        Me.RiverPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.RiverPanel14.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.SuspendLayout()
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tabTodayStatus)
        Me.TabControl1.Controls.Add(Me.tabReserveList)
        Me.TabControl1.Location = New System.Drawing.Point(-1, -1)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(12, 8)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1204, 603)
        Me.TabControl1.TabIndex = 0
        '
        'tabTodayStatus
        '
        Me.tabTodayStatus.Controls.Add(Me.RiverPanel4)
        Me.tabTodayStatus.Location = New System.Drawing.Point(4, 34)
        Me.tabTodayStatus.Margin = New System.Windows.Forms.Padding(0)
        Me.tabTodayStatus.Name = "tabTodayStatus"
        Me.tabTodayStatus.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabTodayStatus.Size = New System.Drawing.Size(1196, 565)
        Me.tabTodayStatus.TabIndex = 3
        Me.tabTodayStatus.Text = "오늘 예약"
        Me.tabTodayStatus.UseVisualStyleBackColor = True
        '
        'RiverPanel4
        '
        Me.RiverPanel4.Controls.Add(Me.RiverPanel14)
        Me.RiverPanel4.Controls.Add(Me.Label6)
        Me.RiverPanel4.Controls.Add(Me.lvReserveToday)
        Me.RiverPanel4.Controls.Add(Me.Panel6)
        Me.RiverPanel4.Controls.Add(Me.Panel7)
        Me.RiverPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel4.fnSetDiameter = 0
        Me.RiverPanel4.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel4.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel4.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel4.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel4.Name = "RiverPanel4"
        Me.RiverPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel4.Size = New System.Drawing.Size(1182, 550)
        Me.RiverPanel4.TabIndex = 3
        '
        'lvReserveTodayMember
        '
        Me.lvReserveTodayMember.AllowColumnReorder = True
        Me.lvReserveTodayMember.AutoNoResult = False
        Me.lvReserveTodayMember.AutoSort = True
        Me.lvReserveTodayMember.AutoSortEndUpdate = True
        Me.lvReserveTodayMember.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvReserveTodayMember.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader24})
        Me.lvReserveTodayMember.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvReserveTodayMember.fnSetColumnSizeSaveTF = True
        Me.lvReserveTodayMember.fnSetCopyTF = True
        Me.lvReserveTodayMember.fnSetDelTF = True
        Me.lvReserveTodayMember.fnUseFilterTF = False
        Me.lvReserveTodayMember.FullRowSelect = True
        Me.lvReserveTodayMember.GridLines = True
        Me.lvReserveTodayMember.HideSelection = False
        Me.lvReserveTodayMember.Location = New System.Drawing.Point(1, 41)
        Me.lvReserveTodayMember.MultiSelect = False
        Me.lvReserveTodayMember.Name = "lvReserveTodayMember"
        Me.lvReserveTodayMember.Size = New System.Drawing.Size(490, 395)
        Me.lvReserveTodayMember.TabIndex = 6
        Me.lvReserveTodayMember.UseCompatibleStateImageBehavior = False
        Me.lvReserveTodayMember.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "회원번호"
        Me.ColumnHeader13.Width = 100
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "이름"
        Me.ColumnHeader14.Width = 80
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "별명"
        Me.ColumnHeader15.Width = 100
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "상태"
        Me.ColumnHeader16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "그룹"
        Me.ColumnHeader17.Width = 100
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "휴대폰"
        Me.ColumnHeader18.Width = 100
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "기타메모"
        Me.ColumnHeader24.Width = 300
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Gainsboro
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label6.Location = New System.Drawing.Point(688, 89)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(1, 460)
        Me.Label6.TabIndex = 36
        '
        'lvReserveToday
        '
        Me.lvReserveToday.AllowColumnReorder = True
        Me.lvReserveToday.AutoNoResult = True
        Me.lvReserveToday.AutoSort = True
        Me.lvReserveToday.AutoSortEndUpdate = True
        Me.lvReserveToday.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvReserveToday.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.lvReserveToday.Dock = System.Windows.Forms.DockStyle.Left
        Me.lvReserveToday.fnSetColumnSizeSaveTF = True
        Me.lvReserveToday.fnSetCopyTF = True
        Me.lvReserveToday.fnSetDelTF = True
        Me.lvReserveToday.fnUseFilterTF = False
        Me.lvReserveToday.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lvReserveToday.FullRowSelect = True
        Me.lvReserveToday.GridLines = True
        Me.lvReserveToday.HideSelection = False
        Me.lvReserveToday.Location = New System.Drawing.Point(1, 89)
        Me.lvReserveToday.MultiSelect = False
        Me.lvReserveToday.Name = "lvReserveToday"
        Me.lvReserveToday.Size = New System.Drawing.Size(687, 460)
        Me.lvReserveToday.TabIndex = 5
        Me.lvReserveToday.UseCompatibleStateImageBehavior = False
        Me.lvReserveToday.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "예약시간"
        Me.ColumnHeader1.Width = 160
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "호실"
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "코치"
        Me.ColumnHeader3.Width = 120
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "인원"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 80
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "제한"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 80
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "상태"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 80
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel6.Controls.Add(Me.dtpTodayDate)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(1, 49)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1180, 40)
        Me.Panel6.TabIndex = 3
        '
        'dtpTodayDate
        '
        Me.dtpTodayDate.BackColor = System.Drawing.Color.White
        Me.dtpTodayDate.fnSetFastDateView = True
        Me.dtpTodayDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.AnyDay
        Me.dtpTodayDate.Location = New System.Drawing.Point(8, 8)
        Me.dtpTodayDate.Name = "dtpTodayDate"
        Me.dtpTodayDate.Size = New System.Drawing.Size(372, 25)
        Me.dtpTodayDate.TabIndex = 14
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel7.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel7.Controls.Add(Me.btnTodayReserveAdd)
        Me.Panel7.Controls.Add(Me.Label4)
        Me.Panel7.Controls.Add(Me.Label2)
        Me.Panel7.Controls.Add(Me.btnTodayPrint)
        Me.Panel7.Controls.Add(Me.btnTodayRefresh)
        Me.Panel7.Controls.Add(Me.btnTodayExcel)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(1, 1)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1180, 48)
        Me.Panel7.TabIndex = 2
        '
        'btnTodayReserveAdd
        '
        Me.btnTodayReserveAdd.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Index
        Me.btnTodayReserveAdd.fnHelpButton = False
        Me.btnTodayReserveAdd.fnRightPadding = 0
        Me.btnTodayReserveAdd.fnSoftButton = True
        Me.btnTodayReserveAdd.Location = New System.Drawing.Point(64, 8)
        Me.btnTodayReserveAdd.Name = "btnTodayReserveAdd"
        Me.btnTodayReserveAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.BasicColor
        Me.btnTodayReserveAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnTodayReserveAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnTodayReserveAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnTodayReserveAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnTodayReserveAdd.SetFocusMark = True
        Me.btnTodayReserveAdd.SetImageXGap = 0
        Me.btnTodayReserveAdd.SetImageYGap = 0
        Me.btnTodayReserveAdd.SetLeftRounding = True
        Me.btnTodayReserveAdd.SetOnOff = True
        Me.btnTodayReserveAdd.SetRightRounding = True
        Me.btnTodayReserveAdd.SetSubTextMode = False
        Me.btnTodayReserveAdd.SetXGap = 0
        Me.btnTodayReserveAdd.SetYGap = 0
        Me.btnTodayReserveAdd.Size = New System.Drawing.Size(88, 32)
        Me.btnTodayReserveAdd.TabIndex = 17
        Me.btnTodayReserveAdd.Text = "예약 등록"
        '
        'Label4
        '
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.Location = New System.Drawing.Point(160, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(8, 32)
        Me.Label4.TabIndex = 18
        '
        'Label2
        '
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.Location = New System.Drawing.Point(48, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(8, 32)
        Me.Label2.TabIndex = 16
        '
        'btnTodayPrint
        '
        Me.btnTodayPrint.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Sample
        Me.btnTodayPrint.fnHelpButton = False
        Me.btnTodayPrint.fnRightPadding = 0
        Me.btnTodayPrint.fnSoftButton = True
        Me.btnTodayPrint.Location = New System.Drawing.Point(256, 8)
        Me.btnTodayPrint.Name = "btnTodayPrint"
        Me.btnTodayPrint.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.BasicColor
        Me.btnTodayPrint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnTodayPrint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnTodayPrint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnTodayPrint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnTodayPrint.SetFocusMark = True
        Me.btnTodayPrint.SetImageXGap = 0
        Me.btnTodayPrint.SetImageYGap = 0
        Me.btnTodayPrint.SetLeftRounding = True
        Me.btnTodayPrint.SetOnOff = True
        Me.btnTodayPrint.SetRightRounding = True
        Me.btnTodayPrint.SetSubTextMode = False
        Me.btnTodayPrint.SetXGap = 0
        Me.btnTodayPrint.SetYGap = 0
        Me.btnTodayPrint.Size = New System.Drawing.Size(72, 32)
        Me.btnTodayPrint.TabIndex = 15
        Me.btnTodayPrint.Text = "출력"
        '
        'btnTodayRefresh
        '
        Me.btnTodayRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Buttonimage
        Me.btnTodayRefresh.fnHelpButton = False
        Me.btnTodayRefresh.fnRightPadding = 0
        Me.btnTodayRefresh.fnSoftButton = True
        Me.btnTodayRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnTodayRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnTodayRefresh.Name = "btnTodayRefresh"
        Me.btnTodayRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.BasicColor
        Me.btnTodayRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnTodayRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnTodayRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnTodayRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnTodayRefresh.SetFocusMark = True
        Me.btnTodayRefresh.SetImageXGap = 0
        Me.btnTodayRefresh.SetImageYGap = 0
        Me.btnTodayRefresh.SetLeftRounding = True
        Me.btnTodayRefresh.SetOnOff = True
        Me.btnTodayRefresh.SetRightRounding = True
        Me.btnTodayRefresh.SetSubTextMode = False
        Me.btnTodayRefresh.SetXGap = 0
        Me.btnTodayRefresh.SetYGap = 0
        Me.btnTodayRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnTodayRefresh.TabIndex = 9
        Me.btnTodayRefresh.Text = " "
        '
        'btnTodayExcel
        '
        Me.btnTodayExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Sample
        Me.btnTodayExcel.fnHelpButton = False
        Me.btnTodayExcel.fnRightPadding = 0
        Me.btnTodayExcel.fnSoftButton = True
        Me.btnTodayExcel.Location = New System.Drawing.Point(176, 8)
        Me.btnTodayExcel.Name = "btnTodayExcel"
        Me.btnTodayExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.BasicColor
        Me.btnTodayExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnTodayExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnTodayExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnTodayExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnTodayExcel.SetFocusMark = True
        Me.btnTodayExcel.SetImageXGap = 0
        Me.btnTodayExcel.SetImageYGap = 0
        Me.btnTodayExcel.SetLeftRounding = True
        Me.btnTodayExcel.SetOnOff = True
        Me.btnTodayExcel.SetRightRounding = True
        Me.btnTodayExcel.SetSubTextMode = False
        Me.btnTodayExcel.SetXGap = 0
        Me.btnTodayExcel.SetYGap = 0
        Me.btnTodayExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnTodayExcel.TabIndex = 8
        Me.btnTodayExcel.Text = "엑셀"
        '
        'tabReserveList
        '
        Me.tabReserveList.Controls.Add(Me.RiverPanel1)
        Me.tabReserveList.Location = New System.Drawing.Point(4, 34)
        Me.tabReserveList.Margin = New System.Windows.Forms.Padding(0)
        Me.tabReserveList.Name = "tabReserveList"
        Me.tabReserveList.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabReserveList.Size = New System.Drawing.Size(1196, 565)
        Me.tabReserveList.TabIndex = 4
        Me.tabReserveList.Text = "예약 현황"
        Me.tabReserveList.UseVisualStyleBackColor = True
        '
        'RiverPanel1
        '
        Me.RiverPanel1.Controls.Add(Me.lvReserveList)
        Me.RiverPanel1.Controls.Add(Me.Panel1)
        Me.RiverPanel1.Controls.Add(Me.Panel2)
        Me.RiverPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel1.fnSetDiameter = 0
        Me.RiverPanel1.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel1.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel1.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel1.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel1.Name = "RiverPanel1"
        Me.RiverPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel1.Size = New System.Drawing.Size(1182, 550)
        Me.RiverPanel1.TabIndex = 4
        '
        'lvReserveList
        '
        Me.lvReserveList.AllowColumnReorder = True
        Me.lvReserveList.AutoNoResult = False
        Me.lvReserveList.AutoSort = True
        Me.lvReserveList.AutoSortEndUpdate = True
        Me.lvReserveList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvReserveList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader69, Me.ColumnHeader70, Me.ColumnHeader71, Me.ColumnHeader72, Me.ColumnHeader73, Me.ColumnHeader74})
        Me.lvReserveList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvReserveList.fnSetColumnSizeSaveTF = True
        Me.lvReserveList.fnSetCopyTF = True
        Me.lvReserveList.fnSetDelTF = True
        Me.lvReserveList.fnUseFilterTF = False
        Me.lvReserveList.FullRowSelect = True
        Me.lvReserveList.GridLines = True
        Me.lvReserveList.HideSelection = False
        Me.lvReserveList.Location = New System.Drawing.Point(1, 89)
        Me.lvReserveList.MultiSelect = False
        Me.lvReserveList.Name = "lvReserveList"
        Me.lvReserveList.Size = New System.Drawing.Size(1180, 460)
        Me.lvReserveList.TabIndex = 2
        Me.lvReserveList.UseCompatibleStateImageBehavior = False
        Me.lvReserveList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "회원번호"
        Me.ColumnHeader7.Width = 100
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "이름"
        Me.ColumnHeader8.Width = 80
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "별명"
        Me.ColumnHeader9.Width = 100
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "상태"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "그룹"
        Me.ColumnHeader11.Width = 100
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "휴대폰"
        Me.ColumnHeader12.Width = 100
        '
        'ColumnHeader69
        '
        Me.ColumnHeader69.Text = "예약상태"
        Me.ColumnHeader69.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader69.Width = 80
        '
        'ColumnHeader70
        '
        Me.ColumnHeader70.Text = "예약일자"
        Me.ColumnHeader70.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader70.Width = 100
        '
        'ColumnHeader71
        '
        Me.ColumnHeader71.Text = "시간"
        Me.ColumnHeader71.Width = 140
        '
        'ColumnHeader72
        '
        Me.ColumnHeader72.Text = "호실"
        Me.ColumnHeader72.Width = 80
        '
        'ColumnHeader73
        '
        Me.ColumnHeader73.Text = "코치"
        Me.ColumnHeader73.Width = 80
        '
        'ColumnHeader74
        '
        Me.ColumnHeader74.Text = "기타메모"
        Me.ColumnHeader74.Width = 300
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel1.Controls.Add(Me.cboUserName)
        Me.Panel1.Controls.Add(Me.cboMemberStatus)
        Me.Panel1.Controls.Add(Me.btnReserveSearchKeyword)
        Me.Panel1.Controls.Add(Me.txtReserveSearchKeyword)
        Me.Panel1.Controls.Add(Me.cboMemberGroup)
        Me.Panel1.Controls.Add(Me.dtpReserveDate)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(1, 49)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1180, 40)
        Me.Panel1.TabIndex = 1
        '
        'cboUserName
        '
        Me.cboUserName.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboUserName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUserName.fnSetDefaultTextColor = True
        Me.cboUserName.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboUserName.ItemHeight = 17
        Me.cboUserName.Location = New System.Drawing.Point(688, 9)
        Me.cboUserName.Name = "cboUserName"
        Me.cboUserName.Size = New System.Drawing.Size(128, 23)
        Me.cboUserName.TabIndex = 18
        '
        'cboMemberStatus
        '
        Me.cboMemberStatus.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberStatus.fnSetDefaultTextColor = True
        Me.cboMemberStatus.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberStatus.ItemHeight = 17
        Me.cboMemberStatus.Location = New System.Drawing.Point(416, 9)
        Me.cboMemberStatus.Name = "cboMemberStatus"
        Me.cboMemberStatus.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberStatus.TabIndex = 17
        '
        'btnReserveSearchKeyword
        '
        Me.btnReserveSearchKeyword.BackColor = System.Drawing.Color.White
        Me.btnReserveSearchKeyword.ForeColor = System.Drawing.Color.Black
        Me.btnReserveSearchKeyword.Image = My.Resources.Resources.magnifier
        Me.btnReserveSearchKeyword.Location = New System.Drawing.Point(960, 8)
        Me.btnReserveSearchKeyword.Name = "btnReserveSearchKeyword"
        Me.btnReserveSearchKeyword.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TextBox
        Me.btnReserveSearchKeyword.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnReserveSearchKeyword.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnReserveSearchKeyword.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnReserveSearchKeyword.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnReserveSearchKeyword.SetFocusMark = True
        Me.btnReserveSearchKeyword.SetImageXGap = 0
        Me.btnReserveSearchKeyword.SetImageYGap = 0
        Me.btnReserveSearchKeyword.SetLeftRounding = True
        Me.btnReserveSearchKeyword.SetOnOff = True
        Me.btnReserveSearchKeyword.SetRightRounding = True
        Me.btnReserveSearchKeyword.SetSubTextMode = False
        Me.btnReserveSearchKeyword.SetXGap = 0
        Me.btnReserveSearchKeyword.SetYGap = 0
        Me.btnReserveSearchKeyword.Size = New System.Drawing.Size(64, 24)
        Me.btnReserveSearchKeyword.TabIndex = 16
        Me.btnReserveSearchKeyword.Text = "찾기"
        Me.btnReserveSearchKeyword.UseVisualStyleBackColor = False
        '
        'txtReserveSearchKeyword
        '
        Me.txtReserveSearchKeyword.BackColor = System.Drawing.Color.White
        Me.txtReserveSearchKeyword.ForeColor = System.Drawing.Color.Black
        Me.txtReserveSearchKeyword.Location = New System.Drawing.Point(824, 9)
        Me.txtReserveSearchKeyword.MaxLength = 40
        Me.txtReserveSearchKeyword.Name = "txtReserveSearchKeyword"
        Me.txtReserveSearchKeyword.SetBackColor = System.Drawing.Color.White
        Me.txtReserveSearchKeyword.SetBackColorChange = True
        Me.txtReserveSearchKeyword.SetEnterToTabTF = False
        Me.txtReserveSearchKeyword.SetForeColor = System.Drawing.Color.Black
        Me.txtReserveSearchKeyword.SetInputAutoComma = False
        Me.txtReserveSearchKeyword.SetInputDecimalPoint = False
        Me.txtReserveSearchKeyword.SetInputMinus = False
        Me.txtReserveSearchKeyword.SetInputNumber = False
        Me.txtReserveSearchKeyword.SetInputPlus = False
        Me.txtReserveSearchKeyword.Size = New System.Drawing.Size(128, 23)
        Me.txtReserveSearchKeyword.TabIndex = 15
        Me.txtReserveSearchKeyword.TextDefault = "검색어"
        '
        'cboMemberGroup
        '
        Me.cboMemberGroup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberGroup.fnSetDefaultTextColor = True
        Me.cboMemberGroup.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberGroup.ItemHeight = 17
        Me.cboMemberGroup.Location = New System.Drawing.Point(552, 9)
        Me.cboMemberGroup.Name = "cboMemberGroup"
        Me.cboMemberGroup.Size = New System.Drawing.Size(128, 23)
        Me.cboMemberGroup.TabIndex = 14
        '
        'dtpReserveDate
        '
        Me.dtpReserveDate.BackColor = System.Drawing.Color.White
        Me.dtpReserveDate.fnSetFastDateView = True
        Me.dtpReserveDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.TermDay
        Me.dtpReserveDate.Location = New System.Drawing.Point(8, 8)
        Me.dtpReserveDate.Name = "dtpReserveDate"
        Me.dtpReserveDate.Size = New System.Drawing.Size(408, 25)
        Me.dtpReserveDate.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel2.Controls.Add(Me.btnListCall)
        Me.Panel2.Controls.Add(Me.btnListReserveRemove)
        Me.Panel2.Controls.Add(Me.btnListReserveModify)
        Me.Panel2.Controls.Add(Me.btnListSms)
        Me.Panel2.Controls.Add(Me.btnListMemberInfoPopup)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.btnListPrint)
        Me.Panel2.Controls.Add(Me.btnListRefresh)
        Me.Panel2.Controls.Add(Me.btnListExcel)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(1, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1180, 48)
        Me.Panel2.TabIndex = 0
        '
        'btnListCall
        '
        Me.btnListCall.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnListCall.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Sample
        Me.btnListCall.fnHelpButton = False
        Me.btnListCall.fnRightPadding = 0
        Me.btnListCall.fnSoftButton = True
        Me.btnListCall.Location = New System.Drawing.Point(336, 8)
        Me.btnListCall.Name = "btnListCall"
        Me.btnListCall.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.BasicColor
        Me.btnListCall.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnListCall.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnListCall.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnListCall.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnListCall.SetFocusMark = True
        Me.btnListCall.SetImageXGap = 0
        Me.btnListCall.SetImageYGap = 0
        Me.btnListCall.SetLeftRounding = True
        Me.btnListCall.SetOnOff = True
        Me.btnListCall.SetRightRounding = True
        Me.btnListCall.SetSubTextMode = False
        Me.btnListCall.SetXGap = 0
        Me.btnListCall.SetYGap = 0
        Me.btnListCall.Size = New System.Drawing.Size(72, 32)
        Me.btnListCall.TabIndex = 17
        Me.btnListCall.Text = "전화걸기"
        Me.btnListCall.UseVisualStyleBackColor = False
        '
        'btnListReserveRemove
        '
        Me.btnListReserveRemove.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Index
        Me.btnListReserveRemove.fnHelpButton = False
        Me.btnListReserveRemove.fnRightPadding = 0
        Me.btnListReserveRemove.fnSoftButton = True
        Me.btnListReserveRemove.Location = New System.Drawing.Point(240, 8)
        Me.btnListReserveRemove.Name = "btnListReserveRemove"
        Me.btnListReserveRemove.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.BasicColor
        Me.btnListReserveRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnListReserveRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnListReserveRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnListReserveRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnListReserveRemove.SetFocusMark = True
        Me.btnListReserveRemove.SetImageXGap = 0
        Me.btnListReserveRemove.SetImageYGap = 0
        Me.btnListReserveRemove.SetLeftRounding = True
        Me.btnListReserveRemove.SetOnOff = True
        Me.btnListReserveRemove.SetRightRounding = True
        Me.btnListReserveRemove.SetSubTextMode = False
        Me.btnListReserveRemove.SetXGap = 0
        Me.btnListReserveRemove.SetYGap = 0
        Me.btnListReserveRemove.Size = New System.Drawing.Size(72, 32)
        Me.btnListReserveRemove.TabIndex = 4
        Me.btnListReserveRemove.Text = "삭제"
        '
        'btnListReserveModify
        '
        Me.btnListReserveModify.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Index
        Me.btnListReserveModify.fnHelpButton = False
        Me.btnListReserveModify.fnRightPadding = 0
        Me.btnListReserveModify.fnSoftButton = True
        Me.btnListReserveModify.Location = New System.Drawing.Point(160, 8)
        Me.btnListReserveModify.Name = "btnListReserveModify"
        Me.btnListReserveModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.BasicColor
        Me.btnListReserveModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnListReserveModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnListReserveModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnListReserveModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnListReserveModify.SetFocusMark = True
        Me.btnListReserveModify.SetImageXGap = 0
        Me.btnListReserveModify.SetImageYGap = 0
        Me.btnListReserveModify.SetLeftRounding = True
        Me.btnListReserveModify.SetOnOff = True
        Me.btnListReserveModify.SetRightRounding = True
        Me.btnListReserveModify.SetSubTextMode = False
        Me.btnListReserveModify.SetXGap = 0
        Me.btnListReserveModify.SetYGap = 0
        Me.btnListReserveModify.Size = New System.Drawing.Size(72, 32)
        Me.btnListReserveModify.TabIndex = 3
        Me.btnListReserveModify.Text = "수정"
        '
        'btnListSms
        '
        Me.btnListSms.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Sample
        Me.btnListSms.fnHelpButton = False
        Me.btnListSms.fnRightPadding = 0
        Me.btnListSms.fnSoftButton = True
        Me.btnListSms.Location = New System.Drawing.Point(416, 8)
        Me.btnListSms.Name = "btnListSms"
        Me.btnListSms.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.BasicColor
        Me.btnListSms.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnListSms.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnListSms.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnListSms.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnListSms.SetFocusMark = True
        Me.btnListSms.SetImageXGap = 0
        Me.btnListSms.SetImageYGap = 0
        Me.btnListSms.SetLeftRounding = True
        Me.btnListSms.SetOnOff = True
        Me.btnListSms.SetRightRounding = True
        Me.btnListSms.SetSubTextMode = False
        Me.btnListSms.SetXGap = 0
        Me.btnListSms.SetYGap = 0
        Me.btnListSms.Size = New System.Drawing.Size(72, 32)
        Me.btnListSms.TabIndex = 6
        Me.btnListSms.Text = "메시지"
        '
        'btnListMemberInfoPopup
        '
        Me.btnListMemberInfoPopup.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Buttonimage
        Me.btnListMemberInfoPopup.fnHelpButton = False
        Me.btnListMemberInfoPopup.fnRightPadding = 0
        Me.btnListMemberInfoPopup.fnSoftButton = True
        Me.btnListMemberInfoPopup.Image = My.Resources.Resources.application_double
        Me.btnListMemberInfoPopup.Location = New System.Drawing.Point(48, 8)
        Me.btnListMemberInfoPopup.Name = "btnListMemberInfoPopup"
        Me.btnListMemberInfoPopup.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.BasicColor
        Me.btnListMemberInfoPopup.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnListMemberInfoPopup.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnListMemberInfoPopup.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnListMemberInfoPopup.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnListMemberInfoPopup.SetFocusMark = True
        Me.btnListMemberInfoPopup.SetImageXGap = 0
        Me.btnListMemberInfoPopup.SetImageYGap = 0
        Me.btnListMemberInfoPopup.SetLeftRounding = True
        Me.btnListMemberInfoPopup.SetOnOff = True
        Me.btnListMemberInfoPopup.SetRightRounding = True
        Me.btnListMemberInfoPopup.SetSubTextMode = False
        Me.btnListMemberInfoPopup.SetXGap = 0
        Me.btnListMemberInfoPopup.SetYGap = 0
        Me.btnListMemberInfoPopup.Size = New System.Drawing.Size(88, 32)
        Me.btnListMemberInfoPopup.TabIndex = 1
        Me.btnListMemberInfoPopup.Text = "회원정보"
        '
        'Label3
        '
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.Location = New System.Drawing.Point(144, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(8, 32)
        Me.Label3.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.Location = New System.Drawing.Point(320, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(8, 32)
        Me.Label1.TabIndex = 5
        '
        'btnListPrint
        '
        Me.btnListPrint.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Sample
        Me.btnListPrint.fnHelpButton = False
        Me.btnListPrint.fnRightPadding = 0
        Me.btnListPrint.fnSoftButton = True
        Me.btnListPrint.Location = New System.Drawing.Point(576, 8)
        Me.btnListPrint.Name = "btnListPrint"
        Me.btnListPrint.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.BasicColor
        Me.btnListPrint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnListPrint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnListPrint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnListPrint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnListPrint.SetFocusMark = True
        Me.btnListPrint.SetImageXGap = 0
        Me.btnListPrint.SetImageYGap = 0
        Me.btnListPrint.SetLeftRounding = True
        Me.btnListPrint.SetOnOff = True
        Me.btnListPrint.SetRightRounding = True
        Me.btnListPrint.SetSubTextMode = False
        Me.btnListPrint.SetXGap = 0
        Me.btnListPrint.SetYGap = 0
        Me.btnListPrint.Size = New System.Drawing.Size(72, 32)
        Me.btnListPrint.TabIndex = 8
        Me.btnListPrint.Text = "출력"
        '
        'btnListRefresh
        '
        Me.btnListRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Buttonimage
        Me.btnListRefresh.fnHelpButton = False
        Me.btnListRefresh.fnRightPadding = 0
        Me.btnListRefresh.fnSoftButton = True
        Me.btnListRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnListRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnListRefresh.Name = "btnListRefresh"
        Me.btnListRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.BasicColor
        Me.btnListRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnListRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnListRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnListRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnListRefresh.SetFocusMark = True
        Me.btnListRefresh.SetImageXGap = 0
        Me.btnListRefresh.SetImageYGap = 0
        Me.btnListRefresh.SetLeftRounding = True
        Me.btnListRefresh.SetOnOff = True
        Me.btnListRefresh.SetRightRounding = True
        Me.btnListRefresh.SetSubTextMode = False
        Me.btnListRefresh.SetXGap = 0
        Me.btnListRefresh.SetYGap = 0
        Me.btnListRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnListRefresh.TabIndex = 0
        Me.btnListRefresh.Text = " "
        '
        'btnListExcel
        '
        Me.btnListExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Sample
        Me.btnListExcel.fnHelpButton = False
        Me.btnListExcel.fnRightPadding = 0
        Me.btnListExcel.fnSoftButton = True
        Me.btnListExcel.Location = New System.Drawing.Point(496, 8)
        Me.btnListExcel.Name = "btnListExcel"
        Me.btnListExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.BasicColor
        Me.btnListExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnListExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnListExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnListExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnListExcel.SetFocusMark = True
        Me.btnListExcel.SetImageXGap = 0
        Me.btnListExcel.SetImageYGap = 0
        Me.btnListExcel.SetLeftRounding = True
        Me.btnListExcel.SetOnOff = True
        Me.btnListExcel.SetRightRounding = True
        Me.btnListExcel.SetSubTextMode = False
        Me.btnListExcel.SetXGap = 0
        Me.btnListExcel.SetYGap = 0
        Me.btnListExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnListExcel.TabIndex = 7
        Me.btnListExcel.Text = "엑셀"
        '
        'RiverPanel14
        '
        Me.RiverPanel14.Controls.Add(Me.lvReserveTodayMember)
        Me.RiverPanel14.Controls.Add(Me.stMemberInfoReserve)
        Me.RiverPanel14.Controls.Add(Me.Panel19)
        Me.RiverPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel14.fnSetDiameter = 0
        Me.RiverPanel14.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel14.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel14.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel14.Location = New System.Drawing.Point(689, 89)
        Me.RiverPanel14.Name = "RiverPanel14"
        Me.RiverPanel14.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel14.Size = New System.Drawing.Size(492, 460)
        Me.RiverPanel14.TabIndex = 44
        '
        'stMemberInfoReserve
        '
        Me.stMemberInfoReserve.BackColor = System.Drawing.Color.Transparent
        Me.stMemberInfoReserve.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.stMemberInfoReserve.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.stMemberInfoReserve.Location = New System.Drawing.Point(1, 436)
        Me.stMemberInfoReserve.Name = "stMemberInfoReserve"
        Me.stMemberInfoReserve.Size = New System.Drawing.Size(490, 23)
        Me.stMemberInfoReserve.TabIndex = 2
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel19.BackgroundImage = CType(resources.GetObject("Panel19.BackgroundImage"), System.Drawing.Image)
        Me.Panel19.Controls.Add(Me.btnMemberReserveRemove)
        Me.Panel19.Controls.Add(Me.btnMemberReserveModify)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel19.Location = New System.Drawing.Point(1, 1)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(490, 40)
        Me.Panel19.TabIndex = 0
        '
        'btnMemberReserveRemove
        '
        Me.btnMemberReserveRemove.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberReserveRemove.ForeColor = System.Drawing.Color.Black
        Me.btnMemberReserveRemove.Image = My.Resources.Resources.delete
        Me.btnMemberReserveRemove.Location = New System.Drawing.Point(104, 8)
        Me.btnMemberReserveRemove.Name = "btnMemberReserveRemove"
        Me.btnMemberReserveRemove.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TextBox
        Me.btnMemberReserveRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberReserveRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberReserveRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberReserveRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberReserveRemove.SetFocusMark = True
        Me.btnMemberReserveRemove.SetImageXGap = 0
        Me.btnMemberReserveRemove.SetImageYGap = 0
        Me.btnMemberReserveRemove.SetLeftRounding = True
        Me.btnMemberReserveRemove.SetOnOff = True
        Me.btnMemberReserveRemove.SetRightRounding = True
        Me.btnMemberReserveRemove.SetSubTextMode = False
        Me.btnMemberReserveRemove.SetXGap = 0
        Me.btnMemberReserveRemove.SetYGap = 0
        Me.btnMemberReserveRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberReserveRemove.TabIndex = 20
        Me.btnMemberReserveRemove.Text = "삭제"
        Me.btnMemberReserveRemove.UseVisualStyleBackColor = False
        '
        'btnMemberReserveModify
        '
        Me.btnMemberReserveModify.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnMemberReserveModify.ForeColor = System.Drawing.Color.Black
        Me.btnMemberReserveModify.Image = My.Resources.Resources.pencil
        Me.btnMemberReserveModify.Location = New System.Drawing.Point(8, 8)
        Me.btnMemberReserveModify.Name = "btnMemberReserveModify"
        Me.btnMemberReserveModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.TextBox
        Me.btnMemberReserveModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberReserveModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberReserveModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberReserveModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberReserveModify.SetFocusMark = True
        Me.btnMemberReserveModify.SetImageXGap = 0
        Me.btnMemberReserveModify.SetImageYGap = 0
        Me.btnMemberReserveModify.SetLeftRounding = True
        Me.btnMemberReserveModify.SetOnOff = True
        Me.btnMemberReserveModify.SetRightRounding = True
        Me.btnMemberReserveModify.SetSubTextMode = False
        Me.btnMemberReserveModify.SetXGap = 0
        Me.btnMemberReserveModify.SetYGap = 0
        Me.btnMemberReserveModify.Size = New System.Drawing.Size(88, 24)
        Me.btnMemberReserveModify.TabIndex = 19
        Me.btnMemberReserveModify.Text = "수정"
        Me.btnMemberReserveModify.UseVisualStyleBackColor = False
        '
        'ucReserveList
        '
        Me.Controls.Add(Me.TabControl1)
        Me.DoubleBuffered = True
        Me.Name = "ucReserveList"
        Me.Controls.SetChildIndex(Me.TabControl1, 0)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.tabTodayStatus.ResumeLayout(False)
        Me.RiverPanel4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.tabReserveList.ResumeLayout(False)
        Me.RiverPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.RiverPanel14.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BackgroundWorker1 As ComponentModel.BackgroundWorker
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents tabTodayStatus As TabPage
    Friend WithEvents RiverPanel4 As RiverControl.RiverPanel
    Friend WithEvents lvReserveToday As RiverControl.RiverLsitView
    Public WithEvents Panel6 As Panel
    Friend WithEvents dtpTodayDate As RiverControl.rcDateTermSearch
    Public WithEvents Panel7 As Panel
    Public WithEvents Label2 As Label
    Public WithEvents btnTodayPrint As RiverControl.RiverButtonTop
    Public WithEvents btnTodayRefresh As RiverControl.RiverButtonTop
    Public WithEvents btnTodayExcel As RiverControl.RiverButtonTop
    Friend WithEvents tabReserveList As TabPage
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents ColumnHeader6 As ColumnHeader
    Friend WithEvents RiverPanel1 As RiverControl.RiverPanel
    Public WithEvents Panel1 As Panel
    Friend WithEvents dtpReserveDate As RiverControl.rcDateTermSearch
    Public WithEvents Panel2 As Panel
    Public WithEvents Label1 As Label
    Public WithEvents btnListPrint As RiverControl.RiverButtonTop
    Public WithEvents btnListRefresh As RiverControl.RiverButtonTop
    Public WithEvents btnListExcel As RiverControl.RiverButtonTop
    Friend WithEvents lvReserveList As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader7 As ColumnHeader
    Friend WithEvents ColumnHeader8 As ColumnHeader
    Friend WithEvents ColumnHeader9 As ColumnHeader
    Friend WithEvents ColumnHeader10 As ColumnHeader
    Friend WithEvents ColumnHeader11 As ColumnHeader
    Friend WithEvents ColumnHeader69 As ColumnHeader
    Friend WithEvents ColumnHeader70 As ColumnHeader
    Friend WithEvents ColumnHeader71 As ColumnHeader
    Friend WithEvents ColumnHeader72 As ColumnHeader
    Friend WithEvents ColumnHeader73 As ColumnHeader
    Friend WithEvents ColumnHeader74 As ColumnHeader
    Public WithEvents btnListMemberInfoPopup As RiverControl.RiverButtonTop
    Public WithEvents Label3 As Label
    Public WithEvents btnListReserveRemove As RiverControl.RiverButtonTop
    Public WithEvents btnListReserveModify As RiverControl.RiverButtonTop
    Public WithEvents btnListSms As RiverControl.RiverButtonTop
    Friend WithEvents cboUserName As RiverControl.RiverCombo
    Friend WithEvents cboMemberStatus As RiverControl.RiverCombo
    Friend WithEvents btnReserveSearchKeyword As RiverControl.RiverButton
    Friend WithEvents txtReserveSearchKeyword As RiverControl.RiverTextBox
    Friend WithEvents cboMemberGroup As RiverControl.RiverCombo
    Friend WithEvents ColumnHeader12 As ColumnHeader
    Public WithEvents btnListCall As RiverControl.RiverButtonTop
    Friend WithEvents lvReserveTodayMember As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader13 As ColumnHeader
    Friend WithEvents ColumnHeader14 As ColumnHeader
    Friend WithEvents ColumnHeader15 As ColumnHeader
    Friend WithEvents ColumnHeader16 As ColumnHeader
    Friend WithEvents ColumnHeader17 As ColumnHeader
    Friend WithEvents ColumnHeader18 As ColumnHeader
    Friend WithEvents ColumnHeader24 As ColumnHeader
    Friend WithEvents Label6 As Label
    Public WithEvents btnTodayReserveAdd As RiverControl.RiverButtonTop
    Public WithEvents Label4 As Label
    Friend WithEvents RiverPanel14 As RiverControl.RiverPanel
    Friend WithEvents stMemberInfoReserve As RiverControl.rcStatusLabel
    Public WithEvents Panel19 As Panel
    Friend WithEvents btnMemberReserveRemove As RiverControl.RiverButton
    Friend WithEvents btnMemberReserveModify As RiverControl.RiverButton
End Class
