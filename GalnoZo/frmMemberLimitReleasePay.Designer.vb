<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberLimitReleasePay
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemberLimitReleasePay))
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.txtMemberCount = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lvMemberLimit = New RiverControl.RiverLsitView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtReleaseCount = New RiverControl.RiverTextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtPaymentMoney = New RiverControl.RiverTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtMemberLimit = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(448, 432)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(352, 432)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.Label6)
        Me.pnlMain.Controls.Add(Me.RcDottedLine1)
        Me.pnlMain.Controls.Add(Me.txtMemberCount)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.lvMemberLimit)
        Me.pnlMain.Controls.Add(Me.txtReleaseCount)
        Me.pnlMain.Controls.Add(Me.Label10)
        Me.pnlMain.Controls.Add(Me.txtPaymentMoney)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Controls.Add(Me.txtMemberLimit)
        Me.pnlMain.Controls.Add(Me.Label31)
        Me.pnlMain.Size = New System.Drawing.Size(528, 416)
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(256, 384)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 24)
        Me.Label4.TabIndex = 76
        Me.Label4.Text = "*부가세 포함 금액"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(8, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 24)
        Me.Label6.TabIndex = 75
        Me.Label6.Text = "단계 선택"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcDottedLine1
        '
        Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine1.Location = New System.Drawing.Point(8, 144)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(512, 9)
        Me.RcDottedLine1.TabIndex = 74
        Me.RcDottedLine1.TabStop = False
        '
        'txtMemberCount
        '
        Me.txtMemberCount.BackColor = System.Drawing.Color.Transparent
        Me.txtMemberCount.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberCount.ForeColor = System.Drawing.Color.Black
        Me.txtMemberCount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMemberCount.Location = New System.Drawing.Point(120, 81)
        Me.txtMemberCount.Name = "txtMemberCount"
        Me.txtMemberCount.Size = New System.Drawing.Size(104, 23)
        Me.txtMemberCount.TabIndex = 73
        Me.txtMemberCount.Text = "0명"
        Me.txtMemberCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 72
        Me.Label5.Text = "등록 인원"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(512, 40)
        Me.Label2.TabIndex = 64
        Me.Label2.Text = "회원 제한 해제는 1회 결제로 영구 해제가 되며, 단계별로 해제가 가능합니다. 서비스 특성상 결제 후 환불이 되지 않습니다."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvMemberLimit
        '
        Me.lvMemberLimit.AllowColumnReorder = True
        Me.lvMemberLimit.AutoNoResult = False
        Me.lvMemberLimit.AutoSort = True
        Me.lvMemberLimit.AutoSortEndUpdate = True
        Me.lvMemberLimit.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lvMemberLimit.fnSetColumnSizeSaveTF = True
        Me.lvMemberLimit.fnUseFilterTF = False
        Me.lvMemberLimit.FullRowSelect = True
        Me.lvMemberLimit.GridLines = True
        Me.lvMemberLimit.HideSelection = False
        Me.lvMemberLimit.Location = New System.Drawing.Point(120, 160)
        Me.lvMemberLimit.MultiSelect = False
        Me.lvMemberLimit.Name = "lvMemberLimit"
        Me.lvMemberLimit.Size = New System.Drawing.Size(400, 184)
        Me.lvMemberLimit.TabIndex = 65
        Me.lvMemberLimit.UseCompatibleStateImageBehavior = False
        Me.lvMemberLimit.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "단계"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "제한 인원"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "단계 금액"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "합산 금액"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 100
        '
        'txtReleaseCount
        '
        Me.txtReleaseCount.BackColor = System.Drawing.Color.White
        Me.txtReleaseCount.ForeColor = System.Drawing.Color.Black
        Me.txtReleaseCount.Location = New System.Drawing.Point(120, 352)
        Me.txtReleaseCount.MaxLength = 10
        Me.txtReleaseCount.Name = "txtReleaseCount"
        Me.txtReleaseCount.SetBackColor = System.Drawing.Color.White
        Me.txtReleaseCount.SetBackColorChange = True
        Me.txtReleaseCount.SetEnterToTabTF = False
        Me.txtReleaseCount.SetForeColor = System.Drawing.Color.Black
        Me.txtReleaseCount.SetInputAutoComma = True
        Me.txtReleaseCount.SetInputDecimalPoint = False
        Me.txtReleaseCount.SetInputMinus = False
        Me.txtReleaseCount.SetInputNumber = False
        Me.txtReleaseCount.SetInputPlus = False
        Me.txtReleaseCount.Size = New System.Drawing.Size(128, 23)
        Me.txtReleaseCount.TabIndex = 69
        Me.txtReleaseCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtReleaseCount.TextDefault = ""
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(8, 352)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 24)
        Me.Label10.TabIndex = 68
        Me.Label10.Text = "해제후 인원"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPaymentMoney
        '
        Me.txtPaymentMoney.BackColor = System.Drawing.Color.White
        Me.txtPaymentMoney.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPaymentMoney.ForeColor = System.Drawing.Color.OrangeRed
        Me.txtPaymentMoney.Location = New System.Drawing.Point(120, 384)
        Me.txtPaymentMoney.MaxLength = 10
        Me.txtPaymentMoney.Name = "txtPaymentMoney"
        Me.txtPaymentMoney.ReadOnly = True
        Me.txtPaymentMoney.SetBackColor = System.Drawing.Color.White
        Me.txtPaymentMoney.SetBackColorChange = True
        Me.txtPaymentMoney.SetEnterToTabTF = False
        Me.txtPaymentMoney.SetForeColor = System.Drawing.Color.OrangeRed
        Me.txtPaymentMoney.SetInputAutoComma = True
        Me.txtPaymentMoney.SetInputDecimalPoint = False
        Me.txtPaymentMoney.SetInputMinus = False
        Me.txtPaymentMoney.SetInputNumber = False
        Me.txtPaymentMoney.SetInputPlus = False
        Me.txtPaymentMoney.Size = New System.Drawing.Size(128, 25)
        Me.txtPaymentMoney.TabIndex = 71
        Me.txtPaymentMoney.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaymentMoney.TextDefault = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 384)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 70
        Me.Label1.Text = "결제할 금액"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(512, 23)
        Me.Label14.TabIndex = 63
        Me.Label14.Text = "회원 제한 해제"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemberLimit
        '
        Me.txtMemberLimit.BackColor = System.Drawing.Color.Transparent
        Me.txtMemberLimit.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberLimit.ForeColor = System.Drawing.Color.Black
        Me.txtMemberLimit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMemberLimit.Location = New System.Drawing.Point(120, 113)
        Me.txtMemberLimit.Name = "txtMemberLimit"
        Me.txtMemberLimit.Size = New System.Drawing.Size(104, 23)
        Me.txtMemberLimit.TabIndex = 67
        Me.txtMemberLimit.Text = "0명"
        Me.txtMemberLimit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label31.ForeColor = System.Drawing.Color.DimGray
        Me.Label31.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label31.Location = New System.Drawing.Point(8, 112)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(104, 24)
        Me.Label31.TabIndex = 66
        Me.Label31.Text = "현재 제한"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMemberLimitReleasePay
        '
        Me.ClientSize = New System.Drawing.Size(544, 464)
        Me.DoubleBuffered = True
        Me.Name = "frmMemberLimitReleasePay"
        Me.Text = "회원 제한 해제"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label4 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents RcDottedLine1 As RiverControl.rcDottedLine
    Friend WithEvents txtMemberCount As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lvMemberLimit As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents txtReleaseCount As RiverControl.RiverTextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtPaymentMoney As RiverControl.RiverTextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents txtMemberLimit As Label
    Friend WithEvents Label31 As Label
End Class
