<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPaySmsConfirmReq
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
        Me.components = New System.ComponentModel.Container()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lvPayment = New RiverControl.RiverLsitView()
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.RcCommentLabel2 = New RiverControl.rcCommentLabel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtUserName = New RiverControl.RiverTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPayDate = New RiverControl.RiverTextBox()
        Me.RcCommentLabel1 = New RiverControl.rcCommentLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPayPrice = New RiverControl.RiverTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtSmsMoney = New RiverControl.RiverTextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(496, 536)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(400, 536)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.Label7)
        Me.pnlMain.Controls.Add(Me.txtSmsMoney)
        Me.pnlMain.Controls.Add(Me.Label31)
        Me.pnlMain.Controls.Add(Me.Label6)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.txtPayPrice)
        Me.pnlMain.Controls.Add(Me.RcCommentLabel1)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.txtPayDate)
        Me.pnlMain.Controls.Add(Me.Label10)
        Me.pnlMain.Controls.Add(Me.txtUserName)
        Me.pnlMain.Controls.Add(Me.RcCommentLabel2)
        Me.pnlMain.Controls.Add(Me.lvPayment)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(576, 520)
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(560, 48)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "무통장 입금으로 결제시 관리자 입금 확인이 지연될 경우 요청할 수 있습니다. 신용카드, 실시간 계좌이체, 휴대폰, 가상계좌로 결제한 경우 자동 처리가 되어 별도의 확인 요청을 하실 필요가 없습니다."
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
        Me.Label14.Text = "입금 확인 요청"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 178)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 20)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "2 최근 주문"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 360)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(173, 20)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "3 무통장 입금 내역 확인"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvPayment
        '
        Me.lvPayment.AllowColumnReorder = True
        Me.lvPayment.AutoNoResult = False
        Me.lvPayment.AutoSort = True
        Me.lvPayment.AutoSortEndUpdate = True
        Me.lvPayment.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14, Me.ColumnHeader9, Me.ColumnHeader15, Me.ColumnHeader17, Me.ColumnHeader1})
        Me.lvPayment.fnSetColumnSizeSaveTF = True
        Me.lvPayment.fnUseFilterTF = False
        Me.lvPayment.FullRowSelect = True
        Me.lvPayment.GridLines = True
        Me.lvPayment.HideSelection = False
        Me.lvPayment.Location = New System.Drawing.Point(8, 208)
        Me.lvPayment.MultiSelect = False
        Me.lvPayment.Name = "lvPayment"
        Me.lvPayment.Size = New System.Drawing.Size(560, 104)
        Me.lvPayment.TabIndex = 3
        Me.lvPayment.UseCompatibleStateImageBehavior = False
        Me.lvPayment.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "신청일자"
        Me.ColumnHeader14.Width = 140
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "구분"
        Me.ColumnHeader9.Width = 80
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "신청금액"
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader15.Width = 100
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "입금자"
        Me.ColumnHeader17.Width = 100
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "처리상태"
        Me.ColumnHeader1.Width = 100
        '
        'RcCommentLabel2
        '
        Me.RcCommentLabel2.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel2.fnSetText = "주문 여부를 확인하여 주세요. 신청 금액과 입금자가 동일하여야 합니다."
        Me.RcCommentLabel2.Location = New System.Drawing.Point(8, 320)
        Me.RcCommentLabel2.Name = "RcCommentLabel2"
        Me.RcCommentLabel2.Size = New System.Drawing.Size(560, 24)
        Me.RcCommentLabel2.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(8, 392)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 24)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "실제 입금자"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserName
        '
        Me.txtUserName.BackColor = System.Drawing.Color.White
        Me.txtUserName.ForeColor = System.Drawing.Color.Black
        Me.txtUserName.Location = New System.Drawing.Point(120, 392)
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
        Me.txtUserName.TabIndex = 7
        Me.txtUserName.TextDefault = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 456)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "실제 입금일시"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayDate
        '
        Me.txtPayDate.BackColor = System.Drawing.Color.White
        Me.txtPayDate.ForeColor = System.Drawing.Color.Black
        Me.txtPayDate.Location = New System.Drawing.Point(120, 456)
        Me.txtPayDate.MaxLength = 40
        Me.txtPayDate.Name = "txtPayDate"
        Me.txtPayDate.SetBackColor = System.Drawing.Color.White
        Me.txtPayDate.SetBackColorChange = True
        Me.txtPayDate.SetEnterToTabTF = False
        Me.txtPayDate.SetForeColor = System.Drawing.Color.Black
        Me.txtPayDate.SetInputAutoComma = False
        Me.txtPayDate.SetInputDecimalPoint = False
        Me.txtPayDate.SetInputMinus = False
        Me.txtPayDate.SetInputNumber = False
        Me.txtPayDate.SetInputPlus = False
        Me.txtPayDate.Size = New System.Drawing.Size(152, 23)
        Me.txtPayDate.TabIndex = 11
        Me.txtPayDate.TextDefault = ""
        '
        'RcCommentLabel1
        '
        Me.RcCommentLabel1.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel1.fnSetText = "실제 입금하신 성함와 일시를 작성하여 주세요."
        Me.RcCommentLabel1.Location = New System.Drawing.Point(8, 488)
        Me.RcCommentLabel1.Name = "RcCommentLabel1"
        Me.RcCommentLabel1.Size = New System.Drawing.Size(560, 24)
        Me.RcCommentLabel1.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 424)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "실제 입금액"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayPrice
        '
        Me.txtPayPrice.BackColor = System.Drawing.Color.White
        Me.txtPayPrice.ForeColor = System.Drawing.Color.Black
        Me.txtPayPrice.Location = New System.Drawing.Point(120, 424)
        Me.txtPayPrice.MaxLength = 40
        Me.txtPayPrice.Name = "txtPayPrice"
        Me.txtPayPrice.SetBackColor = System.Drawing.Color.White
        Me.txtPayPrice.SetBackColorChange = True
        Me.txtPayPrice.SetEnterToTabTF = False
        Me.txtPayPrice.SetForeColor = System.Drawing.Color.Black
        Me.txtPayPrice.SetInputAutoComma = False
        Me.txtPayPrice.SetInputDecimalPoint = False
        Me.txtPayPrice.SetInputMinus = False
        Me.txtPayPrice.SetInputNumber = False
        Me.txtPayPrice.SetInputPlus = False
        Me.txtPayPrice.Size = New System.Drawing.Size(152, 23)
        Me.txtPayPrice.TabIndex = 9
        Me.txtPayPrice.TextDefault = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(8, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 20)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "1 현재 잔액"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSmsMoney
        '
        Me.txtSmsMoney.BackColor = System.Drawing.Color.White
        Me.txtSmsMoney.ForeColor = System.Drawing.Color.Black
        Me.txtSmsMoney.Location = New System.Drawing.Point(120, 136)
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
        Me.txtSmsMoney.Size = New System.Drawing.Size(152, 23)
        Me.txtSmsMoney.TabIndex = 15
        Me.txtSmsMoney.TabStop = False
        Me.txtSmsMoney.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSmsMoney.TextDefault = ""
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label31.ForeColor = System.Drawing.Color.DimGray
        Me.Label31.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label31.Location = New System.Drawing.Point(8, 136)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(104, 24)
        Me.Label31.TabIndex = 14
        Me.Label31.Text = "현재 잔액"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(8, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(560, 24)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "무통장 입금 후 입금 확인 및 처리가 자동으로 되지않은 경우 신청하여 주세요."
        '
        'frmPaySmsConfirmReq
        '
        Me.ClientSize = New System.Drawing.Size(592, 568)
        Me.DoubleBuffered = True
        Me.Name = "frmPaySmsConfirmReq"
        Me.Text = "입금 확인 요청"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label2 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lvPayment As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader14 As ColumnHeader
    Friend WithEvents ColumnHeader9 As ColumnHeader
    Friend WithEvents ColumnHeader15 As ColumnHeader
    Friend WithEvents ColumnHeader17 As ColumnHeader
    Friend WithEvents RcCommentLabel2 As RiverControl.rcCommentLabel
    Friend WithEvents Label10 As Label
    Friend WithEvents txtUserName As RiverControl.RiverTextBox
    Friend WithEvents RcCommentLabel1 As RiverControl.rcCommentLabel
    Friend WithEvents Label4 As Label
    Friend WithEvents txtPayDate As RiverControl.RiverTextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtPayPrice As RiverControl.RiverTextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtSmsMoney As RiverControl.RiverTextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
