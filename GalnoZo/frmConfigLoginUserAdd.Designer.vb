<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmConfigLoginUserAdd
    Inherits frm00ShowDialog

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigLoginUserAdd))
        Me.RcPwdSafeGrade1 = New RiverControl.rcPwdSafeGrade()
        Me.txtLoginPwd = New RiverControl.RiverTextBox()
        Me.txtLoginPwd2 = New RiverControl.RiverTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtLoginId = New RiverControl.RiverTextBox()
        Me.txtLoginName = New RiverControl.RiverTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.rcNameModifyTF = New RiverControl.rcCheckBox()
        Me.chkUseTF = New RiverControl.rcCheckBox()
        Me.chkMobileTF = New RiverControl.rcCheckBox()
        Me.chkMemberListTF = New RiverControl.rcCheckBox()
        Me.chkMenuAttendTF = New RiverControl.rcCheckBox()
        Me.chkMenuPaymentTF = New RiverControl.rcCheckBox()
        Me.chkMenuStatusTF = New RiverControl.rcCheckBox()
        Me.chkPermitMemberAddTF = New RiverControl.rcCheckBox()
        Me.chkPermitMemberRemoveTF = New RiverControl.rcCheckBox()
        Me.chkExcelTF = New RiverControl.rcCheckBox()
        Me.chkSmsTF = New RiverControl.rcCheckBox()
        Me.chkPrintTF = New RiverControl.rcCheckBox()
        Me.chkMemberProgramTF = New RiverControl.rcCheckBox()
        Me.chkMemberPaymentTF = New RiverControl.rcCheckBox()
        Me.RcCommentLabel1 = New RiverControl.rcCommentLabel()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(496, 368)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(400, 368)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.RcCommentLabel1)
        Me.pnlMain.Controls.Add(Me.chkMemberPaymentTF)
        Me.pnlMain.Controls.Add(Me.chkMemberProgramTF)
        Me.pnlMain.Controls.Add(Me.chkPrintTF)
        Me.pnlMain.Controls.Add(Me.chkExcelTF)
        Me.pnlMain.Controls.Add(Me.chkSmsTF)
        Me.pnlMain.Controls.Add(Me.chkPermitMemberRemoveTF)
        Me.pnlMain.Controls.Add(Me.chkPermitMemberAddTF)
        Me.pnlMain.Controls.Add(Me.chkMenuStatusTF)
        Me.pnlMain.Controls.Add(Me.chkMenuPaymentTF)
        Me.pnlMain.Controls.Add(Me.chkMenuAttendTF)
        Me.pnlMain.Controls.Add(Me.chkMemberListTF)
        Me.pnlMain.Controls.Add(Me.chkMobileTF)
        Me.pnlMain.Controls.Add(Me.chkUseTF)
        Me.pnlMain.Controls.Add(Me.rcNameModifyTF)
        Me.pnlMain.Controls.Add(Me.Label9)
        Me.pnlMain.Controls.Add(Me.Label8)
        Me.pnlMain.Controls.Add(Me.Label6)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.RcDottedLine1)
        Me.pnlMain.Controls.Add(Me.txtLoginName)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.txtLoginId)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Controls.Add(Me.RcPwdSafeGrade1)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.txtLoginPwd2)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.txtLoginPwd)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Size = New System.Drawing.Size(576, 352)
        '
        'RcPwdSafeGrade1
        '
        Me.RcPwdSafeGrade1.BackColor = System.Drawing.Color.Transparent
        Me.RcPwdSafeGrade1.Location = New System.Drawing.Point(280, 72)
        Me.RcPwdSafeGrade1.Name = "RcPwdSafeGrade1"
        Me.RcPwdSafeGrade1.SetTextBox = Me.txtLoginPwd
        Me.RcPwdSafeGrade1.SetTextBoxPwd = Me.txtLoginPwd2
        Me.RcPwdSafeGrade1.Size = New System.Drawing.Size(160, 24)
        Me.RcPwdSafeGrade1.TabIndex = 6
        Me.RcPwdSafeGrade1.TabStop = False
        '
        'txtLoginPwd
        '
        Me.txtLoginPwd.BackColor = System.Drawing.Color.White
        Me.txtLoginPwd.ForeColor = System.Drawing.Color.Black
        Me.txtLoginPwd.Location = New System.Drawing.Point(120, 73)
        Me.txtLoginPwd.MaxLength = 16
        Me.txtLoginPwd.Name = "txtLoginPwd"
        Me.txtLoginPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtLoginPwd.SetBackColor = System.Drawing.Color.White
        Me.txtLoginPwd.SetBackColorChange = True
        Me.txtLoginPwd.SetEnterToTabTF = False
        Me.txtLoginPwd.SetForeColor = System.Drawing.Color.Black
        Me.txtLoginPwd.SetInputAutoComma = False
        Me.txtLoginPwd.SetInputDecimalPoint = False
        Me.txtLoginPwd.SetInputMinus = False
        Me.txtLoginPwd.SetInputNumber = False
        Me.txtLoginPwd.SetInputPlus = False
        Me.txtLoginPwd.Size = New System.Drawing.Size(152, 23)
        Me.txtLoginPwd.TabIndex = 5
        Me.txtLoginPwd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLoginPwd.TextDefault = ""
        '
        'txtLoginPwd2
        '
        Me.txtLoginPwd2.BackColor = System.Drawing.Color.White
        Me.txtLoginPwd2.ForeColor = System.Drawing.Color.Black
        Me.txtLoginPwd2.Location = New System.Drawing.Point(120, 105)
        Me.txtLoginPwd2.MaxLength = 16
        Me.txtLoginPwd2.Name = "txtLoginPwd2"
        Me.txtLoginPwd2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtLoginPwd2.SetBackColor = System.Drawing.Color.White
        Me.txtLoginPwd2.SetBackColorChange = True
        Me.txtLoginPwd2.SetEnterToTabTF = False
        Me.txtLoginPwd2.SetForeColor = System.Drawing.Color.Black
        Me.txtLoginPwd2.SetInputAutoComma = False
        Me.txtLoginPwd2.SetInputDecimalPoint = False
        Me.txtLoginPwd2.SetInputMinus = False
        Me.txtLoginPwd2.SetInputNumber = False
        Me.txtLoginPwd2.SetInputPlus = False
        Me.txtLoginPwd2.Size = New System.Drawing.Size(152, 23)
        Me.txtLoginPwd2.TabIndex = 8
        Me.txtLoginPwd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLoginPwd2.TextDefault = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "비밀번호 확인"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "비밀번호"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "아이디"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(384, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "코치 등록"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLoginId
        '
        Me.txtLoginId.BackColor = System.Drawing.Color.White
        Me.txtLoginId.ForeColor = System.Drawing.Color.Black
        Me.txtLoginId.Location = New System.Drawing.Point(120, 41)
        Me.txtLoginId.MaxLength = 10
        Me.txtLoginId.Name = "txtLoginId"
        Me.txtLoginId.SetBackColor = System.Drawing.Color.White
        Me.txtLoginId.SetBackColorChange = True
        Me.txtLoginId.SetEnterToTabTF = False
        Me.txtLoginId.SetForeColor = System.Drawing.Color.Black
        Me.txtLoginId.SetInputAutoComma = False
        Me.txtLoginId.SetInputDecimalPoint = False
        Me.txtLoginId.SetInputMinus = False
        Me.txtLoginId.SetInputNumber = False
        Me.txtLoginId.SetInputPlus = False
        Me.txtLoginId.Size = New System.Drawing.Size(152, 23)
        Me.txtLoginId.TabIndex = 2
        Me.txtLoginId.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLoginId.TextDefault = ""
        '
        'txtLoginName
        '
        Me.txtLoginName.BackColor = System.Drawing.Color.White
        Me.txtLoginName.ForeColor = System.Drawing.Color.Black
        Me.txtLoginName.Location = New System.Drawing.Point(120, 137)
        Me.txtLoginName.MaxLength = 10
        Me.txtLoginName.Name = "txtLoginName"
        Me.txtLoginName.SetBackColor = System.Drawing.Color.White
        Me.txtLoginName.SetBackColorChange = True
        Me.txtLoginName.SetEnterToTabTF = False
        Me.txtLoginName.SetForeColor = System.Drawing.Color.Black
        Me.txtLoginName.SetInputAutoComma = False
        Me.txtLoginName.SetInputDecimalPoint = False
        Me.txtLoginName.SetInputMinus = False
        Me.txtLoginName.SetInputNumber = False
        Me.txtLoginName.SetInputPlus = False
        Me.txtLoginName.Size = New System.Drawing.Size(152, 23)
        Me.txtLoginName.TabIndex = 10
        Me.txtLoginName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLoginName.TextDefault = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "이름"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcDottedLine1
        '
        Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine1.Location = New System.Drawing.Point(8, 168)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(560, 9)
        Me.RcDottedLine1.TabIndex = 12
        Me.RcDottedLine1.TabStop = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 192)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "사용"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(8, 224)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 24)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "메뉴"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(8, 288)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 24)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "권한"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(8, 320)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 24)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "기타"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rcNameModifyTF
        '
        Me.rcNameModifyTF.BackColor = System.Drawing.Color.Transparent
        Me.rcNameModifyTF.Checked = False
        Me.rcNameModifyTF.Enabled = False
        Me.rcNameModifyTF.EventEnabled = True
        Me.rcNameModifyTF.fnGetText = "기존 데이터 변경 반영"
        Me.rcNameModifyTF.Location = New System.Drawing.Point(280, 136)
        Me.rcNameModifyTF.Name = "rcNameModifyTF"
        Me.rcNameModifyTF.Size = New System.Drawing.Size(224, 24)
        Me.rcNameModifyTF.TabIndex = 11
        '
        'chkUseTF
        '
        Me.chkUseTF.BackColor = System.Drawing.Color.Transparent
        Me.chkUseTF.Checked = True
        Me.chkUseTF.EventEnabled = True
        Me.chkUseTF.fnGetText = "PC 로그인"
        Me.chkUseTF.Location = New System.Drawing.Point(120, 192)
        Me.chkUseTF.Name = "chkUseTF"
        Me.chkUseTF.Size = New System.Drawing.Size(112, 24)
        Me.chkUseTF.TabIndex = 14
        '
        'chkMobileTF
        '
        Me.chkMobileTF.BackColor = System.Drawing.Color.Transparent
        Me.chkMobileTF.Checked = True
        Me.chkMobileTF.EventEnabled = True
        Me.chkMobileTF.fnGetText = "모바일 로그인"
        Me.chkMobileTF.Location = New System.Drawing.Point(280, 192)
        Me.chkMobileTF.Name = "chkMobileTF"
        Me.chkMobileTF.Size = New System.Drawing.Size(112, 24)
        Me.chkMobileTF.TabIndex = 15
        '
        'chkMemberListTF
        '
        Me.chkMemberListTF.BackColor = System.Drawing.Color.Transparent
        Me.chkMemberListTF.Checked = False
        Me.chkMemberListTF.EventEnabled = True
        Me.chkMemberListTF.fnGetText = "전체 회원 조회"
        Me.chkMemberListTF.Location = New System.Drawing.Point(440, 192)
        Me.chkMemberListTF.Name = "chkMemberListTF"
        Me.chkMemberListTF.Size = New System.Drawing.Size(112, 24)
        Me.chkMemberListTF.TabIndex = 16
        '
        'chkMenuAttendTF
        '
        Me.chkMenuAttendTF.BackColor = System.Drawing.Color.Transparent
        Me.chkMenuAttendTF.Checked = True
        Me.chkMenuAttendTF.EventEnabled = True
        Me.chkMenuAttendTF.fnGetText = "출입"
        Me.chkMenuAttendTF.Location = New System.Drawing.Point(120, 256)
        Me.chkMenuAttendTF.Name = "chkMenuAttendTF"
        Me.chkMenuAttendTF.Size = New System.Drawing.Size(112, 24)
        Me.chkMenuAttendTF.TabIndex = 20
        '
        'chkMenuPaymentTF
        '
        Me.chkMenuPaymentTF.BackColor = System.Drawing.Color.Transparent
        Me.chkMenuPaymentTF.Checked = False
        Me.chkMenuPaymentTF.EventEnabled = True
        Me.chkMenuPaymentTF.fnGetText = "회계"
        Me.chkMenuPaymentTF.Location = New System.Drawing.Point(280, 256)
        Me.chkMenuPaymentTF.Name = "chkMenuPaymentTF"
        Me.chkMenuPaymentTF.Size = New System.Drawing.Size(112, 24)
        Me.chkMenuPaymentTF.TabIndex = 21
        '
        'chkMenuStatusTF
        '
        Me.chkMenuStatusTF.BackColor = System.Drawing.Color.Transparent
        Me.chkMenuStatusTF.Checked = False
        Me.chkMenuStatusTF.EventEnabled = True
        Me.chkMenuStatusTF.fnGetText = "통계"
        Me.chkMenuStatusTF.Location = New System.Drawing.Point(440, 256)
        Me.chkMenuStatusTF.Name = "chkMenuStatusTF"
        Me.chkMenuStatusTF.Size = New System.Drawing.Size(112, 24)
        Me.chkMenuStatusTF.TabIndex = 22
        '
        'chkPermitMemberAddTF
        '
        Me.chkPermitMemberAddTF.BackColor = System.Drawing.Color.Transparent
        Me.chkPermitMemberAddTF.Checked = True
        Me.chkPermitMemberAddTF.EventEnabled = True
        Me.chkPermitMemberAddTF.fnGetText = "회원 등록"
        Me.chkPermitMemberAddTF.Location = New System.Drawing.Point(120, 288)
        Me.chkPermitMemberAddTF.Name = "chkPermitMemberAddTF"
        Me.chkPermitMemberAddTF.Size = New System.Drawing.Size(112, 24)
        Me.chkPermitMemberAddTF.TabIndex = 24
        '
        'chkPermitMemberRemoveTF
        '
        Me.chkPermitMemberRemoveTF.BackColor = System.Drawing.Color.Transparent
        Me.chkPermitMemberRemoveTF.Checked = False
        Me.chkPermitMemberRemoveTF.EventEnabled = True
        Me.chkPermitMemberRemoveTF.fnGetText = "회원 삭제"
        Me.chkPermitMemberRemoveTF.Location = New System.Drawing.Point(280, 288)
        Me.chkPermitMemberRemoveTF.Name = "chkPermitMemberRemoveTF"
        Me.chkPermitMemberRemoveTF.Size = New System.Drawing.Size(112, 24)
        Me.chkPermitMemberRemoveTF.TabIndex = 25
        '
        'chkExcelTF
        '
        Me.chkExcelTF.BackColor = System.Drawing.Color.Transparent
        Me.chkExcelTF.Checked = False
        Me.chkExcelTF.EventEnabled = True
        Me.chkExcelTF.fnGetText = "엑셀"
        Me.chkExcelTF.Location = New System.Drawing.Point(280, 320)
        Me.chkExcelTF.Name = "chkExcelTF"
        Me.chkExcelTF.Size = New System.Drawing.Size(112, 24)
        Me.chkExcelTF.TabIndex = 28
        '
        'chkSmsTF
        '
        Me.chkSmsTF.BackColor = System.Drawing.Color.Transparent
        Me.chkSmsTF.Checked = True
        Me.chkSmsTF.EventEnabled = True
        Me.chkSmsTF.fnGetText = "문자 전송"
        Me.chkSmsTF.Location = New System.Drawing.Point(120, 320)
        Me.chkSmsTF.Name = "chkSmsTF"
        Me.chkSmsTF.Size = New System.Drawing.Size(112, 24)
        Me.chkSmsTF.TabIndex = 27
        '
        'chkPrintTF
        '
        Me.chkPrintTF.BackColor = System.Drawing.Color.Transparent
        Me.chkPrintTF.Checked = False
        Me.chkPrintTF.EventEnabled = True
        Me.chkPrintTF.fnGetText = "출력"
        Me.chkPrintTF.Location = New System.Drawing.Point(440, 320)
        Me.chkPrintTF.Name = "chkPrintTF"
        Me.chkPrintTF.Size = New System.Drawing.Size(112, 24)
        Me.chkPrintTF.TabIndex = 29
        '
        'chkMemberProgramTF
        '
        Me.chkMemberProgramTF.BackColor = System.Drawing.Color.Transparent
        Me.chkMemberProgramTF.Checked = True
        Me.chkMemberProgramTF.EventEnabled = True
        Me.chkMemberProgramTF.fnGetText = "회원 프로그램"
        Me.chkMemberProgramTF.Location = New System.Drawing.Point(120, 224)
        Me.chkMemberProgramTF.Name = "chkMemberProgramTF"
        Me.chkMemberProgramTF.Size = New System.Drawing.Size(112, 24)
        Me.chkMemberProgramTF.TabIndex = 18
        '
        'chkMemberPaymentTF
        '
        Me.chkMemberPaymentTF.BackColor = System.Drawing.Color.Transparent
        Me.chkMemberPaymentTF.Checked = True
        Me.chkMemberPaymentTF.EventEnabled = True
        Me.chkMemberPaymentTF.fnGetText = "회원 납부 내역"
        Me.chkMemberPaymentTF.Location = New System.Drawing.Point(280, 224)
        Me.chkMemberPaymentTF.Name = "chkMemberPaymentTF"
        Me.chkMemberPaymentTF.Size = New System.Drawing.Size(112, 24)
        Me.chkMemberPaymentTF.TabIndex = 19
        '
        'RcCommentLabel1
        '
        Me.RcCommentLabel1.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel1.fnSetText = "6자 이상의 영문"
        Me.RcCommentLabel1.Location = New System.Drawing.Point(280, 40)
        Me.RcCommentLabel1.Name = "RcCommentLabel1"
        Me.RcCommentLabel1.Size = New System.Drawing.Size(288, 24)
        Me.RcCommentLabel1.TabIndex = 30
        '
        'frmConfigLoginUserAdd
        '
        Me.ClientSize = New System.Drawing.Size(592, 400)
        Me.DoubleBuffered = True
        Me.Name = "frmConfigLoginUserAdd"
        Me.Text = "코치 등록"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RcPwdSafeGrade1 As RiverControl.rcPwdSafeGrade
    Friend WithEvents txtLoginPwd As RiverControl.RiverTextBox
    Friend WithEvents txtLoginPwd2 As RiverControl.RiverTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents RcDottedLine1 As RiverControl.rcDottedLine
    Friend WithEvents txtLoginName As RiverControl.RiverTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtLoginId As RiverControl.RiverTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents rcNameModifyTF As RiverControl.rcCheckBox
    Friend WithEvents chkExcelTF As RiverControl.rcCheckBox
    Friend WithEvents chkSmsTF As RiverControl.rcCheckBox
    Friend WithEvents chkPermitMemberRemoveTF As RiverControl.rcCheckBox
    Friend WithEvents chkPermitMemberAddTF As RiverControl.rcCheckBox
    Friend WithEvents chkMenuStatusTF As RiverControl.rcCheckBox
    Friend WithEvents chkMenuPaymentTF As RiverControl.rcCheckBox
    Friend WithEvents chkMenuAttendTF As RiverControl.rcCheckBox
    Friend WithEvents chkMemberListTF As RiverControl.rcCheckBox
    Friend WithEvents chkMobileTF As RiverControl.rcCheckBox
    Friend WithEvents chkUseTF As RiverControl.rcCheckBox
    Friend WithEvents chkPrintTF As RiverControl.rcCheckBox
    Friend WithEvents chkMemberProgramTF As RiverControl.rcCheckBox
    Friend WithEvents chkMemberPaymentTF As RiverControl.rcCheckBox
    Friend WithEvents RcCommentLabel1 As RiverControl.rcCommentLabel
End Class
