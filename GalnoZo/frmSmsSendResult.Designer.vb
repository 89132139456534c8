<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSmsSendResult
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSmsSendResult))
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtErrorNameAuth = New RiverControl.RiverTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtFail = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtSmsMoney = New RiverControl.RiverTextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtUseMoney = New RiverControl.RiverTextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.RcDottedLine2 = New RiverControl.rcDottedLine()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtErrorEtc = New RiverControl.RiverTextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtErrorSender = New RiverControl.RiverTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtErrorLimit = New RiverControl.RiverTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtErrorMoney = New RiverControl.RiverTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtErrorNumber = New RiverControl.RiverTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSuccess = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(496, 448)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(400, 448)
        Me.btnOk.Text = "충전 신청"
        Me.btnOk.Visible = False
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.txtErrorNameAuth)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.Panel2)
        Me.pnlMain.Controls.Add(Me.Label19)
        Me.pnlMain.Controls.Add(Me.Label18)
        Me.pnlMain.Controls.Add(Me.txtSmsMoney)
        Me.pnlMain.Controls.Add(Me.Label17)
        Me.pnlMain.Controls.Add(Me.txtUseMoney)
        Me.pnlMain.Controls.Add(Me.Label31)
        Me.pnlMain.Controls.Add(Me.RcDottedLine2)
        Me.pnlMain.Controls.Add(Me.Label15)
        Me.pnlMain.Controls.Add(Me.txtErrorEtc)
        Me.pnlMain.Controls.Add(Me.Label16)
        Me.pnlMain.Controls.Add(Me.Label12)
        Me.pnlMain.Controls.Add(Me.txtErrorSender)
        Me.pnlMain.Controls.Add(Me.Label13)
        Me.pnlMain.Controls.Add(Me.Label10)
        Me.pnlMain.Controls.Add(Me.txtErrorLimit)
        Me.pnlMain.Controls.Add(Me.Label11)
        Me.pnlMain.Controls.Add(Me.Label8)
        Me.pnlMain.Controls.Add(Me.txtErrorMoney)
        Me.pnlMain.Controls.Add(Me.Label9)
        Me.pnlMain.Controls.Add(Me.Label6)
        Me.pnlMain.Controls.Add(Me.txtErrorNumber)
        Me.pnlMain.Controls.Add(Me.Label7)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.RcDottedLine1)
        Me.pnlMain.Controls.Add(Me.Panel1)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(576, 432)
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(232, 400)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 24)
        Me.Label4.TabIndex = 62
        Me.Label4.Text = "건"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtErrorNameAuth
        '
        Me.txtErrorNameAuth.BackColor = System.Drawing.Color.White
        Me.txtErrorNameAuth.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtErrorNameAuth.ForeColor = System.Drawing.Color.Black
        Me.txtErrorNameAuth.Location = New System.Drawing.Point(120, 400)
        Me.txtErrorNameAuth.MaxLength = 40
        Me.txtErrorNameAuth.Name = "txtErrorNameAuth"
        Me.txtErrorNameAuth.ReadOnly = True
        Me.txtErrorNameAuth.SetBackColor = System.Drawing.Color.White
        Me.txtErrorNameAuth.SetBackColorChange = True
        Me.txtErrorNameAuth.SetEnterToTabTF = False
        Me.txtErrorNameAuth.SetForeColor = System.Drawing.Color.Black
        Me.txtErrorNameAuth.SetInputAutoComma = True
        Me.txtErrorNameAuth.SetInputDecimalPoint = False
        Me.txtErrorNameAuth.SetInputMinus = False
        Me.txtErrorNameAuth.SetInputNumber = False
        Me.txtErrorNameAuth.SetInputPlus = False
        Me.txtErrorNameAuth.Size = New System.Drawing.Size(104, 25)
        Me.txtErrorNameAuth.TabIndex = 61
        Me.txtErrorNameAuth.TabStop = False
        Me.txtErrorNameAuth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtErrorNameAuth.TextDefault = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 400)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 60
        Me.Label5.Text = "본인 미인증"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.txtFail)
        Me.Panel2.Location = New System.Drawing.Point(298, 40)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(196, 196)
        Me.Panel2.TabIndex = 59
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label20.Location = New System.Drawing.Point(5, 120)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(186, 32)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "전송 실패"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtFail
        '
        Me.txtFail.BackColor = System.Drawing.Color.Transparent
        Me.txtFail.Font = New System.Drawing.Font("맑은 고딕", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtFail.ForeColor = System.Drawing.Color.White
        Me.txtFail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtFail.Location = New System.Drawing.Point(8, 32)
        Me.txtFail.Name = "txtFail"
        Me.txtFail.Size = New System.Drawing.Size(186, 123)
        Me.txtFail.TabIndex = 0
        Me.txtFail.Text = "0"
        Me.txtFail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label19.Location = New System.Drawing.Point(520, 288)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(32, 24)
        Me.Label19.TabIndex = 42
        Me.Label19.Text = "원"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.ForeColor = System.Drawing.Color.DimGray
        Me.Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label18.Location = New System.Drawing.Point(232, 288)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(32, 24)
        Me.Label18.TabIndex = 39
        Me.Label18.Text = "원"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSmsMoney
        '
        Me.txtSmsMoney.BackColor = System.Drawing.Color.White
        Me.txtSmsMoney.ForeColor = System.Drawing.Color.Black
        Me.txtSmsMoney.Location = New System.Drawing.Point(408, 288)
        Me.txtSmsMoney.MaxLength = 10
        Me.txtSmsMoney.Name = "txtSmsMoney"
        Me.txtSmsMoney.ReadOnly = True
        Me.txtSmsMoney.SetBackColor = System.Drawing.Color.White
        Me.txtSmsMoney.SetBackColorChange = True
        Me.txtSmsMoney.SetEnterToTabTF = False
        Me.txtSmsMoney.SetForeColor = System.Drawing.Color.Black
        Me.txtSmsMoney.SetInputAutoComma = False
        Me.txtSmsMoney.SetInputDecimalPoint = False
        Me.txtSmsMoney.SetInputMinus = False
        Me.txtSmsMoney.SetInputNumber = False
        Me.txtSmsMoney.SetInputPlus = False
        Me.txtSmsMoney.Size = New System.Drawing.Size(104, 23)
        Me.txtSmsMoney.TabIndex = 41
        Me.txtSmsMoney.TabStop = False
        Me.txtSmsMoney.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSmsMoney.TextDefault = ""
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label17.ForeColor = System.Drawing.Color.DimGray
        Me.Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Location = New System.Drawing.Point(296, 288)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(104, 24)
        Me.Label17.TabIndex = 40
        Me.Label17.Text = "현금성 잔액"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUseMoney
        '
        Me.txtUseMoney.BackColor = System.Drawing.Color.White
        Me.txtUseMoney.ForeColor = System.Drawing.Color.Black
        Me.txtUseMoney.Location = New System.Drawing.Point(120, 288)
        Me.txtUseMoney.MaxLength = 10
        Me.txtUseMoney.Name = "txtUseMoney"
        Me.txtUseMoney.ReadOnly = True
        Me.txtUseMoney.SetBackColor = System.Drawing.Color.White
        Me.txtUseMoney.SetBackColorChange = True
        Me.txtUseMoney.SetEnterToTabTF = False
        Me.txtUseMoney.SetForeColor = System.Drawing.Color.Black
        Me.txtUseMoney.SetInputAutoComma = False
        Me.txtUseMoney.SetInputDecimalPoint = False
        Me.txtUseMoney.SetInputMinus = False
        Me.txtUseMoney.SetInputNumber = False
        Me.txtUseMoney.SetInputPlus = False
        Me.txtUseMoney.Size = New System.Drawing.Size(104, 23)
        Me.txtUseMoney.TabIndex = 38
        Me.txtUseMoney.TabStop = False
        Me.txtUseMoney.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtUseMoney.TextDefault = ""
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label31.ForeColor = System.Drawing.Color.DimGray
        Me.Label31.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label31.Location = New System.Drawing.Point(8, 288)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(104, 24)
        Me.Label31.TabIndex = 37
        Me.Label31.Text = "발송 금액"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcDottedLine2
        '
        Me.RcDottedLine2.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine2.BackgroundImage = CType(resources.GetObject("RcDottedLine2.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine2.Location = New System.Drawing.Point(8, 320)
        Me.RcDottedLine2.Name = "RcDottedLine2"
        Me.RcDottedLine2.Size = New System.Drawing.Size(560, 9)
        Me.RcDottedLine2.TabIndex = 43
        Me.RcDottedLine2.TabStop = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Location = New System.Drawing.Point(520, 400)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 24)
        Me.Label15.TabIndex = 58
        Me.Label15.Text = "건"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtErrorEtc
        '
        Me.txtErrorEtc.BackColor = System.Drawing.Color.White
        Me.txtErrorEtc.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtErrorEtc.ForeColor = System.Drawing.Color.Black
        Me.txtErrorEtc.Location = New System.Drawing.Point(408, 400)
        Me.txtErrorEtc.MaxLength = 40
        Me.txtErrorEtc.Name = "txtErrorEtc"
        Me.txtErrorEtc.ReadOnly = True
        Me.txtErrorEtc.SetBackColor = System.Drawing.Color.White
        Me.txtErrorEtc.SetBackColorChange = True
        Me.txtErrorEtc.SetEnterToTabTF = False
        Me.txtErrorEtc.SetForeColor = System.Drawing.Color.Black
        Me.txtErrorEtc.SetInputAutoComma = True
        Me.txtErrorEtc.SetInputDecimalPoint = False
        Me.txtErrorEtc.SetInputMinus = False
        Me.txtErrorEtc.SetInputNumber = False
        Me.txtErrorEtc.SetInputPlus = False
        Me.txtErrorEtc.Size = New System.Drawing.Size(104, 25)
        Me.txtErrorEtc.TabIndex = 57
        Me.txtErrorEtc.TabStop = False
        Me.txtErrorEtc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtErrorEtc.TextDefault = ""
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label16.ForeColor = System.Drawing.Color.DimGray
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Location = New System.Drawing.Point(296, 400)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(104, 24)
        Me.Label16.TabIndex = 56
        Me.Label16.Text = "기타 오류"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Location = New System.Drawing.Point(520, 368)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 24)
        Me.Label12.TabIndex = 55
        Me.Label12.Text = "건"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtErrorSender
        '
        Me.txtErrorSender.BackColor = System.Drawing.Color.White
        Me.txtErrorSender.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtErrorSender.ForeColor = System.Drawing.Color.Black
        Me.txtErrorSender.Location = New System.Drawing.Point(408, 368)
        Me.txtErrorSender.MaxLength = 40
        Me.txtErrorSender.Name = "txtErrorSender"
        Me.txtErrorSender.ReadOnly = True
        Me.txtErrorSender.SetBackColor = System.Drawing.Color.White
        Me.txtErrorSender.SetBackColorChange = True
        Me.txtErrorSender.SetEnterToTabTF = False
        Me.txtErrorSender.SetForeColor = System.Drawing.Color.Black
        Me.txtErrorSender.SetInputAutoComma = True
        Me.txtErrorSender.SetInputDecimalPoint = False
        Me.txtErrorSender.SetInputMinus = False
        Me.txtErrorSender.SetInputNumber = False
        Me.txtErrorSender.SetInputPlus = False
        Me.txtErrorSender.Size = New System.Drawing.Size(104, 25)
        Me.txtErrorSender.TabIndex = 54
        Me.txtErrorSender.TabStop = False
        Me.txtErrorSender.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtErrorSender.TextDefault = ""
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(296, 368)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 24)
        Me.Label13.TabIndex = 53
        Me.Label13.Text = "발신번호 오류"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(232, 368)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 24)
        Me.Label10.TabIndex = 52
        Me.Label10.Text = "건"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtErrorLimit
        '
        Me.txtErrorLimit.BackColor = System.Drawing.Color.White
        Me.txtErrorLimit.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtErrorLimit.ForeColor = System.Drawing.Color.Black
        Me.txtErrorLimit.Location = New System.Drawing.Point(120, 368)
        Me.txtErrorLimit.MaxLength = 40
        Me.txtErrorLimit.Name = "txtErrorLimit"
        Me.txtErrorLimit.ReadOnly = True
        Me.txtErrorLimit.SetBackColor = System.Drawing.Color.White
        Me.txtErrorLimit.SetBackColorChange = True
        Me.txtErrorLimit.SetEnterToTabTF = False
        Me.txtErrorLimit.SetForeColor = System.Drawing.Color.Black
        Me.txtErrorLimit.SetInputAutoComma = True
        Me.txtErrorLimit.SetInputDecimalPoint = False
        Me.txtErrorLimit.SetInputMinus = False
        Me.txtErrorLimit.SetInputNumber = False
        Me.txtErrorLimit.SetInputPlus = False
        Me.txtErrorLimit.Size = New System.Drawing.Size(104, 25)
        Me.txtErrorLimit.TabIndex = 51
        Me.txtErrorLimit.TabStop = False
        Me.txtErrorLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtErrorLimit.TextDefault = ""
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Location = New System.Drawing.Point(8, 368)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 24)
        Me.Label11.TabIndex = 50
        Me.Label11.Text = "발송 한도 초과"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(520, 336)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 24)
        Me.Label8.TabIndex = 49
        Me.Label8.Text = "건"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtErrorMoney
        '
        Me.txtErrorMoney.BackColor = System.Drawing.Color.White
        Me.txtErrorMoney.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtErrorMoney.ForeColor = System.Drawing.Color.Black
        Me.txtErrorMoney.Location = New System.Drawing.Point(408, 336)
        Me.txtErrorMoney.MaxLength = 40
        Me.txtErrorMoney.Name = "txtErrorMoney"
        Me.txtErrorMoney.ReadOnly = True
        Me.txtErrorMoney.SetBackColor = System.Drawing.Color.White
        Me.txtErrorMoney.SetBackColorChange = True
        Me.txtErrorMoney.SetEnterToTabTF = False
        Me.txtErrorMoney.SetForeColor = System.Drawing.Color.Black
        Me.txtErrorMoney.SetInputAutoComma = True
        Me.txtErrorMoney.SetInputDecimalPoint = False
        Me.txtErrorMoney.SetInputMinus = False
        Me.txtErrorMoney.SetInputNumber = False
        Me.txtErrorMoney.SetInputPlus = False
        Me.txtErrorMoney.Size = New System.Drawing.Size(104, 25)
        Me.txtErrorMoney.TabIndex = 48
        Me.txtErrorMoney.TabStop = False
        Me.txtErrorMoney.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtErrorMoney.TextDefault = ""
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(296, 336)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 24)
        Me.Label9.TabIndex = 47
        Me.Label9.Text = "잔액 부족"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(232, 336)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 24)
        Me.Label6.TabIndex = 46
        Me.Label6.Text = "건"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtErrorNumber
        '
        Me.txtErrorNumber.BackColor = System.Drawing.Color.White
        Me.txtErrorNumber.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtErrorNumber.ForeColor = System.Drawing.Color.Black
        Me.txtErrorNumber.Location = New System.Drawing.Point(120, 336)
        Me.txtErrorNumber.MaxLength = 40
        Me.txtErrorNumber.Name = "txtErrorNumber"
        Me.txtErrorNumber.ReadOnly = True
        Me.txtErrorNumber.SetBackColor = System.Drawing.Color.White
        Me.txtErrorNumber.SetBackColorChange = True
        Me.txtErrorNumber.SetEnterToTabTF = False
        Me.txtErrorNumber.SetForeColor = System.Drawing.Color.Black
        Me.txtErrorNumber.SetInputAutoComma = True
        Me.txtErrorNumber.SetInputDecimalPoint = False
        Me.txtErrorNumber.SetInputMinus = False
        Me.txtErrorNumber.SetInputNumber = False
        Me.txtErrorNumber.SetInputPlus = False
        Me.txtErrorNumber.Size = New System.Drawing.Size(104, 25)
        Me.txtErrorNumber.TabIndex = 45
        Me.txtErrorNumber.TabStop = False
        Me.txtErrorNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtErrorNumber.TextDefault = ""
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(8, 336)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 24)
        Me.Label7.TabIndex = 44
        Me.Label7.Text = "수신번호 오류"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("맑은 고딕", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 240)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(560, 24)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "*전송 성공이 최종 수신 성공을 의미하지 않습니다. 수신자의 상태에 따라 수신 실패 처리될 " &
    "수 있습니다."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RcDottedLine1
        '
        Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine1.Location = New System.Drawing.Point(8, 272)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(560, 9)
        Me.RcDottedLine1.TabIndex = 36
        Me.RcDottedLine1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtSuccess)
        Me.Panel1.Location = New System.Drawing.Point(82, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(196, 196)
        Me.Panel1.TabIndex = 34
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(5, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(186, 32)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "전송 성공"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSuccess
        '
        Me.txtSuccess.BackColor = System.Drawing.Color.Transparent
        Me.txtSuccess.Font = New System.Drawing.Font("맑은 고딕", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSuccess.ForeColor = System.Drawing.Color.White
        Me.txtSuccess.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtSuccess.Location = New System.Drawing.Point(8, 32)
        Me.txtSuccess.Name = "txtSuccess"
        Me.txtSuccess.Size = New System.Drawing.Size(186, 123)
        Me.txtSuccess.TabIndex = 0
        Me.txtSuccess.Text = "0"
        Me.txtSuccess.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(520, 23)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "메시지 전송이 완료되었습니다."
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmSmsSendResult
        '
        Me.ClientSize = New System.Drawing.Size(592, 480)
        Me.DoubleBuffered = True
        Me.Name = "frmSmsSendResult"
        Me.Text = "메시지 전송 결과"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label4 As Label
    Friend WithEvents txtErrorNameAuth As RiverControl.RiverTextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label20 As Label
    Friend WithEvents txtFail As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents txtSmsMoney As RiverControl.RiverTextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents txtUseMoney As RiverControl.RiverTextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents RcDottedLine2 As RiverControl.rcDottedLine
    Friend WithEvents Label15 As Label
    Friend WithEvents txtErrorEtc As RiverControl.RiverTextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents txtErrorSender As RiverControl.RiverTextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents txtErrorLimit As RiverControl.RiverTextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents txtErrorMoney As RiverControl.RiverTextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents txtErrorNumber As RiverControl.RiverTextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents RcDottedLine1 As RiverControl.rcDottedLine
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents txtSuccess As Label
    Friend WithEvents Label14 As Label
End Class
