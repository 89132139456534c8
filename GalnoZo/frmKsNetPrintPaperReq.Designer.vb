<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmKsNetPrintPaperReq
    Inherits GalnoZo.frm00ShowDialog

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
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.txtUserAddress = New RiverControl.RiverTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtUserMobile = New RiverControl.RiverTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtUserName = New RiverControl.RiverTextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.RcCommentLabel1 = New RiverControl.rcCommentLabel()
        Me.RcCommentLabel2 = New RiverControl.rcCommentLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPaperCount = New RiverControl.RiverTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.RcCommentLabel3 = New RiverControl.rcCommentLabel()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(496, 336)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(400, 336)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.RcCommentLabel3)
        Me.pnlMain.Controls.Add(Me.Label6)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.txtPaperCount)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.RcCommentLabel2)
        Me.pnlMain.Controls.Add(Me.RcCommentLabel1)
        Me.pnlMain.Controls.Add(Me.txtUserAddress)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.txtUserMobile)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.txtUserName)
        Me.pnlMain.Controls.Add(Me.Label29)
        Me.pnlMain.Controls.Add(Me.Label59)
        Me.pnlMain.Controls.Add(Me.Label96)
        Me.pnlMain.Size = New System.Drawing.Size(576, 320)
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.DimGray
        Me.Label59.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label59.Location = New System.Drawing.Point(8, 32)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(560, 23)
        Me.Label59.TabIndex = 1
        Me.Label59.Text = "단말기에 사용하는 프린터 용지를 신청할 수 있습니다."
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label96.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label96.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label96.Location = New System.Drawing.Point(8, 8)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(560, 23)
        Me.Label96.TabIndex = 0
        Me.Label96.Text = "감열지 신청하기"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserAddress
        '
        Me.txtUserAddress.BackColor = System.Drawing.Color.White
        Me.txtUserAddress.ForeColor = System.Drawing.Color.Black
        Me.txtUserAddress.Location = New System.Drawing.Point(120, 128)
        Me.txtUserAddress.MaxLength = 40
        Me.txtUserAddress.Name = "txtUserAddress"
        Me.txtUserAddress.SetBackColor = System.Drawing.Color.White
        Me.txtUserAddress.SetBackColorChange = True
        Me.txtUserAddress.SetEnterToTabTF = False
        Me.txtUserAddress.SetForeColor = System.Drawing.Color.Black
        Me.txtUserAddress.SetInputAutoComma = False
        Me.txtUserAddress.SetInputDecimalPoint = False
        Me.txtUserAddress.SetInputMinus = False
        Me.txtUserAddress.SetInputNumber = False
        Me.txtUserAddress.SetInputPlus = False
        Me.txtUserAddress.Size = New System.Drawing.Size(448, 23)
        Me.txtUserAddress.TabIndex = 7
        Me.txtUserAddress.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "배송주소"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserMobile
        '
        Me.txtUserMobile.BackColor = System.Drawing.Color.White
        Me.txtUserMobile.ForeColor = System.Drawing.Color.Black
        Me.txtUserMobile.Location = New System.Drawing.Point(120, 96)
        Me.txtUserMobile.MaxLength = 40
        Me.txtUserMobile.Name = "txtUserMobile"
        Me.txtUserMobile.SetBackColor = System.Drawing.Color.White
        Me.txtUserMobile.SetBackColorChange = True
        Me.txtUserMobile.SetEnterToTabTF = False
        Me.txtUserMobile.SetForeColor = System.Drawing.Color.Black
        Me.txtUserMobile.SetInputAutoComma = False
        Me.txtUserMobile.SetInputDecimalPoint = False
        Me.txtUserMobile.SetInputMinus = False
        Me.txtUserMobile.SetInputNumber = False
        Me.txtUserMobile.SetInputPlus = False
        Me.txtUserMobile.Size = New System.Drawing.Size(152, 23)
        Me.txtUserMobile.TabIndex = 5
        Me.txtUserMobile.TextDefault = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "휴대폰"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserName
        '
        Me.txtUserName.BackColor = System.Drawing.Color.White
        Me.txtUserName.ForeColor = System.Drawing.Color.Black
        Me.txtUserName.Location = New System.Drawing.Point(120, 64)
        Me.txtUserName.MaxLength = 40
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.SetBackColor = System.Drawing.Color.White
        Me.txtUserName.SetBackColorChange = True
        Me.txtUserName.SetEnterToTabTF = False
        Me.txtUserName.SetForeColor = System.Drawing.Color.Black
        Me.txtUserName.SetInputAutoComma = False
        Me.txtUserName.SetInputDecimalPoint = False
        Me.txtUserName.SetInputMinus = False
        Me.txtUserName.SetInputNumber = False
        Me.txtUserName.SetInputPlus = False
        Me.txtUserName.Size = New System.Drawing.Size(152, 23)
        Me.txtUserName.TabIndex = 3
        Me.txtUserName.TextDefault = ""
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label29.ForeColor = System.Drawing.Color.DimGray
        Me.Label29.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label29.Location = New System.Drawing.Point(8, 64)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(104, 24)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "이름"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcCommentLabel1
        '
        Me.RcCommentLabel1.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel1.fnSetText = "감열지는 무료이며, 배송시 착불로 발송이 됩니다."
        Me.RcCommentLabel1.Location = New System.Drawing.Point(120, 288)
        Me.RcCommentLabel1.Name = "RcCommentLabel1"
        Me.RcCommentLabel1.Size = New System.Drawing.Size(448, 24)
        Me.RcCommentLabel1.TabIndex = 15
        '
        'RcCommentLabel2
        '
        Me.RcCommentLabel2.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel2.fnSetText = "발송 수량은 내부 기준에 따라 결정되어 배송됩니다."
        Me.RcCommentLabel2.Location = New System.Drawing.Point(120, 224)
        Me.RcCommentLabel2.Name = "RcCommentLabel2"
        Me.RcCommentLabel2.Size = New System.Drawing.Size(448, 24)
        Me.RcCommentLabel2.TabIndex = 12
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 192)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "수량"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPaperCount
        '
        Me.txtPaperCount.BackColor = System.Drawing.Color.White
        Me.txtPaperCount.ForeColor = System.Drawing.Color.Black
        Me.txtPaperCount.Location = New System.Drawing.Point(120, 192)
        Me.txtPaperCount.MaxLength = 40
        Me.txtPaperCount.Name = "txtPaperCount"
        Me.txtPaperCount.ReadOnly = True
        Me.txtPaperCount.SetBackColor = System.Drawing.Color.White
        Me.txtPaperCount.SetBackColorChange = True
        Me.txtPaperCount.SetEnterToTabTF = False
        Me.txtPaperCount.SetForeColor = System.Drawing.Color.Black
        Me.txtPaperCount.SetInputAutoComma = False
        Me.txtPaperCount.SetInputDecimalPoint = False
        Me.txtPaperCount.SetInputMinus = False
        Me.txtPaperCount.SetInputNumber = False
        Me.txtPaperCount.SetInputPlus = False
        Me.txtPaperCount.Size = New System.Drawing.Size(152, 23)
        Me.txtPaperCount.TabIndex = 10
        Me.txtPaperCount.Text = "1"
        Me.txtPaperCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPaperCount.TextDefault = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(280, 193)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 23)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "롤"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 256)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "배송비"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(120, 257)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 23)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "착불"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcCommentLabel3
        '
        Me.RcCommentLabel3.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel3.fnSetText = "주소를 정확히 입력해 주세요."
        Me.RcCommentLabel3.Location = New System.Drawing.Point(120, 160)
        Me.RcCommentLabel3.Name = "RcCommentLabel3"
        Me.RcCommentLabel3.Size = New System.Drawing.Size(448, 24)
        Me.RcCommentLabel3.TabIndex = 8
        '
        'frmKsNetPrintPaperReq
        '
        Me.ClientSize = New System.Drawing.Size(592, 368)
        Me.DoubleBuffered = True
        Me.Name = "frmKsNetPrintPaperReq"
        Me.Text = "감열지 신청하기"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label59 As Label
    Friend WithEvents Label96 As Label
    Friend WithEvents txtUserAddress As RiverControl.RiverTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtUserMobile As RiverControl.RiverTextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtUserName As RiverControl.RiverTextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents RcCommentLabel1 As RiverControl.rcCommentLabel
    Friend WithEvents RcCommentLabel2 As RiverControl.rcCommentLabel
    Friend WithEvents txtPaperCount As RiverControl.RiverTextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents RcCommentLabel3 As RiverControl.rcCommentLabel
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
End Class
