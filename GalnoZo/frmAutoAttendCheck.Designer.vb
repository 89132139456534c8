<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAutoAttendCheck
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAutoAttendCheck))
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lvAttendList = New RiverControl.RiverLsitView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtMessage = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnConfig = New System.Windows.Forms.Label()
        Me.txtOutCount = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtInCount = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.SerialPort2 = New System.IO.Ports.SerialPort(Me.components)
        Me.txtCardNumber = New System.Windows.Forms.Label()
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.RiverPanel2 = New RiverControl.RiverPanel()
        Me.txtMemberStatus = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtProgramName = New System.Windows.Forms.Label()
        Me.txtBodyCheckDay = New System.Windows.Forms.Label()
        Me.txtWearName = New System.Windows.Forms.Label()
        Me.txtLockerName = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblLockerInfo = New System.Windows.Forms.Label()
        Me.txtMemberMobile = New System.Windows.Forms.Label()
        Me.txtNickname = New System.Windows.Forms.Label()
        Me.txtMemberName = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.UcMemberPhoto1 = New GalnoZo.ucMemberPhoto()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.RiverPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(840, 656)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.TabStop = False
        Me.btnCancel.Visible = False
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(744, 656)
        Me.btnOk.TabIndex = 3
        Me.btnOk.TabStop = False
        Me.btnOk.Visible = False
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.txtCardNumber)
        Me.pnlMain.Controls.Add(Me.RcDottedLine1)
        Me.pnlMain.Controls.Add(Me.txtMessage)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(920, 120)
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(864, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "자동 출석 체크"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvAttendList
        '
        Me.lvAttendList.AllowColumnReorder = True
        Me.lvAttendList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvAttendList.AutoNoResult = False
        Me.lvAttendList.AutoSort = True
        Me.lvAttendList.AutoSortEndUpdate = True
        Me.lvAttendList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader7, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader10, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.lvAttendList.fnSetColumnSizeSaveTF = True
        Me.lvAttendList.FullRowSelect = True
        Me.lvAttendList.GridLines = True
        Me.lvAttendList.HideSelection = False
        Me.lvAttendList.Location = New System.Drawing.Point(8, 288)
        Me.lvAttendList.Name = "lvAttendList"
        Me.lvAttendList.Size = New System.Drawing.Size(920, 344)
        Me.lvAttendList.TabIndex = 1
        Me.lvAttendList.TabStop = False
        Me.lvAttendList.UseCompatibleStateImageBehavior = False
        Me.lvAttendList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "회원번호"
        Me.ColumnHeader3.Width = 80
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
        Me.ColumnHeader7.Text = "상태"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "그룹"
        Me.ColumnHeader4.Width = 100
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "출입 시간"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "기록"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 80
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "체온"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader10.Width = 80
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "등록일자"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader8.Width = 100
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "만기일자"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader9.Width = 100
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Transparent
        Me.txtMessage.ForeColor = System.Drawing.Color.Gray
        Me.txtMessage.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMessage.Location = New System.Drawing.Point(8, 32)
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(904, 23)
        Me.txtMessage.TabIndex = 1
        Me.txtMessage.Text = "카드 또는 바코드를 통한 출입 처리시 이 창이 활성화된 상태여야 합니다."
        Me.txtMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.DimGray
        Me.Panel4.Controls.Add(Me.btnConfig)
        Me.Panel4.Controls.Add(Me.txtOutCount)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.txtInCount)
        Me.Panel4.Controls.Add(Me.Label29)
        Me.Panel4.Location = New System.Drawing.Point(8, 640)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(920, 40)
        Me.Panel4.TabIndex = 2
        '
        'btnConfig
        '
        Me.btnConfig.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfig.BackColor = System.Drawing.Color.Transparent
        Me.btnConfig.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfig.ForeColor = System.Drawing.Color.White
        Me.btnConfig.Image = CType(resources.GetObject("btnConfig.Image"), System.Drawing.Image)
        Me.btnConfig.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfig.Location = New System.Drawing.Point(888, 12)
        Me.btnConfig.Name = "btnConfig"
        Me.btnConfig.Size = New System.Drawing.Size(16, 16)
        Me.btnConfig.TabIndex = 4
        Me.btnConfig.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfig.Visible = False
        '
        'txtOutCount
        '
        Me.txtOutCount.BackColor = System.Drawing.Color.Transparent
        Me.txtOutCount.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtOutCount.ForeColor = System.Drawing.Color.Gold
        Me.txtOutCount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtOutCount.Location = New System.Drawing.Point(320, 10)
        Me.txtOutCount.Name = "txtOutCount"
        Me.txtOutCount.Size = New System.Drawing.Size(80, 23)
        Me.txtOutCount.TabIndex = 3
        Me.txtOutCount.Text = "0명"
        Me.txtOutCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(208, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "퇴장"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtInCount
        '
        Me.txtInCount.BackColor = System.Drawing.Color.Transparent
        Me.txtInCount.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtInCount.ForeColor = System.Drawing.Color.Gold
        Me.txtInCount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtInCount.Location = New System.Drawing.Point(120, 10)
        Me.txtInCount.Name = "txtInCount"
        Me.txtInCount.Size = New System.Drawing.Size(80, 23)
        Me.txtInCount.TabIndex = 1
        Me.txtInCount.Text = "0명"
        Me.txtInCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label29.Location = New System.Drawing.Point(8, 10)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(104, 23)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "입장"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCardNumber
        '
        Me.txtCardNumber.BackColor = System.Drawing.Color.Transparent
        Me.txtCardNumber.Font = New System.Drawing.Font("맑은 고딕", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtCardNumber.ForeColor = System.Drawing.Color.DodgerBlue
        Me.txtCardNumber.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCardNumber.Location = New System.Drawing.Point(8, 72)
        Me.txtCardNumber.Name = "txtCardNumber"
        Me.txtCardNumber.Size = New System.Drawing.Size(904, 40)
        Me.txtCardNumber.TabIndex = 3
        Me.txtCardNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RcDottedLine1
        '
        Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine1.Location = New System.Drawing.Point(8, 56)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(904, 9)
        Me.RcDottedLine1.TabIndex = 2
        Me.RcDottedLine1.TabStop = False
        '
        'RiverPanel2
        '
        Me.RiverPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RiverPanel2.Controls.Add(Me.UcMemberPhoto1)
        Me.RiverPanel2.Controls.Add(Me.txtMemberStatus)
        Me.RiverPanel2.Controls.Add(Me.Label21)
        Me.RiverPanel2.Controls.Add(Me.txtProgramName)
        Me.RiverPanel2.Controls.Add(Me.txtBodyCheckDay)
        Me.RiverPanel2.Controls.Add(Me.txtWearName)
        Me.RiverPanel2.Controls.Add(Me.txtLockerName)
        Me.RiverPanel2.Controls.Add(Me.Label6)
        Me.RiverPanel2.Controls.Add(Me.Label5)
        Me.RiverPanel2.Controls.Add(Me.Label20)
        Me.RiverPanel2.Controls.Add(Me.lblLockerInfo)
        Me.RiverPanel2.Controls.Add(Me.txtMemberMobile)
        Me.RiverPanel2.Controls.Add(Me.txtNickname)
        Me.RiverPanel2.Controls.Add(Me.txtMemberName)
        Me.RiverPanel2.Controls.Add(Me.Label30)
        Me.RiverPanel2.Controls.Add(Me.Label1)
        Me.RiverPanel2.Controls.Add(Me.Label2)
        Me.RiverPanel2.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.RiverPanel2.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.RiverPanel2.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.RiverPanel2.Location = New System.Drawing.Point(8, 136)
        Me.RiverPanel2.Name = "RiverPanel2"
        Me.RiverPanel2.Size = New System.Drawing.Size(920, 144)
        Me.RiverPanel2.TabIndex = 5
        '
        'txtMemberStatus
        '
        Me.txtMemberStatus.BackColor = System.Drawing.Color.Transparent
        Me.txtMemberStatus.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberStatus.ForeColor = System.Drawing.Color.White
        Me.txtMemberStatus.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMemberStatus.Location = New System.Drawing.Point(304, 16)
        Me.txtMemberStatus.Name = "txtMemberStatus"
        Me.txtMemberStatus.Size = New System.Drawing.Size(168, 23)
        Me.txtMemberStatus.TabIndex = 34
        Me.txtMemberStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label21.ForeColor = System.Drawing.Color.DimGray
        Me.Label21.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label21.Location = New System.Drawing.Point(208, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(88, 23)
        Me.Label21.TabIndex = 33
        Me.Label21.Text = "회원 상태"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtProgramName
        '
        Me.txtProgramName.BackColor = System.Drawing.Color.Transparent
        Me.txtProgramName.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtProgramName.ForeColor = System.Drawing.Color.Black
        Me.txtProgramName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtProgramName.Location = New System.Drawing.Point(584, 16)
        Me.txtProgramName.Name = "txtProgramName"
        Me.txtProgramName.Size = New System.Drawing.Size(232, 23)
        Me.txtProgramName.TabIndex = 29
        Me.txtProgramName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBodyCheckDay
        '
        Me.txtBodyCheckDay.BackColor = System.Drawing.Color.Transparent
        Me.txtBodyCheckDay.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtBodyCheckDay.ForeColor = System.Drawing.Color.Black
        Me.txtBodyCheckDay.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtBodyCheckDay.Location = New System.Drawing.Point(584, 109)
        Me.txtBodyCheckDay.Name = "txtBodyCheckDay"
        Me.txtBodyCheckDay.Size = New System.Drawing.Size(232, 23)
        Me.txtBodyCheckDay.TabIndex = 32
        Me.txtBodyCheckDay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWearName
        '
        Me.txtWearName.BackColor = System.Drawing.Color.Transparent
        Me.txtWearName.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtWearName.ForeColor = System.Drawing.Color.Black
        Me.txtWearName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtWearName.Location = New System.Drawing.Point(584, 77)
        Me.txtWearName.Name = "txtWearName"
        Me.txtWearName.Size = New System.Drawing.Size(232, 23)
        Me.txtWearName.TabIndex = 31
        Me.txtWearName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLockerName
        '
        Me.txtLockerName.BackColor = System.Drawing.Color.Transparent
        Me.txtLockerName.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtLockerName.ForeColor = System.Drawing.Color.Black
        Me.txtLockerName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtLockerName.Location = New System.Drawing.Point(584, 45)
        Me.txtLockerName.Name = "txtLockerName"
        Me.txtLockerName.Size = New System.Drawing.Size(232, 23)
        Me.txtLockerName.TabIndex = 30
        Me.txtLockerName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(488, 109)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 23)
        Me.Label6.TabIndex = 28
        Me.Label6.Text = "체력측정일"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(488, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 23)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "프로그램"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label20.ForeColor = System.Drawing.Color.DimGray
        Me.Label20.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label20.Location = New System.Drawing.Point(488, 77)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(88, 23)
        Me.Label20.TabIndex = 26
        Me.Label20.Text = "운동복"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLockerInfo
        '
        Me.lblLockerInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLockerInfo.ForeColor = System.Drawing.Color.DimGray
        Me.lblLockerInfo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLockerInfo.Location = New System.Drawing.Point(488, 45)
        Me.lblLockerInfo.Name = "lblLockerInfo"
        Me.lblLockerInfo.Size = New System.Drawing.Size(88, 23)
        Me.lblLockerInfo.TabIndex = 25
        Me.lblLockerInfo.Text = "사물함"
        Me.lblLockerInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemberMobile
        '
        Me.txtMemberMobile.BackColor = System.Drawing.Color.Transparent
        Me.txtMemberMobile.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberMobile.ForeColor = System.Drawing.Color.Black
        Me.txtMemberMobile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMemberMobile.Location = New System.Drawing.Point(304, 109)
        Me.txtMemberMobile.Name = "txtMemberMobile"
        Me.txtMemberMobile.Size = New System.Drawing.Size(168, 23)
        Me.txtMemberMobile.TabIndex = 24
        Me.txtMemberMobile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNickname
        '
        Me.txtNickname.BackColor = System.Drawing.Color.Transparent
        Me.txtNickname.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtNickname.ForeColor = System.Drawing.Color.Black
        Me.txtNickname.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtNickname.Location = New System.Drawing.Point(304, 77)
        Me.txtNickname.Name = "txtNickname"
        Me.txtNickname.Size = New System.Drawing.Size(168, 23)
        Me.txtNickname.TabIndex = 23
        Me.txtNickname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemberName
        '
        Me.txtMemberName.BackColor = System.Drawing.Color.Transparent
        Me.txtMemberName.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberName.ForeColor = System.Drawing.Color.Black
        Me.txtMemberName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMemberName.Location = New System.Drawing.Point(304, 45)
        Me.txtMemberName.Name = "txtMemberName"
        Me.txtMemberName.Size = New System.Drawing.Size(168, 23)
        Me.txtMemberName.TabIndex = 22
        Me.txtMemberName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label30.ForeColor = System.Drawing.Color.DimGray
        Me.Label30.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label30.Location = New System.Drawing.Point(208, 109)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(88, 23)
        Me.Label30.TabIndex = 7
        Me.Label30.Text = "휴대폰"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(208, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "별명"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(208, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "이름"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UcMemberPhoto1
        '
        Me.UcMemberPhoto1.BackColor = System.Drawing.Color.White
        Me.UcMemberPhoto1.Location = New System.Drawing.Point(8, 8)
        Me.UcMemberPhoto1.Name = "UcMemberPhoto1"
        Me.UcMemberPhoto1.Size = New System.Drawing.Size(192, 128)
        Me.UcMemberPhoto1.TabIndex = 35
        '
        'frmAutoAttendCheck
        '
        Me.AcceptButton = Nothing
        Me.CancelButton = Nothing
        Me.ClientSize = New System.Drawing.Size(936, 688)
        Me.Controls.Add(Me.RiverPanel2)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.lvAttendList)
        Me.DoubleBuffered = True
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(608, 582)
        Me.Name = "frmAutoAttendCheck"
        Me.Text = "출석 체크"
        Me.TopMost = True
        Me.Controls.SetChildIndex(Me.lvAttendList, 0)
        Me.Controls.SetChildIndex(Me.Panel4, 0)
        Me.Controls.SetChildIndex(Me.RiverPanel2, 0)
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.Controls.SetChildIndex(Me.btnOk, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.pnlMain.ResumeLayout(False)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.RiverPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label14 As Label
    Friend WithEvents lvAttendList As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents ColumnHeader6 As ColumnHeader
    Friend WithEvents txtMessage As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents txtInCount As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents txtOutCount As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents SerialPort1 As IO.Ports.SerialPort
    Friend WithEvents SerialPort2 As IO.Ports.SerialPort
    Friend WithEvents txtCardNumber As Label
    Friend WithEvents RcDottedLine1 As RiverControl.rcDottedLine
    Friend WithEvents btnConfig As Label
    Friend WithEvents RiverPanel2 As RiverControl.RiverPanel
    Friend WithEvents Label30 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtMemberMobile As Label
    Friend WithEvents txtNickname As Label
    Friend WithEvents txtMemberName As Label
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents ColumnHeader7 As ColumnHeader
    Friend WithEvents ColumnHeader8 As ColumnHeader
    Friend WithEvents ColumnHeader9 As ColumnHeader
    Friend WithEvents Label20 As Label
    Friend WithEvents lblLockerInfo As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txtProgramName As Label
    Friend WithEvents txtBodyCheckDay As Label
    Friend WithEvents txtWearName As Label
    Friend WithEvents txtLockerName As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents txtMemberStatus As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents ColumnHeader10 As ColumnHeader
    Friend WithEvents UcMemberPhoto1 As ucMemberPhoto
End Class
