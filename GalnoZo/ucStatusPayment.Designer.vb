<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucStatusPayment
    Inherits GalnoZo.uc00UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucStatusPayment))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabPayCalendar = New System.Windows.Forms.TabPage()
        Me.RiverPanel6 = New RiverControl.RiverPanel()
        Me.calPayment = New RiverControl.rcCalendar()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lvStatusPayment = New RiverControl.RiverLsitView()
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgWeather = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.dtpPaymentDate = New RiverControl.rcDateTermSearch()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnAccountDetail = New RiverControl.RiverButtonTop()
        Me.btnPaymentPrintRight = New RiverControl.RiverButtonTop()
        Me.btnPaymentPrint = New RiverControl.RiverButtonTop()
        Me.btnPaymentExcel = New RiverControl.RiverButtonTop()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnPaymentRefresh = New RiverControl.RiverButtonTop()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.tabPayCalendar.SuspendLayout()
        Me.RiverPanel6.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tabPayCalendar)
        Me.TabControl1.Location = New System.Drawing.Point(-1, -1)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(12, 8)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1204, 603)
        Me.TabControl1.TabIndex = 32
        '
        'tabPayCalendar
        '
        Me.tabPayCalendar.Controls.Add(Me.RiverPanel6)
        Me.tabPayCalendar.Location = New System.Drawing.Point(4, 34)
        Me.tabPayCalendar.Margin = New System.Windows.Forms.Padding(0)
        Me.tabPayCalendar.Name = "tabPayCalendar"
        Me.tabPayCalendar.Padding = New System.Windows.Forms.Padding(6, 8, 8, 7)
        Me.tabPayCalendar.Size = New System.Drawing.Size(1196, 565)
        Me.tabPayCalendar.TabIndex = 4
        Me.tabPayCalendar.Text = "정산 달력"
        Me.tabPayCalendar.UseVisualStyleBackColor = True
        '
        'RiverPanel6
        '
        Me.RiverPanel6.Controls.Add(Me.calPayment)
        Me.RiverPanel6.Controls.Add(Me.Label7)
        Me.RiverPanel6.Controls.Add(Me.lvStatusPayment)
        Me.RiverPanel6.Controls.Add(Me.Panel9)
        Me.RiverPanel6.Controls.Add(Me.Panel10)
        Me.RiverPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RiverPanel6.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel6.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel6.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel6.Location = New System.Drawing.Point(6, 8)
        Me.RiverPanel6.Name = "RiverPanel6"
        Me.RiverPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.RiverPanel6.Size = New System.Drawing.Size(1182, 550)
        Me.RiverPanel6.TabIndex = 36
        '
        'calPayment
        '
        Me.calPayment.BackColor = System.Drawing.SystemColors.ControlDark
        Me.calPayment.Cursor = System.Windows.Forms.Cursors.Default
        Me.calPayment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.calPayment.fnPopMenuCell = Nothing
        Me.calPayment.fnPopMenuCellitem = Nothing
        Me.calPayment.fnSetBorder = False
        Me.calPayment.fnSetDate = New Date(2016, 9, 7, 11, 33, 48, 747)
        Me.calPayment.fnSetImageList = Nothing
        Me.calPayment.fnSetItemEventEnableTF = True
        Me.calPayment.fnSetSimpleInput = False
        Me.calPayment.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.calPayment.Location = New System.Drawing.Point(1, 89)
        Me.calPayment.Margin = New System.Windows.Forms.Padding(0)
        Me.calPayment.Name = "calPayment"
        Me.calPayment.Size = New System.Drawing.Size(788, 460)
        Me.calPayment.TabIndex = 35
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Gainsboro
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label7.Location = New System.Drawing.Point(789, 89)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(1, 460)
        Me.Label7.TabIndex = 38
        '
        'lvStatusPayment
        '
        Me.lvStatusPayment.AllowColumnReorder = True
        Me.lvStatusPayment.AutoNoResult = False
        Me.lvStatusPayment.AutoSort = True
        Me.lvStatusPayment.AutoSortEndUpdate = True
        Me.lvStatusPayment.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvStatusPayment.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader20, Me.ColumnHeader29, Me.ColumnHeader21, Me.ColumnHeader28})
        Me.lvStatusPayment.Dock = System.Windows.Forms.DockStyle.Right
        Me.lvStatusPayment.fnSetColumnSizeSaveTF = True
        Me.lvStatusPayment.FullRowSelect = True
        Me.lvStatusPayment.GridLines = True
        Me.lvStatusPayment.HideSelection = False
        Me.lvStatusPayment.Location = New System.Drawing.Point(790, 89)
        Me.lvStatusPayment.Name = "lvStatusPayment"
        Me.lvStatusPayment.Size = New System.Drawing.Size(391, 460)
        Me.lvStatusPayment.SmallImageList = Me.imgWeather
        Me.lvStatusPayment.TabIndex = 34
        Me.lvStatusPayment.UseCompatibleStateImageBehavior = False
        Me.lvStatusPayment.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "일"
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "날씨"
        Me.ColumnHeader29.Width = 80
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "수입"
        Me.ColumnHeader21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader21.Width = 100
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "누적"
        Me.ColumnHeader28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader28.Width = 100
        '
        'imgWeather
        '
        Me.imgWeather.ImageStream = CType(resources.GetObject("imgWeather.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgWeather.TransparentColor = System.Drawing.Color.Transparent
        Me.imgWeather.Images.SetKeyName(0, "ic_weather_1.png")
        Me.imgWeather.Images.SetKeyName(1, "ic_weather_2.png")
        Me.imgWeather.Images.SetKeyName(2, "ic_weather_3.png")
        Me.imgWeather.Images.SetKeyName(3, "ic_weather_4.png")
        Me.imgWeather.Images.SetKeyName(4, "ic_weather_5.png")
        Me.imgWeather.Images.SetKeyName(5, "ic_weather_6.png")
        Me.imgWeather.Images.SetKeyName(6, "ic_weather_7.png")
        Me.imgWeather.Images.SetKeyName(7, "ic_status.png")
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.White
        Me.Panel9.BackgroundImage = My.Resources.Resources.tab_search
        Me.Panel9.Controls.Add(Me.dtpPaymentDate)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(1, 49)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1180, 40)
        Me.Panel9.TabIndex = 1
        '
        'dtpPaymentDate
        '
        Me.dtpPaymentDate.BackColor = System.Drawing.Color.White
        Me.dtpPaymentDate.fnSetFastDateView = True
        Me.dtpPaymentDate.fnSetViewMode = RiverControl.rcDateTermSearch.ViewMode.SCHEDULE
        Me.dtpPaymentDate.Location = New System.Drawing.Point(8, 8)
        Me.dtpPaymentDate.Name = "dtpPaymentDate"
        Me.dtpPaymentDate.Size = New System.Drawing.Size(304, 25)
        Me.dtpPaymentDate.TabIndex = 44
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel10.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel10.Controls.Add(Me.Label10)
        Me.Panel10.Controls.Add(Me.btnAccountDetail)
        Me.Panel10.Controls.Add(Me.btnPaymentPrintRight)
        Me.Panel10.Controls.Add(Me.btnPaymentPrint)
        Me.Panel10.Controls.Add(Me.btnPaymentExcel)
        Me.Panel10.Controls.Add(Me.Label6)
        Me.Panel10.Controls.Add(Me.btnPaymentRefresh)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(1, 1)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(1180, 48)
        Me.Panel10.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.Image = CType(resources.GetObject("Label10.Image"), System.Drawing.Image)
        Me.Label10.Location = New System.Drawing.Point(176, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(8, 32)
        Me.Label10.TabIndex = 33
        '
        'btnAccountDetail
        '
        Me.btnAccountDetail.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.PRIMARY
        Me.btnAccountDetail.fnHelpButton = False
        Me.btnAccountDetail.fnRightPadding = 0
        Me.btnAccountDetail.fnSoftButton = True
        Me.btnAccountDetail.Location = New System.Drawing.Point(64, 8)
        Me.btnAccountDetail.Name = "btnAccountDetail"
        Me.btnAccountDetail.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.HTML_Gray
        Me.btnAccountDetail.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnAccountDetail.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnAccountDetail.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnAccountDetail.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnAccountDetail.SetImageXGap = 0
        Me.btnAccountDetail.SetImageYGap = 0
        Me.btnAccountDetail.SetLeftRounding = True
        Me.btnAccountDetail.SetOnOff = True
        Me.btnAccountDetail.SetRightRounding = True
        Me.btnAccountDetail.SetSubTextMode = False
        Me.btnAccountDetail.SetXGap = 0
        Me.btnAccountDetail.SetYGap = 0
        Me.btnAccountDetail.Size = New System.Drawing.Size(104, 32)
        Me.btnAccountDetail.TabIndex = 32
        Me.btnAccountDetail.Text = "일별 세부 내역"
        '
        'btnPaymentPrintRight
        '
        Me.btnPaymentPrintRight.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.DEL
        Me.btnPaymentPrintRight.fnHelpButton = False
        Me.btnPaymentPrintRight.fnRightPadding = 0
        Me.btnPaymentPrintRight.fnSoftButton = True
        Me.btnPaymentPrintRight.Location = New System.Drawing.Point(352, 8)
        Me.btnPaymentPrintRight.Name = "btnPaymentPrintRight"
        Me.btnPaymentPrintRight.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.HTML_Gray
        Me.btnPaymentPrintRight.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPaymentPrintRight.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPaymentPrintRight.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPaymentPrintRight.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPaymentPrintRight.SetImageXGap = 0
        Me.btnPaymentPrintRight.SetImageYGap = 0
        Me.btnPaymentPrintRight.SetLeftRounding = True
        Me.btnPaymentPrintRight.SetOnOff = True
        Me.btnPaymentPrintRight.SetRightRounding = True
        Me.btnPaymentPrintRight.SetSubTextMode = False
        Me.btnPaymentPrintRight.SetXGap = 0
        Me.btnPaymentPrintRight.SetYGap = 0
        Me.btnPaymentPrintRight.Size = New System.Drawing.Size(72, 32)
        Me.btnPaymentPrintRight.TabIndex = 31
        Me.btnPaymentPrintRight.Text = "출력→"
        '
        'btnPaymentPrint
        '
        Me.btnPaymentPrint.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.DEL
        Me.btnPaymentPrint.fnHelpButton = False
        Me.btnPaymentPrint.fnRightPadding = 0
        Me.btnPaymentPrint.fnSoftButton = True
        Me.btnPaymentPrint.Location = New System.Drawing.Point(272, 8)
        Me.btnPaymentPrint.Name = "btnPaymentPrint"
        Me.btnPaymentPrint.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.HTML_Gray
        Me.btnPaymentPrint.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPaymentPrint.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPaymentPrint.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPaymentPrint.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPaymentPrint.SetImageXGap = 0
        Me.btnPaymentPrint.SetImageYGap = 0
        Me.btnPaymentPrint.SetLeftRounding = True
        Me.btnPaymentPrint.SetOnOff = True
        Me.btnPaymentPrint.SetRightRounding = True
        Me.btnPaymentPrint.SetSubTextMode = False
        Me.btnPaymentPrint.SetXGap = 0
        Me.btnPaymentPrint.SetYGap = 0
        Me.btnPaymentPrint.Size = New System.Drawing.Size(72, 32)
        Me.btnPaymentPrint.TabIndex = 30
        Me.btnPaymentPrint.Text = "출력"
        '
        'btnPaymentExcel
        '
        Me.btnPaymentExcel.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.DEL
        Me.btnPaymentExcel.fnHelpButton = False
        Me.btnPaymentExcel.fnRightPadding = 0
        Me.btnPaymentExcel.fnSoftButton = True
        Me.btnPaymentExcel.Location = New System.Drawing.Point(192, 8)
        Me.btnPaymentExcel.Name = "btnPaymentExcel"
        Me.btnPaymentExcel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.HTML_Gray
        Me.btnPaymentExcel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPaymentExcel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPaymentExcel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPaymentExcel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPaymentExcel.SetImageXGap = 0
        Me.btnPaymentExcel.SetImageYGap = 0
        Me.btnPaymentExcel.SetLeftRounding = True
        Me.btnPaymentExcel.SetOnOff = True
        Me.btnPaymentExcel.SetRightRounding = True
        Me.btnPaymentExcel.SetSubTextMode = False
        Me.btnPaymentExcel.SetXGap = 0
        Me.btnPaymentExcel.SetYGap = 0
        Me.btnPaymentExcel.Size = New System.Drawing.Size(72, 32)
        Me.btnPaymentExcel.TabIndex = 29
        Me.btnPaymentExcel.Text = "엑셀"
        '
        'Label6
        '
        Me.Label6.Image = My.Resources.Resources.menu_div
        Me.Label6.Location = New System.Drawing.Point(48, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(8, 32)
        Me.Label6.TabIndex = 3
        '
        'btnPaymentRefresh
        '
        Me.btnPaymentRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.REFRESH
        Me.btnPaymentRefresh.fnHelpButton = False
        Me.btnPaymentRefresh.fnRightPadding = 0
        Me.btnPaymentRefresh.fnSoftButton = True
        Me.btnPaymentRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnPaymentRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnPaymentRefresh.Name = "btnPaymentRefresh"
        Me.btnPaymentRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.HTML_Gray
        Me.btnPaymentRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPaymentRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPaymentRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPaymentRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPaymentRefresh.SetImageXGap = 0
        Me.btnPaymentRefresh.SetImageYGap = 0
        Me.btnPaymentRefresh.SetLeftRounding = True
        Me.btnPaymentRefresh.SetOnOff = True
        Me.btnPaymentRefresh.SetRightRounding = True
        Me.btnPaymentRefresh.SetSubTextMode = False
        Me.btnPaymentRefresh.SetXGap = 0
        Me.btnPaymentRefresh.SetYGap = 0
        Me.btnPaymentRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnPaymentRefresh.TabIndex = 0
        Me.btnPaymentRefresh.Text = " "
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'ucStatusPayment
        '
        Me.Controls.Add(Me.TabControl1)
        Me.DoubleBuffered = True
        Me.Name = "ucStatusPayment"
        Me.Controls.SetChildIndex(Me.TabControl1, 0)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.tabPayCalendar.ResumeLayout(False)
        Me.RiverPanel6.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents tabPayCalendar As TabPage
    Friend WithEvents RiverPanel6 As RiverControl.RiverPanel
    Friend WithEvents calPayment As RiverControl.rcCalendar
    Friend WithEvents Label7 As Label
    Friend WithEvents lvStatusPayment As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader20 As ColumnHeader
    Friend WithEvents ColumnHeader29 As ColumnHeader
    Friend WithEvents ColumnHeader21 As ColumnHeader
    Friend WithEvents ColumnHeader28 As ColumnHeader
    Public WithEvents Panel9 As Panel
    Public WithEvents Panel10 As Panel
    Public WithEvents Label6 As Label
    Public WithEvents btnPaymentRefresh As RiverControl.RiverButtonTop
    Friend WithEvents dtpPaymentDate As RiverControl.rcDateTermSearch
    Public WithEvents imgWeather As ImageList
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Public WithEvents Label10 As Label
    Public WithEvents btnAccountDetail As RiverControl.RiverButtonTop
    Public WithEvents btnPaymentPrintRight As RiverControl.RiverButtonTop
    Public WithEvents btnPaymentPrint As RiverControl.RiverButtonTop
    Public WithEvents btnPaymentExcel As RiverControl.RiverButtonTop
End Class
