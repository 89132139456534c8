<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKsNetPrinterBuy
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKsNetPrinterBuy))
        Me.Label59 = New System.Windows.Forms.Label()
        Me.lblPayTitle = New System.Windows.Forms.Label()
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtKsCatStatus = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtPayPrice = New System.Windows.Forms.Label()
        Me.cboOptionDiv = New RiverControl.RiverCombo()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(696, 384)
        Me.btnCancel.TabIndex = 4
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(600, 384)
        Me.btnOk.TabIndex = 3
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.Label29)
        Me.pnlMain.Controls.Add(Me.Label15)
        Me.pnlMain.Controls.Add(Me.txtPayPrice)
        Me.pnlMain.Controls.Add(Me.cboOptionDiv)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Controls.Add(Me.Label13)
        Me.pnlMain.Controls.Add(Me.Label16)
        Me.pnlMain.Controls.Add(Me.Label17)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.txtKsCatStatus)
        Me.pnlMain.Controls.Add(Me.Label60)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.RcDottedLine1)
        Me.pnlMain.Controls.Add(Me.Label59)
        Me.pnlMain.Controls.Add(Me.lblPayTitle)
        Me.pnlMain.Size = New System.Drawing.Size(776, 368)
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.DimGray
        Me.Label59.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label59.Location = New System.Drawing.Point(8, 32)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(760, 23)
        Me.Label59.TabIndex = 1
        Me.Label59.Text = "엔트로FIT과 결제 연동을 위해서는 단말기를 구매하셔야 합니다. 아래 모델을 보유중인 경우 별도로 구매하지 않으셔도 됩니다."
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPayTitle
        '
        Me.lblPayTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblPayTitle.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblPayTitle.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblPayTitle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPayTitle.Location = New System.Drawing.Point(8, 8)
        Me.lblPayTitle.Name = "lblPayTitle"
        Me.lblPayTitle.Size = New System.Drawing.Size(216, 23)
        Me.lblPayTitle.TabIndex = 0
        Me.lblPayTitle.Text = "결제단말기 구매"
        Me.lblPayTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcDottedLine1
        '
        Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine1.Location = New System.Drawing.Point(8, 64)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(760, 9)
        Me.RcDottedLine1.TabIndex = 2
        Me.RcDottedLine1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(320, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(240, 32)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "SPAY-8800KS"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(320, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(240, 23)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "NFC 애플페이 결제가 가능한 멀티서명패드"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKsCatStatus
        '
        Me.txtKsCatStatus.BackColor = System.Drawing.Color.Transparent
        Me.txtKsCatStatus.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtKsCatStatus.ForeColor = System.Drawing.Color.Black
        Me.txtKsCatStatus.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtKsCatStatus.Location = New System.Drawing.Point(432, 176)
        Me.txtKsCatStatus.Name = "txtKsCatStatus"
        Me.txtKsCatStatus.Size = New System.Drawing.Size(120, 24)
        Me.txtKsCatStatus.TabIndex = 8
        Me.txtKsCatStatus.Text = "택배"
        Me.txtKsCatStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label60.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.DimGray
        Me.Label60.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label60.Location = New System.Drawing.Point(320, 176)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(104, 24)
        Me.Label60.TabIndex = 7
        Me.Label60.Text = "배송방법"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(432, 208)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 24)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "무료배송"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(320, 208)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "배송비"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(568, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 32)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "220,000원"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Location = New System.Drawing.Point(432, 144)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(336, 24)
        Me.Label16.TabIndex = 40
        Me.Label16.Text = "본체 + 케이블 + 매뉴얼"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label17.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.DimGray
        Me.Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Location = New System.Drawing.Point(320, 144)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(104, 24)
        Me.Label17.TabIndex = 39
        Me.Label17.Text = "상품 구성"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayPrice
        '
        Me.txtPayPrice.BackColor = System.Drawing.Color.Transparent
        Me.txtPayPrice.Font = New System.Drawing.Font("맑은 고딕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPayPrice.ForeColor = System.Drawing.Color.OrangeRed
        Me.txtPayPrice.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtPayPrice.Location = New System.Drawing.Point(432, 268)
        Me.txtPayPrice.Name = "txtPayPrice"
        Me.txtPayPrice.Size = New System.Drawing.Size(336, 32)
        Me.txtPayPrice.TabIndex = 44
        Me.txtPayPrice.Text = "0원"
        Me.txtPayPrice.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboOptionDiv
        '
        Me.cboOptionDiv.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboOptionDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOptionDiv.fnSetDefaultTextColor = True
        Me.cboOptionDiv.Font = New System.Drawing.Font("맑은 고딕", 9.75!)
        Me.cboOptionDiv.ItemHeight = 19
        Me.cboOptionDiv.Location = New System.Drawing.Point(432, 240)
        Me.cboOptionDiv.Name = "cboOptionDiv"
        Me.cboOptionDiv.Size = New System.Drawing.Size(336, 25)
        Me.cboOptionDiv.TabIndex = 43
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(320, 272)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(104, 24)
        Me.Label14.TabIndex = 42
        Me.Label14.Text = "결제 금액"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label13.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(320, 240)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 24)
        Me.Label13.TabIndex = 41
        Me.Label13.Text = "옵션 선택"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Location = New System.Drawing.Point(664, 304)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(104, 24)
        Me.Label15.TabIndex = 48
        Me.Label15.Text = "(VAT 포함)"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label29.ForeColor = System.Drawing.Color.DimGray
        Me.Label29.Image = CType(resources.GetObject("Label29.Image"), System.Drawing.Image)
        Me.Label29.Location = New System.Drawing.Point(8, 80)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(300, 280)
        Me.Label29.TabIndex = 49
        Me.Label29.Text = " "
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmKsNetPrinterBuy
        '
        Me.ClientSize = New System.Drawing.Size(792, 416)
        Me.DoubleBuffered = True
        Me.Name = "frmKsNetPrinterBuy"
        Me.Text = "KSNET 단말기 구매"
        Me.pnlMain.ResumeLayout(False)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label59 As Label
    Friend WithEvents lblPayTitle As Label
    Friend WithEvents RcDottedLine1 As RiverControl.rcDottedLine
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txtKsCatStatus As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents txtPayPrice As Label
    Friend WithEvents cboOptionDiv As RiverControl.RiverCombo
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label29 As Label
End Class
