<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberPointAdd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemberPointAdd))
        Me.dtpRegDate = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtRegPoint = New RiverControl.RiverTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPointDepositTitle = New RiverControl.RiverTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.chkSmsSendTF = New RiverControl.rcCheckBox()
        Me.chkPointModifyTF = New RiverControl.rcCheckBox()
        Me.RcDottedLine2 = New RiverControl.rcDottedLine()
        Me.txtMemberMobile = New System.Windows.Forms.Label()
        Me.lblMobile1 = New System.Windows.Forms.Label()
        Me.txtMemberName = New System.Windows.Forms.Label()
        Me.txtMemberPoint = New System.Windows.Forms.Label()
        Me.lblMemberName = New System.Windows.Forms.Label()
        Me.lblMemberPoint = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.rsPointDiv = New RiverControl.rcSwitch()
        Me.txtMinus = New System.Windows.Forms.Label()
        Me.txtMemberPointAfter = New System.Windows.Forms.Label()
        Me.lblMemberPointAfter = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtEtcMemo = New RiverControl.RiverTextBox()
        Me.chkMobileAuthTF = New RiverControl.rcCheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(392, 424)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(296, 424)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.chkMobileAuthTF)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.txtEtcMemo)
        Me.pnlMain.Controls.Add(Me.txtMemberPointAfter)
        Me.pnlMain.Controls.Add(Me.lblMemberPointAfter)
        Me.pnlMain.Controls.Add(Me.txtMinus)
        Me.pnlMain.Controls.Add(Me.Label8)
        Me.pnlMain.Controls.Add(Me.rsPointDiv)
        Me.pnlMain.Controls.Add(Me.chkSmsSendTF)
        Me.pnlMain.Controls.Add(Me.RcDottedLine2)
        Me.pnlMain.Controls.Add(Me.txtMemberMobile)
        Me.pnlMain.Controls.Add(Me.lblMobile1)
        Me.pnlMain.Controls.Add(Me.txtMemberName)
        Me.pnlMain.Controls.Add(Me.txtMemberPoint)
        Me.pnlMain.Controls.Add(Me.lblMemberName)
        Me.pnlMain.Controls.Add(Me.lblMemberPoint)
        Me.pnlMain.Controls.Add(Me.chkPointModifyTF)
        Me.pnlMain.Controls.Add(Me.dtpRegDate)
        Me.pnlMain.Controls.Add(Me.Label6)
        Me.pnlMain.Controls.Add(Me.txtRegPoint)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.txtPointDepositTitle)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(472, 408)
        '
        'dtpRegDate
        '
        Me.dtpRegDate.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpRegDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRegDate.Location = New System.Drawing.Point(120, 313)
        Me.dtpRegDate.Name = "dtpRegDate"
        Me.dtpRegDate.Size = New System.Drawing.Size(144, 23)
        Me.dtpRegDate.TabIndex = 21
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(8, 312)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 24)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "등록 일자"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRegPoint
        '
        Me.txtRegPoint.BackColor = System.Drawing.Color.White
        Me.txtRegPoint.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtRegPoint.ForeColor = System.Drawing.Color.Black
        Me.txtRegPoint.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtRegPoint.Location = New System.Drawing.Point(120, 217)
        Me.txtRegPoint.MaxLength = 10
        Me.txtRegPoint.Name = "txtRegPoint"
        Me.txtRegPoint.SetBackColor = System.Drawing.Color.White
        Me.txtRegPoint.SetBackColorChange = True
        Me.txtRegPoint.SetEnterToTabTF = False
        Me.txtRegPoint.SetForeColor = System.Drawing.Color.Black
        Me.txtRegPoint.SetInputAutoComma = True
        Me.txtRegPoint.SetInputDecimalPoint = False
        Me.txtRegPoint.SetInputMinus = True
        Me.txtRegPoint.SetInputNumber = True
        Me.txtRegPoint.SetInputPlus = False
        Me.txtRegPoint.Size = New System.Drawing.Size(144, 23)
        Me.txtRegPoint.TabIndex = 13
        Me.txtRegPoint.Text = "0"
        Me.txtRegPoint.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtRegPoint.TextDefault = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 216)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "포인트"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPointDepositTitle
        '
        Me.txtPointDepositTitle.BackColor = System.Drawing.Color.White
        Me.txtPointDepositTitle.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPointDepositTitle.ForeColor = System.Drawing.Color.Black
        Me.txtPointDepositTitle.Location = New System.Drawing.Point(120, 185)
        Me.txtPointDepositTitle.MaxLength = 40
        Me.txtPointDepositTitle.Name = "txtPointDepositTitle"
        Me.txtPointDepositTitle.SetBackColor = System.Drawing.Color.White
        Me.txtPointDepositTitle.SetBackColorChange = True
        Me.txtPointDepositTitle.SetEnterToTabTF = False
        Me.txtPointDepositTitle.SetForeColor = System.Drawing.Color.Black
        Me.txtPointDepositTitle.SetInputAutoComma = True
        Me.txtPointDepositTitle.SetInputDecimalPoint = False
        Me.txtPointDepositTitle.SetInputMinus = False
        Me.txtPointDepositTitle.SetInputNumber = False
        Me.txtPointDepositTitle.SetInputPlus = False
        Me.txtPointDepositTitle.Size = New System.Drawing.Size(144, 23)
        Me.txtPointDepositTitle.TabIndex = 11
        Me.txtPointDepositTitle.TextDefault = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 184)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "적립 내역"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(360, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "포인트 등록"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkSmsSendTF
        '
        Me.chkSmsSendTF.BackColor = System.Drawing.Color.Transparent
        Me.chkSmsSendTF.Checked = True
        Me.chkSmsSendTF.EventEnabled = True
        Me.chkSmsSendTF.fnGetText = "포인트 적립(또는 사용) 알림 전송"
        Me.chkSmsSendTF.Location = New System.Drawing.Point(120, 376)
        Me.chkSmsSendTF.Name = "chkSmsSendTF"
        Me.chkSmsSendTF.Size = New System.Drawing.Size(344, 23)
        Me.chkSmsSendTF.TabIndex = 24
        '
        'chkPointModifyTF
        '
        Me.chkPointModifyTF.BackColor = System.Drawing.Color.Transparent
        Me.chkPointModifyTF.Checked = False
        Me.chkPointModifyTF.Enabled = False
        Me.chkPointModifyTF.EventEnabled = True
        Me.chkPointModifyTF.fnGetText = "현재 포인트 변경 적용"
        Me.chkPointModifyTF.Location = New System.Drawing.Point(272, 217)
        Me.chkPointModifyTF.Name = "chkPointModifyTF"
        Me.chkPointModifyTF.Size = New System.Drawing.Size(160, 23)
        Me.chkPointModifyTF.TabIndex = 15
        '
        'RcDottedLine2
        '
        Me.RcDottedLine2.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine2.BackgroundImage = CType(resources.GetObject("RcDottedLine2.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine2.Location = New System.Drawing.Point(8, 136)
        Me.RcDottedLine2.Name = "RcDottedLine2"
        Me.RcDottedLine2.Size = New System.Drawing.Size(456, 9)
        Me.RcDottedLine2.TabIndex = 7
        Me.RcDottedLine2.TabStop = False
        '
        'txtMemberMobile
        '
        Me.txtMemberMobile.BackColor = System.Drawing.Color.Transparent
        Me.txtMemberMobile.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberMobile.ForeColor = System.Drawing.Color.Black
        Me.txtMemberMobile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMemberMobile.Location = New System.Drawing.Point(120, 72)
        Me.txtMemberMobile.Name = "txtMemberMobile"
        Me.txtMemberMobile.Size = New System.Drawing.Size(160, 24)
        Me.txtMemberMobile.TabIndex = 4
        Me.txtMemberMobile.Text = "[휴대폰]"
        Me.txtMemberMobile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMobile1
        '
        Me.lblMobile1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMobile1.ForeColor = System.Drawing.Color.DimGray
        Me.lblMobile1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMobile1.Location = New System.Drawing.Point(8, 72)
        Me.lblMobile1.Name = "lblMobile1"
        Me.lblMobile1.Size = New System.Drawing.Size(104, 24)
        Me.lblMobile1.TabIndex = 3
        Me.lblMobile1.Text = "휴대폰"
        Me.lblMobile1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemberName
        '
        Me.txtMemberName.BackColor = System.Drawing.Color.Transparent
        Me.txtMemberName.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberName.ForeColor = System.Drawing.Color.Black
        Me.txtMemberName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMemberName.Location = New System.Drawing.Point(120, 40)
        Me.txtMemberName.Name = "txtMemberName"
        Me.txtMemberName.Size = New System.Drawing.Size(160, 24)
        Me.txtMemberName.TabIndex = 2
        Me.txtMemberName.Text = "[이름]"
        Me.txtMemberName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemberPoint
        '
        Me.txtMemberPoint.BackColor = System.Drawing.Color.Transparent
        Me.txtMemberPoint.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberPoint.ForeColor = System.Drawing.Color.Black
        Me.txtMemberPoint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMemberPoint.Location = New System.Drawing.Point(120, 104)
        Me.txtMemberPoint.Name = "txtMemberPoint"
        Me.txtMemberPoint.Size = New System.Drawing.Size(160, 24)
        Me.txtMemberPoint.TabIndex = 6
        Me.txtMemberPoint.Text = "[포인트]"
        Me.txtMemberPoint.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMemberName
        '
        Me.lblMemberName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMemberName.ForeColor = System.Drawing.Color.DimGray
        Me.lblMemberName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMemberName.Location = New System.Drawing.Point(8, 40)
        Me.lblMemberName.Name = "lblMemberName"
        Me.lblMemberName.Size = New System.Drawing.Size(104, 24)
        Me.lblMemberName.TabIndex = 1
        Me.lblMemberName.Text = "이름"
        Me.lblMemberName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMemberPoint
        '
        Me.lblMemberPoint.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMemberPoint.ForeColor = System.Drawing.Color.DimGray
        Me.lblMemberPoint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMemberPoint.Location = New System.Drawing.Point(8, 104)
        Me.lblMemberPoint.Name = "lblMemberPoint"
        Me.lblMemberPoint.Size = New System.Drawing.Size(104, 24)
        Me.lblMemberPoint.TabIndex = 5
        Me.lblMemberPoint.Text = "현재 포인트"
        Me.lblMemberPoint.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(8, 152)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 24)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "구분"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rsPointDiv
        '
        Me.rsPointDiv.BackColor = System.Drawing.Color.Transparent
        Me.rsPointDiv.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.rsPointDiv.Checked = True
        Me.rsPointDiv.fnChecked = True
        Me.rsPointDiv.fnSetOffText = "사용"
        Me.rsPointDiv.fnSetOnText = "적립"
        Me.rsPointDiv.Location = New System.Drawing.Point(120, 152)
        Me.rsPointDiv.Name = "rsPointDiv"
        Me.rsPointDiv.Size = New System.Drawing.Size(144, 24)
        Me.rsPointDiv.TabIndex = 9
        '
        'txtMinus
        '
        Me.txtMinus.BackColor = System.Drawing.Color.Transparent
        Me.txtMinus.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMinus.ForeColor = System.Drawing.Color.OrangeRed
        Me.txtMinus.Image = CType(resources.GetObject("txtMinus.Image"), System.Drawing.Image)
        Me.txtMinus.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMinus.Location = New System.Drawing.Point(121, 221)
        Me.txtMinus.Name = "txtMinus"
        Me.txtMinus.Size = New System.Drawing.Size(32, 15)
        Me.txtMinus.TabIndex = 14
        Me.txtMinus.Text = " "
        Me.txtMinus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMinus.Visible = False
        '
        'txtMemberPointAfter
        '
        Me.txtMemberPointAfter.BackColor = System.Drawing.Color.Transparent
        Me.txtMemberPointAfter.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtMemberPointAfter.ForeColor = System.Drawing.Color.Black
        Me.txtMemberPointAfter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMemberPointAfter.Location = New System.Drawing.Point(120, 248)
        Me.txtMemberPointAfter.Name = "txtMemberPointAfter"
        Me.txtMemberPointAfter.Size = New System.Drawing.Size(144, 24)
        Me.txtMemberPointAfter.TabIndex = 17
        Me.txtMemberPointAfter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMemberPointAfter
        '
        Me.lblMemberPointAfter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMemberPointAfter.ForeColor = System.Drawing.Color.DimGray
        Me.lblMemberPointAfter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMemberPointAfter.Location = New System.Drawing.Point(8, 248)
        Me.lblMemberPointAfter.Name = "lblMemberPointAfter"
        Me.lblMemberPointAfter.Size = New System.Drawing.Size(104, 24)
        Me.lblMemberPointAfter.TabIndex = 16
        Me.lblMemberPointAfter.Text = "적립후 포인트"
        Me.lblMemberPointAfter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 280)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "기타 메모"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEtcMemo
        '
        Me.txtEtcMemo.BackColor = System.Drawing.Color.White
        Me.txtEtcMemo.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.txtEtcMemo.ForeColor = System.Drawing.Color.Black
        Me.txtEtcMemo.Location = New System.Drawing.Point(120, 281)
        Me.txtEtcMemo.MaxLength = 200
        Me.txtEtcMemo.Name = "txtEtcMemo"
        Me.txtEtcMemo.SetBackColor = System.Drawing.Color.White
        Me.txtEtcMemo.SetBackColorChange = True
        Me.txtEtcMemo.SetEnterToTabTF = False
        Me.txtEtcMemo.SetForeColor = System.Drawing.Color.Black
        Me.txtEtcMemo.SetInputAutoComma = True
        Me.txtEtcMemo.SetInputDecimalPoint = False
        Me.txtEtcMemo.SetInputMinus = False
        Me.txtEtcMemo.SetInputNumber = False
        Me.txtEtcMemo.SetInputPlus = False
        Me.txtEtcMemo.Size = New System.Drawing.Size(344, 23)
        Me.txtEtcMemo.TabIndex = 19
        Me.txtEtcMemo.TextDefault = ""
        '
        'chkMobileAuthTF
        '
        Me.chkMobileAuthTF.BackColor = System.Drawing.Color.Transparent
        Me.chkMobileAuthTF.Checked = True
        Me.chkMobileAuthTF.EventEnabled = True
        Me.chkMobileAuthTF.fnGetText = "본인 확인을 위한 휴대폰 인증 후 등록"
        Me.chkMobileAuthTF.Location = New System.Drawing.Point(120, 344)
        Me.chkMobileAuthTF.Name = "chkMobileAuthTF"
        Me.chkMobileAuthTF.Size = New System.Drawing.Size(344, 24)
        Me.chkMobileAuthTF.TabIndex = 23
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 344)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "옵션"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMemberPointAdd
        '
        Me.ClientSize = New System.Drawing.Size(488, 456)
        Me.DoubleBuffered = True
        Me.Name = "frmMemberPointAdd"
        Me.Text = "포인트 등록"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dtpRegDate As DateTimePicker
    Friend WithEvents Label6 As Label
    Friend WithEvents txtRegPoint As RiverControl.RiverTextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtPointDepositTitle As RiverControl.RiverTextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents chkPointModifyTF As RiverControl.rcCheckBox
    Friend WithEvents chkSmsSendTF As RiverControl.rcCheckBox
    Friend WithEvents chkMobileAuthTF As RiverControl.rcCheckBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtEtcMemo As RiverControl.RiverTextBox
    Friend WithEvents txtMemberPointAfter As Label
    Friend WithEvents lblMemberPointAfter As Label
    Friend WithEvents txtMinus As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents rsPointDiv As RiverControl.rcSwitch
    Friend WithEvents RcDottedLine2 As RiverControl.rcDottedLine
    Friend WithEvents txtMemberMobile As Label
    Friend WithEvents lblMobile1 As Label
    Friend WithEvents txtMemberName As Label
    Friend WithEvents txtMemberPoint As Label
    Friend WithEvents lblMemberName As Label
    Friend WithEvents lblMemberPoint As Label
End Class
