<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKioskReserveAdd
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
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnNext = New RiverControl.RiverButton()
        Me.btnPrev = New RiverControl.RiverButton()
        Me.txtKioskTitle = New System.Windows.Forms.Label()
        Me.lvReserveToday = New RiverControl.RiverLsitView()
        Me.chBlink = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTime = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chRoom = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chCoach = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chMemberCount = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPer = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chLimitCount = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chStatus = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblNoWaitMember = New System.Windows.Forms.Label()
        Me.pnlMessage = New RiverControl.RiverPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtMessage = New System.Windows.Forms.Label()
        Me.btnMessageClose = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMessage.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("맑은 고딕", 18.0!)
        Me.btnCancel.Location = New System.Drawing.Point(608, 672)
        Me.btnCancel.Size = New System.Drawing.Size(224, 48)
        '
        'btnOk
        '
        Me.btnOk.Font = New System.Drawing.Font("맑은 고딕", 18.0!)
        Me.btnOk.Location = New System.Drawing.Point(376, 672)
        Me.btnOk.Size = New System.Drawing.Size(224, 48)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.lblNoWaitMember)
        Me.pnlMain.Controls.Add(Me.lvReserveToday)
        Me.pnlMain.Controls.Add(Me.btnNext)
        Me.pnlMain.Controls.Add(Me.btnPrev)
        Me.pnlMain.Controls.Add(Me.txtKioskTitle)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(824, 656)
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(624, 48)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "예약 일자 및 시간을 선택해 주세요."
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnNext.ForeColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnNext.Location = New System.Drawing.Point(576, 72)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Flat_Style
        Me.btnNext.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnNext.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnNext.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnNext.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.btnNext.SetFocusMark = True
        Me.btnNext.SetImageXGap = 0
        Me.btnNext.SetImageYGap = 0
        Me.btnNext.SetLeftRounding = True
        Me.btnNext.SetOnOff = True
        Me.btnNext.SetRightRounding = True
        Me.btnNext.SetSubTextMode = False
        Me.btnNext.SetXGap = 0
        Me.btnNext.SetYGap = 0
        Me.btnNext.Size = New System.Drawing.Size(104, 56)
        Me.btnNext.TabIndex = 14
        Me.btnNext.Text = "▶"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnPrev
        '
        Me.btnPrev.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrev.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnPrev.ForeColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnPrev.Location = New System.Drawing.Point(144, 72)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Flat_Style
        Me.btnPrev.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnPrev.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPrev.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPrev.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.btnPrev.SetFocusMark = True
        Me.btnPrev.SetImageXGap = 0
        Me.btnPrev.SetImageYGap = 0
        Me.btnPrev.SetLeftRounding = True
        Me.btnPrev.SetOnOff = True
        Me.btnPrev.SetRightRounding = True
        Me.btnPrev.SetSubTextMode = False
        Me.btnPrev.SetXGap = 0
        Me.btnPrev.SetYGap = 0
        Me.btnPrev.Size = New System.Drawing.Size(106, 56)
        Me.btnPrev.TabIndex = 13
        Me.btnPrev.Text = "◀"
        Me.btnPrev.UseVisualStyleBackColor = True
        '
        'txtKioskTitle
        '
        Me.txtKioskTitle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtKioskTitle.Font = New System.Drawing.Font("맑은 고딕", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtKioskTitle.ForeColor = System.Drawing.Color.Black
        Me.txtKioskTitle.Location = New System.Drawing.Point(264, 72)
        Me.txtKioskTitle.Name = "txtKioskTitle"
        Me.txtKioskTitle.Size = New System.Drawing.Size(296, 56)
        Me.txtKioskTitle.TabIndex = 12
        Me.txtKioskTitle.Text = "2024-01-01"
        Me.txtKioskTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lvReserveToday
        '
        Me.lvReserveToday.AllowColumnReorder = True
        Me.lvReserveToday.AutoNoResult = False
        Me.lvReserveToday.AutoSort = True
        Me.lvReserveToday.AutoSortEndUpdate = True
        Me.lvReserveToday.BackColor = System.Drawing.Color.White
        Me.lvReserveToday.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chBlink, Me.chTime, Me.chRoom, Me.chCoach, Me.chMemberCount, Me.chPer, Me.chLimitCount, Me.chStatus})
        Me.lvReserveToday.fnSetColumnSizeSaveTF = True
        Me.lvReserveToday.fnSetCopyTF = True
        Me.lvReserveToday.fnSetDelTF = True
        Me.lvReserveToday.fnUseFilterTF = False
        Me.lvReserveToday.Font = New System.Drawing.Font("맑은 고딕", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lvReserveToday.FullRowSelect = True
        Me.lvReserveToday.GridLines = True
        Me.lvReserveToday.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvReserveToday.HideSelection = False
        Me.lvReserveToday.Location = New System.Drawing.Point(16, 144)
        Me.lvReserveToday.MultiSelect = False
        Me.lvReserveToday.Name = "lvReserveToday"
        Me.lvReserveToday.Scrollable = False
        Me.lvReserveToday.ShowGroups = False
        Me.lvReserveToday.Size = New System.Drawing.Size(792, 492)
        Me.lvReserveToday.TabIndex = 15
        Me.lvReserveToday.TabStop = False
        Me.lvReserveToday.UseCompatibleStateImageBehavior = False
        Me.lvReserveToday.View = System.Windows.Forms.View.Details
        '
        'chBlink
        '
        Me.chBlink.Text = ""
        Me.chBlink.Width = 0
        '
        'chTime
        '
        Me.chTime.Text = "시간"
        Me.chTime.Width = 0
        '
        'chRoom
        '
        Me.chRoom.Text = "호실"
        Me.chRoom.Width = 0
        '
        'chCoach
        '
        Me.chCoach.Text = "코치"
        Me.chCoach.Width = 0
        '
        'chMemberCount
        '
        Me.chMemberCount.Text = "인원"
        Me.chMemberCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chMemberCount.Width = 0
        '
        'chPer
        '
        Me.chPer.Text = "/"
        Me.chPer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chPer.Width = 0
        '
        'chLimitCount
        '
        Me.chLimitCount.Text = "제한"
        Me.chLimitCount.Width = 0
        '
        'chStatus
        '
        Me.chStatus.Text = "상태"
        Me.chStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chStatus.Width = 0
        '
        'lblNoWaitMember
        '
        Me.lblNoWaitMember.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblNoWaitMember.BackColor = System.Drawing.Color.Transparent
        Me.lblNoWaitMember.Font = New System.Drawing.Font("맑은 고딕", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblNoWaitMember.ForeColor = System.Drawing.Color.Orange
        Me.lblNoWaitMember.Location = New System.Drawing.Point(164, 336)
        Me.lblNoWaitMember.Name = "lblNoWaitMember"
        Me.lblNoWaitMember.Size = New System.Drawing.Size(496, 80)
        Me.lblNoWaitMember.TabIndex = 16
        Me.lblNoWaitMember.Text = "예약 시간표가 없습니다."
        Me.lblNoWaitMember.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNoWaitMember.Visible = False
        '
        'pnlMessage
        '
        Me.pnlMessage.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.pnlMessage.Controls.Add(Me.Panel2)
        Me.pnlMessage.fnSetDiameter = 0
        Me.pnlMessage.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlMessage.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlMessage.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlMessage.Location = New System.Drawing.Point(34, 318)
        Me.pnlMessage.Name = "pnlMessage"
        Me.pnlMessage.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlMessage.Size = New System.Drawing.Size(772, 122)
        Me.pnlMessage.TabIndex = 6
        Me.pnlMessage.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightYellow
        Me.Panel2.Controls.Add(Me.txtMessage)
        Me.Panel2.Controls.Add(Me.btnMessageClose)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(1, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel2.Size = New System.Drawing.Size(770, 120)
        Me.Panel2.TabIndex = 0
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Transparent
        Me.txtMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMessage.Font = New System.Drawing.Font("맑은 고딕", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(8, 8)
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(754, 72)
        Me.txtMessage.TabIndex = 1
        Me.txtMessage.Text = "[메시지]"
        Me.txtMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnMessageClose
        '
        Me.btnMessageClose.BackColor = System.Drawing.Color.Transparent
        Me.btnMessageClose.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnMessageClose.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnMessageClose.ForeColor = System.Drawing.Color.Orange
        Me.btnMessageClose.Location = New System.Drawing.Point(8, 80)
        Me.btnMessageClose.Name = "btnMessageClose"
        Me.btnMessageClose.Size = New System.Drawing.Size(754, 32)
        Me.btnMessageClose.TabIndex = 2
        Me.btnMessageClose.Text = "메시지 닫기"
        Me.btnMessageClose.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'frmKioskReserveAdd
        '
        Me.ClientSize = New System.Drawing.Size(840, 728)
        Me.Controls.Add(Me.pnlMessage)
        Me.DoubleBuffered = True
        Me.Name = "frmKioskReserveAdd"
        Me.Text = "예약 등록"
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.Controls.SetChildIndex(Me.btnOk, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.pnlMessage, 0)
        Me.pnlMain.ResumeLayout(False)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMessage.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label14 As Label
    Friend WithEvents btnNext As RiverControl.RiverButton
    Friend WithEvents btnPrev As RiverControl.RiverButton
    Friend WithEvents txtKioskTitle As Label
    Friend WithEvents lvReserveToday As RiverControl.RiverLsitView
    Friend WithEvents chBlink As ColumnHeader
    Friend WithEvents chTime As ColumnHeader
    Friend WithEvents chRoom As ColumnHeader
    Friend WithEvents chCoach As ColumnHeader
    Friend WithEvents chMemberCount As ColumnHeader
    Friend WithEvents chPer As ColumnHeader
    Friend WithEvents chLimitCount As ColumnHeader
    Friend WithEvents chStatus As ColumnHeader
    Friend WithEvents lblNoWaitMember As Label
    Friend WithEvents pnlMessage As RiverControl.RiverPanel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents txtMessage As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents btnMessageClose As Label
End Class
