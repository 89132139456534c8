<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmAutoUpdater
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAutoUpdater))
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Display = New System.Windows.Forms.Timer(Me.components)
        Me.imgIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.pgbAll = New System.Windows.Forms.ProgressBar()
        Me.pgbFile = New System.Windows.Forms.ProgressBar()
        Me.lvUpdateFiles = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblMemberCount = New System.Windows.Forms.Label()
        Me.lblAllSize = New System.Windows.Forms.Label()
        Me.lblAll = New System.Windows.Forms.Label()
        Me.lblFileSize = New System.Windows.Forms.Label()
        Me.lblMent = New System.Windows.Forms.Label()
        Me.lblFile = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnUpdaterStart = New System.Windows.Forms.Button()
        Me.txtUpdateFileList = New System.Windows.Forms.Label()
        Me.txtUpdateStatus = New System.Windows.Forms.Label()
        Me.txtUpdateBetaTF = New System.Windows.Forms.Label()
        Me.txtDesc = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Timer
        '
        Me.Timer.Interval = 1000
        '
        'Timer_Display
        '
        '
        'imgIcon
        '
        Me.imgIcon.ImageStream = CType(resources.GetObject("imgIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIcon.Images.SetKeyName(0, "update1.gif")
        Me.imgIcon.Images.SetKeyName(1, "update2.gif")
        Me.imgIcon.Images.SetKeyName(2, "update3.gif")
        '
        'pgbAll
        '
        Me.pgbAll.Location = New System.Drawing.Point(16, 384)
        Me.pgbAll.Name = "pgbAll"
        Me.pgbAll.Size = New System.Drawing.Size(448, 8)
        Me.pgbAll.TabIndex = 7
        '
        'pgbFile
        '
        Me.pgbFile.Location = New System.Drawing.Point(16, 344)
        Me.pgbFile.Name = "pgbFile"
        Me.pgbFile.Size = New System.Drawing.Size(448, 8)
        Me.pgbFile.TabIndex = 3
        '
        'lvUpdateFiles
        '
        Me.lvUpdateFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lvUpdateFiles.FullRowSelect = True
        Me.lvUpdateFiles.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvUpdateFiles.HideSelection = False
        Me.lvUpdateFiles.Location = New System.Drawing.Point(16, 144)
        Me.lvUpdateFiles.MultiSelect = False
        Me.lvUpdateFiles.Name = "lvUpdateFiles"
        Me.lvUpdateFiles.Size = New System.Drawing.Size(448, 96)
        Me.lvUpdateFiles.SmallImageList = Me.imgIcon
        Me.lvUpdateFiles.TabIndex = 0
        Me.lvUpdateFiles.TabStop = False
        Me.lvUpdateFiles.UseCompatibleStateImageBehavior = False
        Me.lvUpdateFiles.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "파일"
        Me.ColumnHeader1.Width = 180
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "버전"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "경로"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "사이즈"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 80
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(440, 360)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 23)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "KB"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMemberCount
        '
        Me.lblMemberCount.BackColor = System.Drawing.Color.Transparent
        Me.lblMemberCount.ForeColor = System.Drawing.Color.DimGray
        Me.lblMemberCount.Location = New System.Drawing.Point(440, 320)
        Me.lblMemberCount.Name = "lblMemberCount"
        Me.lblMemberCount.Size = New System.Drawing.Size(24, 23)
        Me.lblMemberCount.TabIndex = 5
        Me.lblMemberCount.Text = "KB"
        Me.lblMemberCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAllSize
        '
        Me.lblAllSize.BackColor = System.Drawing.Color.Transparent
        Me.lblAllSize.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblAllSize.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblAllSize.Location = New System.Drawing.Point(354, 360)
        Me.lblAllSize.Name = "lblAllSize"
        Me.lblAllSize.Size = New System.Drawing.Size(88, 23)
        Me.lblAllSize.TabIndex = 8
        Me.lblAllSize.Text = "0"
        Me.lblAllSize.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAll
        '
        Me.lblAll.BackColor = System.Drawing.Color.Transparent
        Me.lblAll.ForeColor = System.Drawing.Color.DimGray
        Me.lblAll.Location = New System.Drawing.Point(16, 360)
        Me.lblAll.Name = "lblAll"
        Me.lblAll.Size = New System.Drawing.Size(80, 23)
        Me.lblAll.TabIndex = 6
        Me.lblAll.Text = "전체 진행률"
        Me.lblAll.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFileSize
        '
        Me.lblFileSize.BackColor = System.Drawing.Color.Transparent
        Me.lblFileSize.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblFileSize.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblFileSize.Location = New System.Drawing.Point(354, 320)
        Me.lblFileSize.Name = "lblFileSize"
        Me.lblFileSize.Size = New System.Drawing.Size(88, 23)
        Me.lblFileSize.TabIndex = 4
        Me.lblFileSize.Text = "0"
        Me.lblFileSize.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMent
        '
        Me.lblMent.BackColor = System.Drawing.Color.LightYellow
        Me.lblMent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMent.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblMent.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblMent.Location = New System.Drawing.Point(16, 272)
        Me.lblMent.Name = "lblMent"
        Me.lblMent.Size = New System.Drawing.Size(448, 40)
        Me.lblMent.TabIndex = 10
        Me.lblMent.Text = "5초 후 자동으로 업데이트가 시작됩니다."
        Me.lblMent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFile
        '
        Me.lblFile.BackColor = System.Drawing.Color.Transparent
        Me.lblFile.ForeColor = System.Drawing.Color.DimGray
        Me.lblFile.Location = New System.Drawing.Point(16, 320)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Size = New System.Drawing.Size(80, 23)
        Me.lblFile.TabIndex = 2
        Me.lblFile.Text = "현재 파일"
        Me.lblFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.DimGray
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(244, 408)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(220, 40)
        Me.btnExit.TabIndex = 12
        Me.btnExit.Text = "다음에 업데이트합니다."
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'btnUpdaterStart
        '
        Me.btnUpdaterStart.BackColor = System.Drawing.Color.SteelBlue
        Me.btnUpdaterStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpdaterStart.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnUpdaterStart.ForeColor = System.Drawing.Color.White
        Me.btnUpdaterStart.Location = New System.Drawing.Point(16, 408)
        Me.btnUpdaterStart.Name = "btnUpdaterStart"
        Me.btnUpdaterStart.Size = New System.Drawing.Size(220, 40)
        Me.btnUpdaterStart.TabIndex = 11
        Me.btnUpdaterStart.Text = "자동 업데이트 바로 시작"
        Me.btnUpdaterStart.UseVisualStyleBackColor = False
        '
        'txtUpdateFileList
        '
        Me.txtUpdateFileList.BackColor = System.Drawing.Color.Transparent
        Me.txtUpdateFileList.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtUpdateFileList.ForeColor = System.Drawing.Color.Black
        Me.txtUpdateFileList.Location = New System.Drawing.Point(8, 120)
        Me.txtUpdateFileList.Name = "txtUpdateFileList"
        Me.txtUpdateFileList.Size = New System.Drawing.Size(368, 23)
        Me.txtUpdateFileList.TabIndex = 13
        Me.txtUpdateFileList.Text = "업데이트 대상 파일"
        Me.txtUpdateFileList.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUpdateStatus
        '
        Me.txtUpdateStatus.BackColor = System.Drawing.Color.Transparent
        Me.txtUpdateStatus.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtUpdateStatus.ForeColor = System.Drawing.Color.Black
        Me.txtUpdateStatus.Location = New System.Drawing.Point(8, 248)
        Me.txtUpdateStatus.Name = "txtUpdateStatus"
        Me.txtUpdateStatus.Size = New System.Drawing.Size(368, 23)
        Me.txtUpdateStatus.TabIndex = 14
        Me.txtUpdateStatus.Text = "업데이트 진행 사항"
        Me.txtUpdateStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUpdateBetaTF
        '
        Me.txtUpdateBetaTF.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.txtUpdateBetaTF.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtUpdateBetaTF.ForeColor = System.Drawing.Color.White
        Me.txtUpdateBetaTF.Location = New System.Drawing.Point(424, 8)
        Me.txtUpdateBetaTF.Name = "txtUpdateBetaTF"
        Me.txtUpdateBetaTF.Size = New System.Drawing.Size(48, 23)
        Me.txtUpdateBetaTF.TabIndex = 15
        Me.txtUpdateBetaTF.Text = "정식"
        Me.txtUpdateBetaTF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtDesc
        '
        Me.txtDesc.BackColor = System.Drawing.Color.Transparent
        Me.txtDesc.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtDesc.ForeColor = System.Drawing.Color.Gray
        Me.txtDesc.Location = New System.Drawing.Point(8, 52)
        Me.txtDesc.Name = "txtDesc"
        Me.txtDesc.Size = New System.Drawing.Size(464, 40)
        Me.txtDesc.TabIndex = 16
        Me.txtDesc.Text = "ZALSANIX 프로그램을 최신 상태로 업그레이드합니다."
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkGray
        Me.Label1.Location = New System.Drawing.Point(8, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(464, 40)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "보다 안정적인 서비스 이용 및 새로운 기능 업그레이드를 위해 프로그램을 항상 최신 버전으로 유지하여 주세요."
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label2.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(0, 460)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(480, 40)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "ⓒ ZALSANIX"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmAutoUpdater
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(480, 500)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtDesc)
        Me.Controls.Add(Me.txtUpdateBetaTF)
        Me.Controls.Add(Me.lblAllSize)
        Me.Controls.Add(Me.lblFileSize)
        Me.Controls.Add(Me.txtUpdateStatus)
        Me.Controls.Add(Me.txtUpdateFileList)
        Me.Controls.Add(Me.btnUpdaterStart)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.pgbAll)
        Me.Controls.Add(Me.pgbFile)
        Me.Controls.Add(Me.lvUpdateFiles)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblMemberCount)
        Me.Controls.Add(Me.lblAll)
        Me.Controls.Add(Me.lblMent)
        Me.Controls.Add(Me.lblFile)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAutoUpdater"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZALSANIX 자동 업데이터"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents Timer_Display As System.Windows.Forms.Timer
    Friend WithEvents imgIcon As ImageList
    Friend WithEvents pgbAll As ProgressBar
    Friend WithEvents pgbFile As ProgressBar
    Friend WithEvents lvUpdateFiles As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents Label3 As Label
    Friend WithEvents lblMemberCount As Label
    Friend WithEvents lblAllSize As Label
    Friend WithEvents lblAll As Label
    Friend WithEvents lblFileSize As Label
    Friend WithEvents lblMent As Label
    Friend WithEvents lblFile As Label
    Friend WithEvents btnExit As Button
    Friend WithEvents btnUpdaterStart As Button
    Friend WithEvents txtUpdateFileList As Label
    Friend WithEvents txtUpdateStatus As Label
    Friend WithEvents txtUpdateBetaTF As Label
    Friend WithEvents txtDesc As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
End Class
