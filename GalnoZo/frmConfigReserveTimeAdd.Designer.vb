<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigReserveTimeAdd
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
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtMessage = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbReserveEndMinute = New System.Windows.Forms.ListBox()
        Me.lbReserveEndHour = New System.Windows.Forms.ListBox()
        Me.lbReserveTimeMinute = New System.Windows.Forms.ListBox()
        Me.lbReserveTimeHour = New System.Windows.Forms.ListBox()
        Me.lblReserveTimeTindle = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboReserveRoom = New RiverControl.RiverCombo()
        Me.cboReserveUserName = New RiverControl.RiverCombo()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtGuestCount = New RiverControl.RiverTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkSunTF = New RiverControl.rcCheckBox()
        Me.chkMonTF = New RiverControl.rcCheckBox()
        Me.chkTueTF = New RiverControl.rcCheckBox()
        Me.chkWedTF = New RiverControl.rcCheckBox()
        Me.chkThuTF = New RiverControl.rcCheckBox()
        Me.chkFriTF = New RiverControl.rcCheckBox()
        Me.chkSatTF = New RiverControl.rcCheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkUseTF = New RiverControl.rcCheckBox()
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker()
        Me.chkUnlimitTF = New RiverControl.rcCheckBox()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(464, 464)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(368, 464)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.chkUnlimitTF)
        Me.pnlMain.Controls.Add(Me.dtpEndDate)
        Me.pnlMain.Controls.Add(Me.Label7)
        Me.pnlMain.Controls.Add(Me.dtpStartDate)
        Me.pnlMain.Controls.Add(Me.Label6)
        Me.pnlMain.Controls.Add(Me.chkUseTF)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.chkSatTF)
        Me.pnlMain.Controls.Add(Me.chkFriTF)
        Me.pnlMain.Controls.Add(Me.chkThuTF)
        Me.pnlMain.Controls.Add(Me.chkWedTF)
        Me.pnlMain.Controls.Add(Me.chkTueTF)
        Me.pnlMain.Controls.Add(Me.chkMonTF)
        Me.pnlMain.Controls.Add(Me.chkSunTF)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.txtGuestCount)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.cboReserveUserName)
        Me.pnlMain.Controls.Add(Me.Label11)
        Me.pnlMain.Controls.Add(Me.cboReserveRoom)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.lbReserveEndMinute)
        Me.pnlMain.Controls.Add(Me.lbReserveEndHour)
        Me.pnlMain.Controls.Add(Me.lbReserveTimeMinute)
        Me.pnlMain.Controls.Add(Me.lbReserveTimeHour)
        Me.pnlMain.Controls.Add(Me.lblReserveTimeTindle)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.txtMessage)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(544, 448)
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(384, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "예약 시간 등록"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Transparent
        Me.txtMessage.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMessage.ForeColor = System.Drawing.Color.DimGray
        Me.txtMessage.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMessage.Location = New System.Drawing.Point(8, 32)
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(456, 24)
        Me.txtMessage.TabIndex = 1
        Me.txtMessage.Text = "예약제로 운영할 경우 시간표를 만들어 예약 등록을 할 수 있습니다."
        Me.txtMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "시간"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbReserveEndMinute
        '
        Me.lbReserveEndMinute.FormattingEnabled = True
        Me.lbReserveEndMinute.IntegralHeight = False
        Me.lbReserveEndMinute.ItemHeight = 15
        Me.lbReserveEndMinute.Location = New System.Drawing.Point(384, 96)
        Me.lbReserveEndMinute.Name = "lbReserveEndMinute"
        Me.lbReserveEndMinute.ScrollAlwaysVisible = True
        Me.lbReserveEndMinute.Size = New System.Drawing.Size(72, 184)
        Me.lbReserveEndMinute.TabIndex = 11
        '
        'lbReserveEndHour
        '
        Me.lbReserveEndHour.FormattingEnabled = True
        Me.lbReserveEndHour.IntegralHeight = False
        Me.lbReserveEndHour.ItemHeight = 15
        Me.lbReserveEndHour.Location = New System.Drawing.Point(312, 96)
        Me.lbReserveEndHour.Name = "lbReserveEndHour"
        Me.lbReserveEndHour.ScrollAlwaysVisible = True
        Me.lbReserveEndHour.Size = New System.Drawing.Size(73, 184)
        Me.lbReserveEndHour.TabIndex = 10
        '
        'lbReserveTimeMinute
        '
        Me.lbReserveTimeMinute.FormattingEnabled = True
        Me.lbReserveTimeMinute.IntegralHeight = False
        Me.lbReserveTimeMinute.ItemHeight = 15
        Me.lbReserveTimeMinute.Location = New System.Drawing.Point(192, 96)
        Me.lbReserveTimeMinute.Name = "lbReserveTimeMinute"
        Me.lbReserveTimeMinute.ScrollAlwaysVisible = True
        Me.lbReserveTimeMinute.Size = New System.Drawing.Size(72, 184)
        Me.lbReserveTimeMinute.TabIndex = 8
        '
        'lbReserveTimeHour
        '
        Me.lbReserveTimeHour.FormattingEnabled = True
        Me.lbReserveTimeHour.IntegralHeight = False
        Me.lbReserveTimeHour.ItemHeight = 15
        Me.lbReserveTimeHour.Location = New System.Drawing.Point(120, 96)
        Me.lbReserveTimeHour.Name = "lbReserveTimeHour"
        Me.lbReserveTimeHour.ScrollAlwaysVisible = True
        Me.lbReserveTimeHour.Size = New System.Drawing.Size(73, 184)
        Me.lbReserveTimeHour.TabIndex = 7
        '
        'lblReserveTimeTindle
        '
        Me.lblReserveTimeTindle.BackColor = System.Drawing.Color.Transparent
        Me.lblReserveTimeTindle.ForeColor = System.Drawing.Color.DimGray
        Me.lblReserveTimeTindle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblReserveTimeTindle.Location = New System.Drawing.Point(272, 96)
        Me.lblReserveTimeTindle.Name = "lblReserveTimeTindle"
        Me.lblReserveTimeTindle.Size = New System.Drawing.Size(32, 23)
        Me.lblReserveTimeTindle.TabIndex = 9
        Me.lblReserveTimeTindle.Text = "~"
        Me.lblReserveTimeTindle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 288)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "호실"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboReserveRoom
        '
        Me.cboReserveRoom.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboReserveRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboReserveRoom.fnSetDefaultTextColor = True
        Me.cboReserveRoom.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboReserveRoom.ItemHeight = 17
        Me.cboReserveRoom.Location = New System.Drawing.Point(120, 289)
        Me.cboReserveRoom.Name = "cboReserveRoom"
        Me.cboReserveRoom.Size = New System.Drawing.Size(144, 23)
        Me.cboReserveRoom.TabIndex = 13
        '
        'cboReserveUserName
        '
        Me.cboReserveUserName.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboReserveUserName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboReserveUserName.fnSetDefaultTextColor = True
        Me.cboReserveUserName.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboReserveUserName.ItemHeight = 17
        Me.cboReserveUserName.Location = New System.Drawing.Point(120, 321)
        Me.cboReserveUserName.Name = "cboReserveUserName"
        Me.cboReserveUserName.Size = New System.Drawing.Size(144, 23)
        Me.cboReserveUserName.TabIndex = 15
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Location = New System.Drawing.Point(8, 320)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 24)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "코치"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGuestCount
        '
        Me.txtGuestCount.BackColor = System.Drawing.Color.White
        Me.txtGuestCount.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.txtGuestCount.ForeColor = System.Drawing.Color.Black
        Me.txtGuestCount.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGuestCount.Location = New System.Drawing.Point(120, 353)
        Me.txtGuestCount.MaxLength = 4
        Me.txtGuestCount.Name = "txtGuestCount"
        Me.txtGuestCount.SetBackColor = System.Drawing.Color.White
        Me.txtGuestCount.SetBackColorChange = True
        Me.txtGuestCount.SetEnterToTabTF = False
        Me.txtGuestCount.SetForeColor = System.Drawing.Color.Black
        Me.txtGuestCount.SetInputAutoComma = True
        Me.txtGuestCount.SetInputDecimalPoint = False
        Me.txtGuestCount.SetInputMinus = False
        Me.txtGuestCount.SetInputNumber = True
        Me.txtGuestCount.SetInputPlus = False
        Me.txtGuestCount.Size = New System.Drawing.Size(144, 23)
        Me.txtGuestCount.TabIndex = 17
        Me.txtGuestCount.Text = "20"
        Me.txtGuestCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGuestCount.TextDefault = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 352)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "제한 인원"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 384)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "적용 요일"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkSunTF
        '
        Me.chkSunTF.BackColor = System.Drawing.Color.Transparent
        Me.chkSunTF.Checked = False
        Me.chkSunTF.EventEnabled = True
        Me.chkSunTF.fnGetText = "일"
        Me.chkSunTF.ForeColor = System.Drawing.Color.OrangeRed
        Me.chkSunTF.Location = New System.Drawing.Point(120, 384)
        Me.chkSunTF.Name = "chkSunTF"
        Me.chkSunTF.Size = New System.Drawing.Size(48, 24)
        Me.chkSunTF.TabIndex = 19
        Me.chkSunTF.TabStop = False
        '
        'chkMonTF
        '
        Me.chkMonTF.BackColor = System.Drawing.Color.Transparent
        Me.chkMonTF.Checked = True
        Me.chkMonTF.EventEnabled = True
        Me.chkMonTF.fnGetText = "월"
        Me.chkMonTF.Location = New System.Drawing.Point(176, 384)
        Me.chkMonTF.Name = "chkMonTF"
        Me.chkMonTF.Size = New System.Drawing.Size(48, 24)
        Me.chkMonTF.TabIndex = 20
        Me.chkMonTF.TabStop = False
        '
        'chkTueTF
        '
        Me.chkTueTF.BackColor = System.Drawing.Color.Transparent
        Me.chkTueTF.Checked = True
        Me.chkTueTF.EventEnabled = True
        Me.chkTueTF.fnGetText = "화"
        Me.chkTueTF.Location = New System.Drawing.Point(232, 384)
        Me.chkTueTF.Name = "chkTueTF"
        Me.chkTueTF.Size = New System.Drawing.Size(48, 24)
        Me.chkTueTF.TabIndex = 21
        Me.chkTueTF.TabStop = False
        '
        'chkWedTF
        '
        Me.chkWedTF.BackColor = System.Drawing.Color.Transparent
        Me.chkWedTF.Checked = True
        Me.chkWedTF.EventEnabled = True
        Me.chkWedTF.fnGetText = "수"
        Me.chkWedTF.Location = New System.Drawing.Point(288, 384)
        Me.chkWedTF.Name = "chkWedTF"
        Me.chkWedTF.Size = New System.Drawing.Size(48, 24)
        Me.chkWedTF.TabIndex = 22
        Me.chkWedTF.TabStop = False
        '
        'chkThuTF
        '
        Me.chkThuTF.BackColor = System.Drawing.Color.Transparent
        Me.chkThuTF.Checked = True
        Me.chkThuTF.EventEnabled = True
        Me.chkThuTF.fnGetText = "목"
        Me.chkThuTF.Location = New System.Drawing.Point(344, 384)
        Me.chkThuTF.Name = "chkThuTF"
        Me.chkThuTF.Size = New System.Drawing.Size(48, 24)
        Me.chkThuTF.TabIndex = 23
        Me.chkThuTF.TabStop = False
        '
        'chkFriTF
        '
        Me.chkFriTF.BackColor = System.Drawing.Color.Transparent
        Me.chkFriTF.Checked = True
        Me.chkFriTF.EventEnabled = True
        Me.chkFriTF.fnGetText = "금"
        Me.chkFriTF.Location = New System.Drawing.Point(400, 384)
        Me.chkFriTF.Name = "chkFriTF"
        Me.chkFriTF.Size = New System.Drawing.Size(48, 24)
        Me.chkFriTF.TabIndex = 24
        Me.chkFriTF.TabStop = False
        '
        'chkSatTF
        '
        Me.chkSatTF.BackColor = System.Drawing.Color.Transparent
        Me.chkSatTF.Checked = False
        Me.chkSatTF.EventEnabled = True
        Me.chkSatTF.fnGetText = "토"
        Me.chkSatTF.ForeColor = System.Drawing.Color.DodgerBlue
        Me.chkSatTF.Location = New System.Drawing.Point(456, 384)
        Me.chkSatTF.Name = "chkSatTF"
        Me.chkSatTF.Size = New System.Drawing.Size(48, 24)
        Me.chkSatTF.TabIndex = 25
        Me.chkSatTF.TabStop = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 416)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "사용"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkUseTF
        '
        Me.chkUseTF.BackColor = System.Drawing.Color.Transparent
        Me.chkUseTF.Checked = True
        Me.chkUseTF.EventEnabled = True
        Me.chkUseTF.fnGetText = "사용"
        Me.chkUseTF.Location = New System.Drawing.Point(120, 416)
        Me.chkUseTF.Name = "chkUseTF"
        Me.chkUseTF.Size = New System.Drawing.Size(120, 24)
        Me.chkUseTF.TabIndex = 27
        '
        'dtpStartDate
        '
        Me.dtpStartDate.CustomFormat = "yyyy-MM-dd"
        Me.dtpStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStartDate.Location = New System.Drawing.Point(120, 65)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(144, 23)
        Me.dtpStartDate.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(8, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 24)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "운영 기간"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(272, 65)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 23)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "~"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtpEndDate
        '
        Me.dtpEndDate.CustomFormat = "yyyy-MM-dd"
        Me.dtpEndDate.Enabled = False
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEndDate.Location = New System.Drawing.Point(312, 65)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(144, 23)
        Me.dtpEndDate.TabIndex = 5
        '
        'chkUnlimitTF
        '
        Me.chkUnlimitTF.BackColor = System.Drawing.Color.Transparent
        Me.chkUnlimitTF.Checked = True
        Me.chkUnlimitTF.EventEnabled = True
        Me.chkUnlimitTF.fnGetText = "무기한"
        Me.chkUnlimitTF.Location = New System.Drawing.Point(464, 64)
        Me.chkUnlimitTF.Name = "chkUnlimitTF"
        Me.chkUnlimitTF.Size = New System.Drawing.Size(72, 24)
        Me.chkUnlimitTF.TabIndex = 28
        '
        'frmConfigReserveTimeAdd
        '
        Me.ClientSize = New System.Drawing.Size(560, 496)
        Me.DoubleBuffered = True
        Me.Name = "frmConfigReserveTimeAdd"
        Me.Text = "예약 시간 등록"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkUseTF As RiverControl.rcCheckBox
    Friend WithEvents Label5 As Label
    Friend WithEvents chkSatTF As RiverControl.rcCheckBox
    Friend WithEvents chkFriTF As RiverControl.rcCheckBox
    Friend WithEvents chkThuTF As RiverControl.rcCheckBox
    Friend WithEvents chkWedTF As RiverControl.rcCheckBox
    Friend WithEvents chkTueTF As RiverControl.rcCheckBox
    Friend WithEvents chkMonTF As RiverControl.rcCheckBox
    Friend WithEvents chkSunTF As RiverControl.rcCheckBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtGuestCount As RiverControl.RiverTextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents cboReserveUserName As RiverControl.RiverCombo
    Friend WithEvents Label11 As Label
    Friend WithEvents cboReserveRoom As RiverControl.RiverCombo
    Friend WithEvents Label1 As Label
    Friend WithEvents lbReserveEndMinute As ListBox
    Friend WithEvents lbReserveEndHour As ListBox
    Friend WithEvents lbReserveTimeMinute As ListBox
    Friend WithEvents lbReserveTimeHour As ListBox
    Friend WithEvents lblReserveTimeTindle As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtMessage As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents dtpEndDate As DateTimePicker
    Friend WithEvents Label7 As Label
    Friend WithEvents dtpStartDate As DateTimePicker
    Friend WithEvents Label6 As Label
    Friend WithEvents chkUnlimitTF As RiverControl.rcCheckBox
End Class
