<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ucMainTopNew
    Inherits System.Windows.Forms.UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucMainTopNew))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnHeadList = New System.Windows.Forms.Label()
        Me.btnSettings = New System.Windows.Forms.Label()
        Me.btnMyInfo = New System.Windows.Forms.Label()
        Me.btnSearch = New System.Windows.Forms.Label()
        Me.btnMenuVisible = New System.Windows.Forms.Label()
        Me.btnInstallSale = New System.Windows.Forms.Label()
        Me.cmsConfig = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuConfigSystem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConfigMessage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConfigBasic = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuConfigReserve = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConfigAttend = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConfigReceipt = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConfigCatalog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuMobileApps = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProgramInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsMyPage = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuMyPage = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPasswordChange = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWorkLog = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUserSecede = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnLogout = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmsConfig.SuspendLayout()
        Me.cmsMyPage.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.ShowAlways = True
        '
        'btnHeadList
        '
        Me.btnHeadList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHeadList.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnHeadList.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnHeadList.ForeColor = System.Drawing.Color.Gainsboro
        Me.btnHeadList.Image = CType(resources.GetObject("btnHeadList.Image"), System.Drawing.Image)
        Me.btnHeadList.Location = New System.Drawing.Point(282, 0)
        Me.btnHeadList.Margin = New System.Windows.Forms.Padding(0)
        Me.btnHeadList.Name = "btnHeadList"
        Me.btnHeadList.Padding = New System.Windows.Forms.Padding(4)
        Me.btnHeadList.Size = New System.Drawing.Size(49, 72)
        Me.btnHeadList.TabIndex = 70
        Me.btnHeadList.Text = " "
        Me.btnHeadList.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.btnHeadList, "매장 관리 (F10)")
        Me.btnHeadList.Visible = False
        '
        'btnSettings
        '
        Me.btnSettings.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnSettings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSettings.Font = New System.Drawing.Font("맑은 고딕", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSettings.ForeColor = System.Drawing.Color.Gold
        Me.btnSettings.Image = CType(resources.GetObject("btnSettings.Image"), System.Drawing.Image)
        Me.btnSettings.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSettings.Location = New System.Drawing.Point(144, 18)
        Me.btnSettings.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Padding = New System.Windows.Forms.Padding(4, 4, 0, 4)
        Me.btnSettings.Size = New System.Drawing.Size(104, 36)
        Me.btnSettings.TabIndex = 61
        Me.btnSettings.Text = "          환경설정"
        Me.btnSettings.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.btnSettings, "환경설정 (F12)")
        '
        'btnMyInfo
        '
        Me.btnMyInfo.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnMyInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMyInfo.Font = New System.Drawing.Font("맑은 고딕", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnMyInfo.ForeColor = System.Drawing.Color.Gold
        Me.btnMyInfo.Image = CType(resources.GetObject("btnMyInfo.Image"), System.Drawing.Image)
        Me.btnMyInfo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMyInfo.Location = New System.Drawing.Point(24, 18)
        Me.btnMyInfo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnMyInfo.Name = "btnMyInfo"
        Me.btnMyInfo.Padding = New System.Windows.Forms.Padding(4, 4, 0, 4)
        Me.btnMyInfo.Size = New System.Drawing.Size(112, 36)
        Me.btnMyInfo.TabIndex = 60
        Me.btnMyInfo.Text = "          마이페이지"
        Me.btnMyInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.btnMyInfo, "마이페이지 (F11)")
        '
        'btnSearch
        '
        Me.btnSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSearch.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSearch.ForeColor = System.Drawing.Color.Gainsboro
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.Location = New System.Drawing.Point(184, 0)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Padding = New System.Windows.Forms.Padding(4)
        Me.btnSearch.Size = New System.Drawing.Size(49, 72)
        Me.btnSearch.TabIndex = 67
        Me.btnSearch.Text = " "
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.btnSearch, "회원 검색 (F3)")
        '
        'btnMenuVisible
        '
        Me.btnMenuVisible.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMenuVisible.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnMenuVisible.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnMenuVisible.ForeColor = System.Drawing.Color.Gainsboro
        Me.btnMenuVisible.Image = CType(resources.GetObject("btnMenuVisible.Image"), System.Drawing.Image)
        Me.btnMenuVisible.Location = New System.Drawing.Point(135, 0)
        Me.btnMenuVisible.Margin = New System.Windows.Forms.Padding(0)
        Me.btnMenuVisible.Name = "btnMenuVisible"
        Me.btnMenuVisible.Padding = New System.Windows.Forms.Padding(4)
        Me.btnMenuVisible.Size = New System.Drawing.Size(49, 72)
        Me.btnMenuVisible.TabIndex = 66
        Me.btnMenuVisible.Text = " "
        Me.btnMenuVisible.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.btnMenuVisible, "메뉴 숨기기 (F2)")
        '
        'btnInstallSale
        '
        Me.btnInstallSale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInstallSale.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnInstallSale.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnInstallSale.ForeColor = System.Drawing.Color.Gainsboro
        Me.btnInstallSale.Image = CType(resources.GetObject("btnInstallSale.Image"), System.Drawing.Image)
        Me.btnInstallSale.Location = New System.Drawing.Point(233, 0)
        Me.btnInstallSale.Margin = New System.Windows.Forms.Padding(0)
        Me.btnInstallSale.Name = "btnInstallSale"
        Me.btnInstallSale.Padding = New System.Windows.Forms.Padding(4)
        Me.btnInstallSale.Size = New System.Drawing.Size(49, 72)
        Me.btnInstallSale.TabIndex = 71
        Me.btnInstallSale.Text = " "
        Me.btnInstallSale.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.btnInstallSale, "운동 현황 (F4)")
        '
        'cmsConfig
        '
        Me.cmsConfig.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuConfigSystem, Me.mnuConfigMessage, Me.mnuConfigBasic, Me.ToolStripSeparator3, Me.mnuConfigReserve, Me.mnuConfigAttend, Me.mnuConfigReceipt, Me.mnuConfigCatalog, Me.ToolStripSeparator1, Me.mnuMobileApps, Me.mnuProgramInfo})
        Me.cmsConfig.Name = "ContextMenuStrip1"
        Me.cmsConfig.Size = New System.Drawing.Size(155, 214)
        '
        'mnuConfigSystem
        '
        Me.mnuConfigSystem.Name = "mnuConfigSystem"
        Me.mnuConfigSystem.Size = New System.Drawing.Size(154, 22)
        Me.mnuConfigSystem.Text = "시스템 설정"
        '
        'mnuConfigMessage
        '
        Me.mnuConfigMessage.Name = "mnuConfigMessage"
        Me.mnuConfigMessage.Size = New System.Drawing.Size(154, 22)
        Me.mnuConfigMessage.Text = "메시지 설정"
        '
        'mnuConfigBasic
        '
        Me.mnuConfigBasic.Name = "mnuConfigBasic"
        Me.mnuConfigBasic.Size = New System.Drawing.Size(154, 22)
        Me.mnuConfigBasic.Text = "기초 자료 설정"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(151, 6)
        '
        'mnuConfigReserve
        '
        Me.mnuConfigReserve.Name = "mnuConfigReserve"
        Me.mnuConfigReserve.Size = New System.Drawing.Size(154, 22)
        Me.mnuConfigReserve.Text = "예약 설정"
        '
        'mnuConfigAttend
        '
        Me.mnuConfigAttend.Name = "mnuConfigAttend"
        Me.mnuConfigAttend.Size = New System.Drawing.Size(154, 22)
        Me.mnuConfigAttend.Text = "출입 설정"
        '
        'mnuConfigReceipt
        '
        Me.mnuConfigReceipt.Name = "mnuConfigReceipt"
        Me.mnuConfigReceipt.Size = New System.Drawing.Size(154, 22)
        Me.mnuConfigReceipt.Text = "출력물 설정"
        Me.mnuConfigReceipt.Visible = False
        '
        'mnuConfigCatalog
        '
        Me.mnuConfigCatalog.Name = "mnuConfigCatalog"
        Me.mnuConfigCatalog.Size = New System.Drawing.Size(154, 22)
        Me.mnuConfigCatalog.Text = "카다로그 설정"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(151, 6)
        '
        'mnuMobileApps
        '
        Me.mnuMobileApps.Name = "mnuMobileApps"
        Me.mnuMobileApps.Size = New System.Drawing.Size(154, 22)
        Me.mnuMobileApps.Text = "모바일앱"
        '
        'mnuProgramInfo
        '
        Me.mnuProgramInfo.Name = "mnuProgramInfo"
        Me.mnuProgramInfo.Size = New System.Drawing.Size(154, 22)
        Me.mnuProgramInfo.Text = "프로그램 정보"
        '
        'cmsMyPage
        '
        Me.cmsMyPage.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMyPage, Me.ToolStripSeparator2, Me.mnuPasswordChange, Me.mnuWorkLog, Me.mnuUserSecede})
        Me.cmsMyPage.Name = "ContextMenuStrip1"
        Me.cmsMyPage.Size = New System.Drawing.Size(151, 98)
        '
        'mnuMyPage
        '
        Me.mnuMyPage.Name = "mnuMyPage"
        Me.mnuMyPage.Size = New System.Drawing.Size(150, 22)
        Me.mnuMyPage.Text = "마이페이지"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(147, 6)
        '
        'mnuPasswordChange
        '
        Me.mnuPasswordChange.Name = "mnuPasswordChange"
        Me.mnuPasswordChange.Size = New System.Drawing.Size(150, 22)
        Me.mnuPasswordChange.Text = "비밀번호 변경"
        '
        'mnuWorkLog
        '
        Me.mnuWorkLog.Name = "mnuWorkLog"
        Me.mnuWorkLog.Size = New System.Drawing.Size(150, 22)
        Me.mnuWorkLog.Text = "작업 현황"
        '
        'mnuUserSecede
        '
        Me.mnuUserSecede.Name = "mnuUserSecede"
        Me.mnuUserSecede.Size = New System.Drawing.Size(150, 22)
        Me.mnuUserSecede.Text = "회원 탈퇴"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnLogout)
        Me.Panel1.Controls.Add(Me.btnSettings)
        Me.Panel1.Controls.Add(Me.btnMyInfo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(872, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(328, 72)
        Me.Panel1.TabIndex = 68
        '
        'btnLogout
        '
        Me.btnLogout.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnLogout.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLogout.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnLogout.ForeColor = System.Drawing.Color.Gainsboro
        Me.btnLogout.Image = CType(resources.GetObject("btnLogout.Image"), System.Drawing.Image)
        Me.btnLogout.Location = New System.Drawing.Point(256, 24)
        Me.btnLogout.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLogout.Name = "btnLogout"
        Me.btnLogout.Padding = New System.Windows.Forms.Padding(4)
        Me.btnLogout.Size = New System.Drawing.Size(59, 24)
        Me.btnLogout.TabIndex = 62
        Me.btnLogout.Text = " "
        Me.btnLogout.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New System.Windows.Forms.Padding(4)
        Me.Label2.Size = New System.Drawing.Size(135, 72)
        Me.Label2.TabIndex = 65
        Me.Label2.Text = " "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucMainTopNew
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.Controls.Add(Me.btnHeadList)
        Me.Controls.Add(Me.btnInstallSale)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.btnMenuVisible)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Name = "ucMainTopNew"
        Me.Size = New System.Drawing.Size(1200, 72)
        Me.cmsConfig.ResumeLayout(False)
        Me.cmsMyPage.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents cmsConfig As ContextMenuStrip
    Friend WithEvents mnuConfigSystem As ToolStripMenuItem
    Friend WithEvents mnuConfigBasic As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents mnuConfigAttend As ToolStripMenuItem
    Friend WithEvents mnuConfigReceipt As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents mnuMobileApps As ToolStripMenuItem
    Friend WithEvents mnuProgramInfo As ToolStripMenuItem
    Friend WithEvents cmsMyPage As ContextMenuStrip
    Friend WithEvents mnuMyPage As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents mnuPasswordChange As ToolStripMenuItem
    Friend WithEvents mnuWorkLog As ToolStripMenuItem
    Friend WithEvents mnuUserSecede As ToolStripMenuItem
    Friend WithEvents btnHeadList As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnLogout As Label
    Friend WithEvents btnSettings As Label
    Friend WithEvents btnMyInfo As Label
    Friend WithEvents btnSearch As Label
    Friend WithEvents btnMenuVisible As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents mnuConfigReserve As ToolStripMenuItem
    Friend WithEvents mnuConfigCatalog As ToolStripMenuItem
    Friend WithEvents mnuConfigMessage As ToolStripMenuItem
    Friend WithEvents btnInstallSale As Label
End Class
