<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberModifyAll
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
        Me.cboMemberGroup = New RiverControl.RiverCombo()
        Me.chkMemberGroupTF = New RiverControl.rcCheckBox()
        Me.txtJobName = New RiverControl.RiverTextBox()
        Me.txtNickName = New RiverControl.RiverTextBox()
        Me.dtpRegDate = New System.Windows.Forms.DateTimePicker()
        Me.txtEtcInfo2 = New RiverControl.RiverTextBox()
        Me.txtEtcInfo1 = New RiverControl.RiverTextBox()
        Me.txtJobPart = New RiverControl.RiverTextBox()
        Me.txtCompanyTitle = New RiverControl.RiverTextBox()
        Me.chkNickNameTF = New RiverControl.rcCheckBox()
        Me.chkJobNameTF = New RiverControl.rcCheckBox()
        Me.chkCompanyTitleTF = New RiverControl.rcCheckBox()
        Me.chkJobPartTF = New RiverControl.rcCheckBox()
        Me.chkRegDateTF = New RiverControl.rcCheckBox()
        Me.chkEtcInfo1TF = New RiverControl.rcCheckBox()
        Me.chkEtcInfo2TF = New RiverControl.rcCheckBox()
        Me.chkGenderTF = New RiverControl.rcCheckBox()
        Me.chkUserNameTF = New RiverControl.rcCheckBox()
        Me.cboUserName = New RiverControl.RiverCombo()
        Me.cboAgeRange = New RiverControl.RiverCombo()
        Me.chkAgeRangeTF = New RiverControl.rcCheckBox()
        Me.rsGender = New RiverControl.rcSwitch()
        Me.cboAdverChannel = New RiverControl.RiverCombo()
        Me.cboRegReason = New RiverControl.RiverCombo()
        Me.dtpBodyCheckDay = New System.Windows.Forms.DateTimePicker()
        Me.chkBodyCheckDayTF = New RiverControl.rcCheckBox()
        Me.chkAdverChannelTF = New RiverControl.rcCheckBox()
        Me.chkRegReasonTF = New RiverControl.rcCheckBox()
        Me.RcCommentLabel1 = New RiverControl.rcCommentLabel()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(568, 320)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(472, 320)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.RcCommentLabel1)
        Me.pnlMain.Controls.Add(Me.chkRegReasonTF)
        Me.pnlMain.Controls.Add(Me.chkAdverChannelTF)
        Me.pnlMain.Controls.Add(Me.chkBodyCheckDayTF)
        Me.pnlMain.Controls.Add(Me.dtpBodyCheckDay)
        Me.pnlMain.Controls.Add(Me.cboAdverChannel)
        Me.pnlMain.Controls.Add(Me.cboRegReason)
        Me.pnlMain.Controls.Add(Me.rsGender)
        Me.pnlMain.Controls.Add(Me.chkAgeRangeTF)
        Me.pnlMain.Controls.Add(Me.cboAgeRange)
        Me.pnlMain.Controls.Add(Me.chkUserNameTF)
        Me.pnlMain.Controls.Add(Me.cboUserName)
        Me.pnlMain.Controls.Add(Me.chkGenderTF)
        Me.pnlMain.Controls.Add(Me.chkEtcInfo2TF)
        Me.pnlMain.Controls.Add(Me.chkEtcInfo1TF)
        Me.pnlMain.Controls.Add(Me.chkRegDateTF)
        Me.pnlMain.Controls.Add(Me.chkJobPartTF)
        Me.pnlMain.Controls.Add(Me.chkCompanyTitleTF)
        Me.pnlMain.Controls.Add(Me.chkJobNameTF)
        Me.pnlMain.Controls.Add(Me.chkNickNameTF)
        Me.pnlMain.Controls.Add(Me.dtpRegDate)
        Me.pnlMain.Controls.Add(Me.txtEtcInfo2)
        Me.pnlMain.Controls.Add(Me.txtEtcInfo1)
        Me.pnlMain.Controls.Add(Me.txtJobPart)
        Me.pnlMain.Controls.Add(Me.txtCompanyTitle)
        Me.pnlMain.Controls.Add(Me.txtJobName)
        Me.pnlMain.Controls.Add(Me.txtNickName)
        Me.pnlMain.Controls.Add(Me.chkMemberGroupTF)
        Me.pnlMain.Controls.Add(Me.cboMemberGroup)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(648, 304)
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(392, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "회원 정보 일괄 수정"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMemberGroup
        '
        Me.cboMemberGroup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboMemberGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberGroup.Enabled = False
        Me.cboMemberGroup.fnSetDefaultTextColor = True
        Me.cboMemberGroup.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboMemberGroup.ItemHeight = 17
        Me.cboMemberGroup.Location = New System.Drawing.Point(112, 81)
        Me.cboMemberGroup.Name = "cboMemberGroup"
        Me.cboMemberGroup.Size = New System.Drawing.Size(176, 23)
        Me.cboMemberGroup.TabIndex = 3
        '
        'chkMemberGroupTF
        '
        Me.chkMemberGroupTF.AutoSize = True
        Me.chkMemberGroupTF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkMemberGroupTF.Checked = False
        Me.chkMemberGroupTF.EventEnabled = True
        Me.chkMemberGroupTF.fnGetText = "그룹"
        Me.chkMemberGroupTF.Location = New System.Drawing.Point(8, 80)
        Me.chkMemberGroupTF.Name = "chkMemberGroupTF"
        Me.chkMemberGroupTF.Size = New System.Drawing.Size(96, 24)
        Me.chkMemberGroupTF.TabIndex = 2
        '
        'txtJobName
        '
        Me.txtJobName.BackColor = System.Drawing.Color.White
        Me.txtJobName.Enabled = False
        Me.txtJobName.ForeColor = System.Drawing.Color.Black
        Me.txtJobName.Location = New System.Drawing.Point(464, 209)
        Me.txtJobName.MaxLength = 40
        Me.txtJobName.Name = "txtJobName"
        Me.txtJobName.SetBackColor = System.Drawing.Color.White
        Me.txtJobName.SetBackColorChange = True
        Me.txtJobName.SetEnterToTabTF = False
        Me.txtJobName.SetForeColor = System.Drawing.Color.Black
        Me.txtJobName.SetInputAutoComma = False
        Me.txtJobName.SetInputDecimalPoint = False
        Me.txtJobName.SetInputMinus = False
        Me.txtJobName.SetInputNumber = False
        Me.txtJobName.SetInputPlus = False
        Me.txtJobName.Size = New System.Drawing.Size(176, 23)
        Me.txtJobName.TabIndex = 25
        Me.txtJobName.TextDefault = ""
        '
        'txtNickName
        '
        Me.txtNickName.BackColor = System.Drawing.Color.White
        Me.txtNickName.Enabled = False
        Me.txtNickName.ForeColor = System.Drawing.Color.Black
        Me.txtNickName.Location = New System.Drawing.Point(112, 209)
        Me.txtNickName.MaxLength = 40
        Me.txtNickName.Name = "txtNickName"
        Me.txtNickName.SetBackColor = System.Drawing.Color.White
        Me.txtNickName.SetBackColorChange = True
        Me.txtNickName.SetEnterToTabTF = False
        Me.txtNickName.SetForeColor = System.Drawing.Color.Black
        Me.txtNickName.SetInputAutoComma = False
        Me.txtNickName.SetInputDecimalPoint = False
        Me.txtNickName.SetInputMinus = False
        Me.txtNickName.SetInputNumber = False
        Me.txtNickName.SetInputPlus = False
        Me.txtNickName.Size = New System.Drawing.Size(176, 23)
        Me.txtNickName.TabIndex = 11
        Me.txtNickName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNickName.TextDefault = ""
        '
        'dtpRegDate
        '
        Me.dtpRegDate.Enabled = False
        Me.dtpRegDate.Location = New System.Drawing.Point(464, 177)
        Me.dtpRegDate.Name = "dtpRegDate"
        Me.dtpRegDate.Size = New System.Drawing.Size(176, 23)
        Me.dtpRegDate.TabIndex = 23
        '
        'txtEtcInfo2
        '
        Me.txtEtcInfo2.BackColor = System.Drawing.Color.White
        Me.txtEtcInfo2.Enabled = False
        Me.txtEtcInfo2.ForeColor = System.Drawing.Color.Black
        Me.txtEtcInfo2.Location = New System.Drawing.Point(112, 273)
        Me.txtEtcInfo2.MaxLength = 40
        Me.txtEtcInfo2.Name = "txtEtcInfo2"
        Me.txtEtcInfo2.SetBackColor = System.Drawing.Color.White
        Me.txtEtcInfo2.SetBackColorChange = True
        Me.txtEtcInfo2.SetEnterToTabTF = False
        Me.txtEtcInfo2.SetForeColor = System.Drawing.Color.Black
        Me.txtEtcInfo2.SetInputAutoComma = False
        Me.txtEtcInfo2.SetInputDecimalPoint = False
        Me.txtEtcInfo2.SetInputMinus = False
        Me.txtEtcInfo2.SetInputNumber = False
        Me.txtEtcInfo2.SetInputPlus = False
        Me.txtEtcInfo2.Size = New System.Drawing.Size(176, 23)
        Me.txtEtcInfo2.TabIndex = 15
        Me.txtEtcInfo2.TextDefault = ""
        '
        'txtEtcInfo1
        '
        Me.txtEtcInfo1.BackColor = System.Drawing.Color.White
        Me.txtEtcInfo1.Enabled = False
        Me.txtEtcInfo1.ForeColor = System.Drawing.Color.Black
        Me.txtEtcInfo1.Location = New System.Drawing.Point(112, 241)
        Me.txtEtcInfo1.MaxLength = 40
        Me.txtEtcInfo1.Name = "txtEtcInfo1"
        Me.txtEtcInfo1.SetBackColor = System.Drawing.Color.White
        Me.txtEtcInfo1.SetBackColorChange = True
        Me.txtEtcInfo1.SetEnterToTabTF = False
        Me.txtEtcInfo1.SetForeColor = System.Drawing.Color.Black
        Me.txtEtcInfo1.SetInputAutoComma = False
        Me.txtEtcInfo1.SetInputDecimalPoint = False
        Me.txtEtcInfo1.SetInputMinus = False
        Me.txtEtcInfo1.SetInputNumber = False
        Me.txtEtcInfo1.SetInputPlus = False
        Me.txtEtcInfo1.Size = New System.Drawing.Size(176, 23)
        Me.txtEtcInfo1.TabIndex = 13
        Me.txtEtcInfo1.TextDefault = ""
        '
        'txtJobPart
        '
        Me.txtJobPart.BackColor = System.Drawing.Color.White
        Me.txtJobPart.Enabled = False
        Me.txtJobPart.ForeColor = System.Drawing.Color.Black
        Me.txtJobPart.Location = New System.Drawing.Point(464, 273)
        Me.txtJobPart.MaxLength = 40
        Me.txtJobPart.Name = "txtJobPart"
        Me.txtJobPart.SetBackColor = System.Drawing.Color.White
        Me.txtJobPart.SetBackColorChange = True
        Me.txtJobPart.SetEnterToTabTF = False
        Me.txtJobPart.SetForeColor = System.Drawing.Color.Black
        Me.txtJobPart.SetInputAutoComma = False
        Me.txtJobPart.SetInputDecimalPoint = False
        Me.txtJobPart.SetInputMinus = False
        Me.txtJobPart.SetInputNumber = False
        Me.txtJobPart.SetInputPlus = False
        Me.txtJobPart.Size = New System.Drawing.Size(176, 23)
        Me.txtJobPart.TabIndex = 29
        Me.txtJobPart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtJobPart.TextDefault = ""
        '
        'txtCompanyTitle
        '
        Me.txtCompanyTitle.BackColor = System.Drawing.Color.White
        Me.txtCompanyTitle.Enabled = False
        Me.txtCompanyTitle.ForeColor = System.Drawing.Color.Black
        Me.txtCompanyTitle.Location = New System.Drawing.Point(464, 241)
        Me.txtCompanyTitle.MaxLength = 40
        Me.txtCompanyTitle.Name = "txtCompanyTitle"
        Me.txtCompanyTitle.SetBackColor = System.Drawing.Color.White
        Me.txtCompanyTitle.SetBackColorChange = True
        Me.txtCompanyTitle.SetEnterToTabTF = False
        Me.txtCompanyTitle.SetForeColor = System.Drawing.Color.Black
        Me.txtCompanyTitle.SetInputAutoComma = False
        Me.txtCompanyTitle.SetInputDecimalPoint = False
        Me.txtCompanyTitle.SetInputMinus = False
        Me.txtCompanyTitle.SetInputNumber = False
        Me.txtCompanyTitle.SetInputPlus = False
        Me.txtCompanyTitle.Size = New System.Drawing.Size(176, 23)
        Me.txtCompanyTitle.TabIndex = 27
        Me.txtCompanyTitle.TextDefault = ""
        '
        'chkNickNameTF
        '
        Me.chkNickNameTF.AutoSize = True
        Me.chkNickNameTF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkNickNameTF.Checked = False
        Me.chkNickNameTF.EventEnabled = True
        Me.chkNickNameTF.fnGetText = "별명"
        Me.chkNickNameTF.Location = New System.Drawing.Point(8, 208)
        Me.chkNickNameTF.Name = "chkNickNameTF"
        Me.chkNickNameTF.Size = New System.Drawing.Size(96, 24)
        Me.chkNickNameTF.TabIndex = 10
        '
        'chkJobNameTF
        '
        Me.chkJobNameTF.AutoSize = True
        Me.chkJobNameTF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkJobNameTF.Checked = False
        Me.chkJobNameTF.EventEnabled = True
        Me.chkJobNameTF.fnGetText = "직업"
        Me.chkJobNameTF.Location = New System.Drawing.Point(360, 208)
        Me.chkJobNameTF.Name = "chkJobNameTF"
        Me.chkJobNameTF.Size = New System.Drawing.Size(96, 24)
        Me.chkJobNameTF.TabIndex = 24
        '
        'chkCompanyTitleTF
        '
        Me.chkCompanyTitleTF.AutoSize = True
        Me.chkCompanyTitleTF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkCompanyTitleTF.Checked = False
        Me.chkCompanyTitleTF.EventEnabled = True
        Me.chkCompanyTitleTF.fnGetText = "직장"
        Me.chkCompanyTitleTF.Location = New System.Drawing.Point(360, 240)
        Me.chkCompanyTitleTF.Name = "chkCompanyTitleTF"
        Me.chkCompanyTitleTF.Size = New System.Drawing.Size(96, 24)
        Me.chkCompanyTitleTF.TabIndex = 26
        '
        'chkJobPartTF
        '
        Me.chkJobPartTF.AutoSize = True
        Me.chkJobPartTF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkJobPartTF.Checked = False
        Me.chkJobPartTF.EventEnabled = True
        Me.chkJobPartTF.fnGetText = "부서"
        Me.chkJobPartTF.Location = New System.Drawing.Point(360, 272)
        Me.chkJobPartTF.Name = "chkJobPartTF"
        Me.chkJobPartTF.Size = New System.Drawing.Size(96, 24)
        Me.chkJobPartTF.TabIndex = 28
        '
        'chkRegDateTF
        '
        Me.chkRegDateTF.AutoSize = True
        Me.chkRegDateTF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkRegDateTF.Checked = False
        Me.chkRegDateTF.EventEnabled = True
        Me.chkRegDateTF.fnGetText = "등록 일자"
        Me.chkRegDateTF.Location = New System.Drawing.Point(360, 176)
        Me.chkRegDateTF.Name = "chkRegDateTF"
        Me.chkRegDateTF.Size = New System.Drawing.Size(96, 24)
        Me.chkRegDateTF.TabIndex = 22
        '
        'chkEtcInfo1TF
        '
        Me.chkEtcInfo1TF.AutoSize = True
        Me.chkEtcInfo1TF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkEtcInfo1TF.Checked = False
        Me.chkEtcInfo1TF.EventEnabled = True
        Me.chkEtcInfo1TF.fnGetText = "기타1"
        Me.chkEtcInfo1TF.Location = New System.Drawing.Point(8, 240)
        Me.chkEtcInfo1TF.Name = "chkEtcInfo1TF"
        Me.chkEtcInfo1TF.Size = New System.Drawing.Size(96, 24)
        Me.chkEtcInfo1TF.TabIndex = 12
        '
        'chkEtcInfo2TF
        '
        Me.chkEtcInfo2TF.AutoSize = True
        Me.chkEtcInfo2TF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkEtcInfo2TF.Checked = False
        Me.chkEtcInfo2TF.EventEnabled = True
        Me.chkEtcInfo2TF.fnGetText = "기타2"
        Me.chkEtcInfo2TF.Location = New System.Drawing.Point(8, 272)
        Me.chkEtcInfo2TF.Name = "chkEtcInfo2TF"
        Me.chkEtcInfo2TF.Size = New System.Drawing.Size(96, 24)
        Me.chkEtcInfo2TF.TabIndex = 14
        '
        'chkGenderTF
        '
        Me.chkGenderTF.AutoSize = True
        Me.chkGenderTF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkGenderTF.Checked = False
        Me.chkGenderTF.EventEnabled = True
        Me.chkGenderTF.fnGetText = "성별"
        Me.chkGenderTF.Location = New System.Drawing.Point(8, 144)
        Me.chkGenderTF.Name = "chkGenderTF"
        Me.chkGenderTF.Size = New System.Drawing.Size(96, 24)
        Me.chkGenderTF.TabIndex = 6
        '
        'chkUserNameTF
        '
        Me.chkUserNameTF.AutoSize = True
        Me.chkUserNameTF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkUserNameTF.Checked = False
        Me.chkUserNameTF.EventEnabled = True
        Me.chkUserNameTF.fnGetText = "코치"
        Me.chkUserNameTF.Location = New System.Drawing.Point(8, 112)
        Me.chkUserNameTF.Name = "chkUserNameTF"
        Me.chkUserNameTF.Size = New System.Drawing.Size(96, 24)
        Me.chkUserNameTF.TabIndex = 4
        '
        'cboUserName
        '
        Me.cboUserName.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboUserName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUserName.Enabled = False
        Me.cboUserName.fnSetDefaultTextColor = True
        Me.cboUserName.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboUserName.ItemHeight = 17
        Me.cboUserName.Location = New System.Drawing.Point(112, 113)
        Me.cboUserName.Name = "cboUserName"
        Me.cboUserName.Size = New System.Drawing.Size(176, 23)
        Me.cboUserName.TabIndex = 5
        '
        'cboAgeRange
        '
        Me.cboAgeRange.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboAgeRange.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAgeRange.fnSetDefaultTextColor = True
        Me.cboAgeRange.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboAgeRange.ItemHeight = 17
        Me.cboAgeRange.Location = New System.Drawing.Point(112, 177)
        Me.cboAgeRange.Name = "cboAgeRange"
        Me.cboAgeRange.Size = New System.Drawing.Size(104, 23)
        Me.cboAgeRange.TabIndex = 9
        '
        'chkAgeRangeTF
        '
        Me.chkAgeRangeTF.AutoSize = True
        Me.chkAgeRangeTF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkAgeRangeTF.Checked = False
        Me.chkAgeRangeTF.EventEnabled = True
        Me.chkAgeRangeTF.fnGetText = "연령대"
        Me.chkAgeRangeTF.Location = New System.Drawing.Point(8, 176)
        Me.chkAgeRangeTF.Name = "chkAgeRangeTF"
        Me.chkAgeRangeTF.Size = New System.Drawing.Size(96, 24)
        Me.chkAgeRangeTF.TabIndex = 8
        '
        'rsGender
        '
        Me.rsGender.BackColor = System.Drawing.Color.Transparent
        Me.rsGender.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.rsGender.Checked = True
        Me.rsGender.fnChecked = True
        Me.rsGender.fnSetOffText = "여"
        Me.rsGender.fnSetOnText = "남"
        Me.rsGender.Location = New System.Drawing.Point(112, 144)
        Me.rsGender.Name = "rsGender"
        Me.rsGender.Size = New System.Drawing.Size(104, 24)
        Me.rsGender.TabIndex = 7
        '
        'cboAdverChannel
        '
        Me.cboAdverChannel.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboAdverChannel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAdverChannel.fnSetDefaultTextColor = True
        Me.cboAdverChannel.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboAdverChannel.ItemHeight = 17
        Me.cboAdverChannel.Location = New System.Drawing.Point(464, 113)
        Me.cboAdverChannel.Name = "cboAdverChannel"
        Me.cboAdverChannel.Size = New System.Drawing.Size(176, 23)
        Me.cboAdverChannel.TabIndex = 19
        '
        'cboRegReason
        '
        Me.cboRegReason.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboRegReason.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRegReason.fnSetDefaultTextColor = True
        Me.cboRegReason.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboRegReason.ItemHeight = 17
        Me.cboRegReason.Location = New System.Drawing.Point(464, 81)
        Me.cboRegReason.Name = "cboRegReason"
        Me.cboRegReason.Size = New System.Drawing.Size(176, 23)
        Me.cboRegReason.TabIndex = 17
        '
        'dtpBodyCheckDay
        '
        Me.dtpBodyCheckDay.Enabled = False
        Me.dtpBodyCheckDay.Location = New System.Drawing.Point(464, 145)
        Me.dtpBodyCheckDay.Name = "dtpBodyCheckDay"
        Me.dtpBodyCheckDay.Size = New System.Drawing.Size(176, 23)
        Me.dtpBodyCheckDay.TabIndex = 21
        '
        'chkBodyCheckDayTF
        '
        Me.chkBodyCheckDayTF.AutoSize = True
        Me.chkBodyCheckDayTF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkBodyCheckDayTF.Checked = False
        Me.chkBodyCheckDayTF.EventEnabled = True
        Me.chkBodyCheckDayTF.fnGetText = "체력 측정일"
        Me.chkBodyCheckDayTF.Location = New System.Drawing.Point(360, 144)
        Me.chkBodyCheckDayTF.Name = "chkBodyCheckDayTF"
        Me.chkBodyCheckDayTF.Size = New System.Drawing.Size(96, 24)
        Me.chkBodyCheckDayTF.TabIndex = 20
        '
        'chkAdverChannelTF
        '
        Me.chkAdverChannelTF.AutoSize = True
        Me.chkAdverChannelTF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkAdverChannelTF.Checked = False
        Me.chkAdverChannelTF.EventEnabled = True
        Me.chkAdverChannelTF.fnGetText = "유입 경로"
        Me.chkAdverChannelTF.Location = New System.Drawing.Point(360, 112)
        Me.chkAdverChannelTF.Name = "chkAdverChannelTF"
        Me.chkAdverChannelTF.Size = New System.Drawing.Size(96, 24)
        Me.chkAdverChannelTF.TabIndex = 18
        '
        'chkRegReasonTF
        '
        Me.chkRegReasonTF.AutoSize = True
        Me.chkRegReasonTF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkRegReasonTF.Checked = False
        Me.chkRegReasonTF.EventEnabled = True
        Me.chkRegReasonTF.fnGetText = "운동 목적"
        Me.chkRegReasonTF.Location = New System.Drawing.Point(360, 80)
        Me.chkRegReasonTF.Name = "chkRegReasonTF"
        Me.chkRegReasonTF.Size = New System.Drawing.Size(96, 24)
        Me.chkRegReasonTF.TabIndex = 16
        '
        'RcCommentLabel1
        '
        Me.RcCommentLabel1.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel1.fnSetText = "수정을 원하는 항목을 체크한 후 수정할 데이터를 입력하여 주세요."
        Me.RcCommentLabel1.Location = New System.Drawing.Point(8, 40)
        Me.RcCommentLabel1.Name = "RcCommentLabel1"
        Me.RcCommentLabel1.Size = New System.Drawing.Size(632, 24)
        Me.RcCommentLabel1.TabIndex = 30
        '
        'frmMemberModifyAll
        '
        Me.ClientSize = New System.Drawing.Size(664, 352)
        Me.DoubleBuffered = True
        Me.Name = "frmMemberModifyAll"
        Me.Text = "회원 정보 일괄 수정"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents chkMemberGroupTF As RiverControl.rcCheckBox
    Friend WithEvents cboMemberGroup As RiverControl.RiverCombo
    Friend WithEvents txtJobName As RiverControl.RiverTextBox
    Friend WithEvents txtNickName As RiverControl.RiverTextBox
    Friend WithEvents chkEtcInfo2TF As RiverControl.rcCheckBox
    Friend WithEvents chkEtcInfo1TF As RiverControl.rcCheckBox
    Friend WithEvents chkRegDateTF As RiverControl.rcCheckBox
    Friend WithEvents chkJobPartTF As RiverControl.rcCheckBox
    Friend WithEvents chkCompanyTitleTF As RiverControl.rcCheckBox
    Friend WithEvents chkJobNameTF As RiverControl.rcCheckBox
    Friend WithEvents chkNickNameTF As RiverControl.rcCheckBox
    Friend WithEvents dtpRegDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtEtcInfo2 As RiverControl.RiverTextBox
    Friend WithEvents txtEtcInfo1 As RiverControl.RiverTextBox
    Friend WithEvents txtJobPart As RiverControl.RiverTextBox
    Friend WithEvents txtCompanyTitle As RiverControl.RiverTextBox
    Friend WithEvents chkGenderTF As RiverControl.rcCheckBox
    Friend WithEvents chkUserNameTF As RiverControl.rcCheckBox
    Friend WithEvents cboUserName As RiverControl.RiverCombo
    Friend WithEvents chkAgeRangeTF As RiverControl.rcCheckBox
    Friend WithEvents cboAgeRange As RiverControl.RiverCombo
    Friend WithEvents rsGender As RiverControl.rcSwitch
    Friend WithEvents cboAdverChannel As RiverControl.RiverCombo
    Friend WithEvents cboRegReason As RiverControl.RiverCombo
    Friend WithEvents dtpBodyCheckDay As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkRegReasonTF As RiverControl.rcCheckBox
    Friend WithEvents chkAdverChannelTF As RiverControl.rcCheckBox
    Friend WithEvents chkBodyCheckDayTF As RiverControl.rcCheckBox
    Friend WithEvents RcCommentLabel1 As RiverControl.rcCommentLabel
End Class
