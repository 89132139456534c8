<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucMemberRuntimeStatus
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucMemberRuntimeStatus))
        Me.pnlSearchOption = New System.Windows.Forms.Panel()
        Me.cboUseTF = New RiverControl.RiverCombo()
        Me.cboLocker = New RiverControl.RiverCombo()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnMemberReserve = New RiverControl.RiverButtonTop()
        Me.btnPaymentAdd = New RiverControl.RiverButtonTop()
        Me.btnProgramAdd = New RiverControl.RiverButtonTop()
        Me.lblSep = New System.Windows.Forms.Label()
        Me.btnMemberInfoPopup = New RiverControl.RiverButtonTop()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnAttendDirectEnd = New RiverControl.RiverButtonTop()
        Me.btnIconRefresh = New RiverControl.RiverButtonTop()
        Me.pnlContainer = New System.Windows.Forms.Panel()
        Me.pnlMembers = New System.Windows.Forms.FlowLayoutPanel()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.lvMember = New RiverControl.RiverLsitView()
        Me.ColumnHeader70 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader71 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader72 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader73 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader74 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader75 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader76 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader86 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader88 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader89 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader79 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSearchOption.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlSearchOption
        '
        Me.pnlSearchOption.BackColor = System.Drawing.Color.White
        Me.pnlSearchOption.BackgroundImage = My.Resources.Resources.tab_search
        Me.pnlSearchOption.Controls.Add(Me.cboUseTF)
        Me.pnlSearchOption.Controls.Add(Me.cboLocker)
        Me.pnlSearchOption.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSearchOption.Location = New System.Drawing.Point(0, 48)
        Me.pnlSearchOption.Name = "pnlSearchOption"
        Me.pnlSearchOption.Size = New System.Drawing.Size(1200, 40)
        Me.pnlSearchOption.TabIndex = 3
        Me.pnlSearchOption.Visible = False
        '
        'cboUseTF
        '
        Me.cboUseTF.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboUseTF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUseTF.fnSetDefaultTextColor = True
        Me.cboUseTF.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboUseTF.ItemHeight = 17
        Me.cboUseTF.Location = New System.Drawing.Point(144, 9)
        Me.cboUseTF.Name = "cboUseTF"
        Me.cboUseTF.Size = New System.Drawing.Size(128, 23)
        Me.cboUseTF.TabIndex = 8
        '
        'cboLocker
        '
        Me.cboLocker.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboLocker.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLocker.fnSetDefaultTextColor = True
        Me.cboLocker.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboLocker.ItemHeight = 17
        Me.cboLocker.Location = New System.Drawing.Point(8, 9)
        Me.cboLocker.Name = "cboLocker"
        Me.cboLocker.Size = New System.Drawing.Size(128, 23)
        Me.cboLocker.TabIndex = 7
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BackgroundImage = My.Resources.Resources.back_buttons
        Me.Panel1.Controls.Add(Me.btnMemberReserve)
        Me.Panel1.Controls.Add(Me.btnPaymentAdd)
        Me.Panel1.Controls.Add(Me.btnProgramAdd)
        Me.Panel1.Controls.Add(Me.lblSep)
        Me.Panel1.Controls.Add(Me.btnMemberInfoPopup)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.btnAttendDirectEnd)
        Me.Panel1.Controls.Add(Me.btnIconRefresh)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1200, 48)
        Me.Panel1.TabIndex = 2
        '
        'btnMemberReserve
        '
        Me.btnMemberReserve.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Right
        Me.btnMemberReserve.fnHelpButton = False
        Me.btnMemberReserve.fnRightPadding = 8
        Me.btnMemberReserve.fnSoftButton = True
        Me.btnMemberReserve.Location = New System.Drawing.Point(464, 8)
        Me.btnMemberReserve.Name = "btnMemberReserve"
        Me.btnMemberReserve.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.btRiver
        Me.btnMemberReserve.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberReserve.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberReserve.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberReserve.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberReserve.SetFocusMark = True
        Me.btnMemberReserve.SetImageXGap = 0
        Me.btnMemberReserve.SetImageYGap = 0
        Me.btnMemberReserve.SetLeftRounding = True
        Me.btnMemberReserve.SetOnOff = True
        Me.btnMemberReserve.SetRightRounding = True
        Me.btnMemberReserve.SetSubTextMode = False
        Me.btnMemberReserve.SetXGap = 0
        Me.btnMemberReserve.SetYGap = 0
        Me.btnMemberReserve.Size = New System.Drawing.Size(80, 32)
        Me.btnMemberReserve.TabIndex = 20
        Me.btnMemberReserve.Text = "예약 등록"
        '
        'btnPaymentAdd
        '
        Me.btnPaymentAdd.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Right
        Me.btnPaymentAdd.fnHelpButton = False
        Me.btnPaymentAdd.fnRightPadding = 8
        Me.btnPaymentAdd.fnSoftButton = True
        Me.btnPaymentAdd.Location = New System.Drawing.Point(384, 8)
        Me.btnPaymentAdd.Name = "btnPaymentAdd"
        Me.btnPaymentAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.btRiver
        Me.btnPaymentAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPaymentAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPaymentAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPaymentAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPaymentAdd.SetFocusMark = True
        Me.btnPaymentAdd.SetImageXGap = 0
        Me.btnPaymentAdd.SetImageYGap = 0
        Me.btnPaymentAdd.SetLeftRounding = True
        Me.btnPaymentAdd.SetOnOff = True
        Me.btnPaymentAdd.SetRightRounding = True
        Me.btnPaymentAdd.SetSubTextMode = False
        Me.btnPaymentAdd.SetXGap = 0
        Me.btnPaymentAdd.SetYGap = 0
        Me.btnPaymentAdd.Size = New System.Drawing.Size(80, 32)
        Me.btnPaymentAdd.TabIndex = 18
        Me.btnPaymentAdd.Text = "납부 등록"
        '
        'btnProgramAdd
        '
        Me.btnProgramAdd.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Right
        Me.btnProgramAdd.fnHelpButton = False
        Me.btnProgramAdd.fnRightPadding = 8
        Me.btnProgramAdd.fnSoftButton = True
        Me.btnProgramAdd.Location = New System.Drawing.Point(272, 8)
        Me.btnProgramAdd.Name = "btnProgramAdd"
        Me.btnProgramAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.btRiver
        Me.btnProgramAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnProgramAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnProgramAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnProgramAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnProgramAdd.SetFocusMark = True
        Me.btnProgramAdd.SetImageXGap = 0
        Me.btnProgramAdd.SetImageYGap = 0
        Me.btnProgramAdd.SetLeftRounding = True
        Me.btnProgramAdd.SetOnOff = True
        Me.btnProgramAdd.SetRightRounding = True
        Me.btnProgramAdd.SetSubTextMode = False
        Me.btnProgramAdd.SetXGap = 0
        Me.btnProgramAdd.SetYGap = 0
        Me.btnProgramAdd.Size = New System.Drawing.Size(112, 32)
        Me.btnProgramAdd.TabIndex = 17
        Me.btnProgramAdd.Text = "프로그램 등록"
        '
        'lblSep
        '
        Me.lblSep.Image = CType(resources.GetObject("lblSep.Image"), System.Drawing.Image)
        Me.lblSep.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSep.Location = New System.Drawing.Point(256, 8)
        Me.lblSep.Name = "lblSep"
        Me.lblSep.Size = New System.Drawing.Size(16, 32)
        Me.lblSep.TabIndex = 16
        '
        'btnMemberInfoPopup
        '
        Me.btnMemberInfoPopup.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Popup
        Me.btnMemberInfoPopup.fnHelpButton = False
        Me.btnMemberInfoPopup.fnRightPadding = 0
        Me.btnMemberInfoPopup.fnSoftButton = True
        Me.btnMemberInfoPopup.Image = My.Resources.Resources.application_double
        Me.btnMemberInfoPopup.Location = New System.Drawing.Point(48, 8)
        Me.btnMemberInfoPopup.Name = "btnMemberInfoPopup"
        Me.btnMemberInfoPopup.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.btRiver
        Me.btnMemberInfoPopup.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemberInfoPopup.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemberInfoPopup.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemberInfoPopup.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemberInfoPopup.SetFocusMark = True
        Me.btnMemberInfoPopup.SetImageXGap = 0
        Me.btnMemberInfoPopup.SetImageYGap = 0
        Me.btnMemberInfoPopup.SetLeftRounding = True
        Me.btnMemberInfoPopup.SetOnOff = True
        Me.btnMemberInfoPopup.SetRightRounding = True
        Me.btnMemberInfoPopup.SetSubTextMode = False
        Me.btnMemberInfoPopup.SetXGap = 0
        Me.btnMemberInfoPopup.SetYGap = 0
        Me.btnMemberInfoPopup.Size = New System.Drawing.Size(88, 32)
        Me.btnMemberInfoPopup.TabIndex = 15
        Me.btnMemberInfoPopup.Text = "회원정보"
        '
        'Label6
        '
        Me.Label6.Image = My.Resources.Resources.menu_div
        Me.Label6.Location = New System.Drawing.Point(144, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(8, 32)
        Me.Label6.TabIndex = 14
        '
        'btnAttendDirectEnd
        '
        Me.btnAttendDirectEnd.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Left
        Me.btnAttendDirectEnd.fnHelpButton = False
        Me.btnAttendDirectEnd.fnRightPadding = 0
        Me.btnAttendDirectEnd.fnSoftButton = True
        Me.btnAttendDirectEnd.Location = New System.Drawing.Point(160, 8)
        Me.btnAttendDirectEnd.Name = "btnAttendDirectEnd"
        Me.btnAttendDirectEnd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.btRiver
        Me.btnAttendDirectEnd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnAttendDirectEnd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnAttendDirectEnd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnAttendDirectEnd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnAttendDirectEnd.SetFocusMark = True
        Me.btnAttendDirectEnd.SetImageXGap = 0
        Me.btnAttendDirectEnd.SetImageYGap = 0
        Me.btnAttendDirectEnd.SetLeftRounding = True
        Me.btnAttendDirectEnd.SetOnOff = True
        Me.btnAttendDirectEnd.SetRightRounding = True
        Me.btnAttendDirectEnd.SetSubTextMode = False
        Me.btnAttendDirectEnd.SetXGap = 0
        Me.btnAttendDirectEnd.SetYGap = 0
        Me.btnAttendDirectEnd.Size = New System.Drawing.Size(88, 32)
        Me.btnAttendDirectEnd.TabIndex = 11
        Me.btnAttendDirectEnd.Text = "운동 종료"
        '
        'btnIconRefresh
        '
        Me.btnIconRefresh.fnButtonStyle = RiverControl.RiverButtonTop.ButtonStyle.Popup
        Me.btnIconRefresh.fnHelpButton = False
        Me.btnIconRefresh.fnRightPadding = 0
        Me.btnIconRefresh.fnSoftButton = True
        Me.btnIconRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.btnIconRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnIconRefresh.Name = "btnIconRefresh"
        Me.btnIconRefresh.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.btRiver
        Me.btnIconRefresh.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnIconRefresh.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnIconRefresh.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnIconRefresh.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnIconRefresh.SetFocusMark = True
        Me.btnIconRefresh.SetImageXGap = 0
        Me.btnIconRefresh.SetImageYGap = 0
        Me.btnIconRefresh.SetLeftRounding = True
        Me.btnIconRefresh.SetOnOff = True
        Me.btnIconRefresh.SetRightRounding = True
        Me.btnIconRefresh.SetSubTextMode = False
        Me.btnIconRefresh.SetXGap = 0
        Me.btnIconRefresh.SetYGap = 0
        Me.btnIconRefresh.Size = New System.Drawing.Size(32, 32)
        Me.btnIconRefresh.TabIndex = 0
        Me.btnIconRefresh.Text = " "
        '
        'pnlContainer
        '
        Me.pnlContainer.AutoScroll = True
        Me.pnlContainer.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlContainer.Controls.Add(Me.pnlMembers)
        Me.pnlContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlContainer.Location = New System.Drawing.Point(0, 88)
        Me.pnlContainer.Name = "pnlContainer"
        Me.pnlContainer.Padding = New System.Windows.Forms.Padding(0, 0, 0, 8)
        Me.pnlContainer.Size = New System.Drawing.Size(1200, 360)
        Me.pnlContainer.TabIndex = 4
        '
        'pnlMembers
        '
        Me.pnlMembers.AutoScroll = True
        Me.pnlMembers.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlMembers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMembers.Location = New System.Drawing.Point(0, 0)
        Me.pnlMembers.Name = "pnlMembers"
        Me.pnlMembers.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlMembers.Size = New System.Drawing.Size(1200, 352)
        Me.pnlMembers.TabIndex = 0
        Me.pnlMembers.Visible = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'lvMember
        '
        Me.lvMember.AllowColumnReorder = True
        Me.lvMember.AutoNoResult = True
        Me.lvMember.AutoSort = True
        Me.lvMember.AutoSortEndUpdate = True
        Me.lvMember.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMember.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader70, Me.ColumnHeader71, Me.ColumnHeader72, Me.ColumnHeader73, Me.ColumnHeader74, Me.ColumnHeader75, Me.ColumnHeader76, Me.ColumnHeader86, Me.ColumnHeader88, Me.ColumnHeader89, Me.ColumnHeader79, Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvMember.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lvMember.fnSetColumnSizeSaveTF = True
        Me.lvMember.fnSetCopyTF = True
        Me.lvMember.fnSetDelTF = True
        Me.lvMember.fnUseFilterTF = False
        Me.lvMember.FullRowSelect = True
        Me.lvMember.GridLines = True
        Me.lvMember.HideSelection = False
        Me.lvMember.Location = New System.Drawing.Point(0, 456)
        Me.lvMember.Name = "lvMember"
        Me.lvMember.Size = New System.Drawing.Size(1200, 144)
        Me.lvMember.TabIndex = 5
        Me.lvMember.UseCompatibleStateImageBehavior = False
        Me.lvMember.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader70
        '
        Me.ColumnHeader70.Text = "회원번호"
        Me.ColumnHeader70.Width = 80
        '
        'ColumnHeader71
        '
        Me.ColumnHeader71.Text = "이름"
        Me.ColumnHeader71.Width = 80
        '
        'ColumnHeader72
        '
        Me.ColumnHeader72.Text = "별명"
        Me.ColumnHeader72.Width = 100
        '
        'ColumnHeader73
        '
        Me.ColumnHeader73.Text = "그룹"
        Me.ColumnHeader73.Width = 80
        '
        'ColumnHeader74
        '
        Me.ColumnHeader74.Text = "성별"
        '
        'ColumnHeader75
        '
        Me.ColumnHeader75.Text = "연령대"
        Me.ColumnHeader75.Width = 80
        '
        'ColumnHeader76
        '
        Me.ColumnHeader76.Text = "휴대폰"
        Me.ColumnHeader76.Width = 100
        '
        'ColumnHeader86
        '
        Me.ColumnHeader86.Text = "프로그램"
        Me.ColumnHeader86.Width = 120
        '
        'ColumnHeader88
        '
        Me.ColumnHeader88.Text = "시작일자"
        Me.ColumnHeader88.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader88.Width = 100
        '
        'ColumnHeader89
        '
        Me.ColumnHeader89.Text = "만기일자"
        Me.ColumnHeader89.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader89.Width = 100
        '
        'ColumnHeader79
        '
        Me.ColumnHeader79.Text = "남은횟수"
        Me.ColumnHeader79.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader79.Width = 80
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "입장"
        Me.ColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader1.Width = 80
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "운동시간"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 80
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 448)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(1200, 8)
        Me.Splitter1.TabIndex = 6
        Me.Splitter1.TabStop = False
        '
        'ucMemberRuntimeStatus
        '
        Me.Controls.Add(Me.pnlContainer)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.pnlSearchOption)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lvMember)
        Me.DoubleBuffered = True
        Me.Name = "ucMemberRuntimeStatus"
        Me.Controls.SetChildIndex(Me.lvMember, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.pnlSearchOption, 0)
        Me.Controls.SetChildIndex(Me.Splitter1, 0)
        Me.Controls.SetChildIndex(Me.pnlProgress, 0)
        Me.Controls.SetChildIndex(Me.pnlContainer, 0)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSearchOption.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.pnlContainer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents Panel1 As Panel
    Public WithEvents btnMemberInfoPopup As RiverControl.RiverButtonTop
    Public WithEvents Label6 As Label
    Public WithEvents btnAttendDirectEnd As RiverControl.RiverButtonTop
    Public WithEvents btnIconRefresh As RiverControl.RiverButtonTop
    Public WithEvents pnlSearchOption As Panel
    Friend WithEvents cboUseTF As RiverControl.RiverCombo
    Friend WithEvents cboLocker As RiverControl.RiverCombo
    Friend WithEvents pnlContainer As Panel
    Friend WithEvents pnlMembers As FlowLayoutPanel
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents lvMember As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader70 As ColumnHeader
    Friend WithEvents ColumnHeader71 As ColumnHeader
    Friend WithEvents ColumnHeader72 As ColumnHeader
    Friend WithEvents ColumnHeader73 As ColumnHeader
    Friend WithEvents ColumnHeader74 As ColumnHeader
    Friend WithEvents ColumnHeader75 As ColumnHeader
    Friend WithEvents ColumnHeader76 As ColumnHeader
    Friend WithEvents ColumnHeader86 As ColumnHeader
    Friend WithEvents ColumnHeader88 As ColumnHeader
    Friend WithEvents ColumnHeader89 As ColumnHeader
    Friend WithEvents ColumnHeader79 As ColumnHeader
    Friend WithEvents Splitter1 As Splitter
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Public WithEvents btnPaymentAdd As RiverControl.RiverButtonTop
    Public WithEvents btnProgramAdd As RiverControl.RiverButtonTop
    Public WithEvents lblSep As Label
    Public WithEvents btnMemberReserve As RiverControl.RiverButtonTop
End Class
