<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSmsPayStep3
    Inherits GalnoZo.frm00ShowDialog

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSmsPayStep3))
        Me.btnPayMethod2 = New RiverControl.RiverButton()
        Me.btnPayMethod4 = New RiverControl.RiverButton()
        Me.btnPayMethod3 = New RiverControl.RiverButton()
        Me.btnPayMethod1 = New RiverControl.RiverButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPayPrice = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtUserName = New System.Windows.Forms.Label()
        Me.txtUserMobile = New System.Windows.Forms.Label()
        Me.txtProductName = New System.Windows.Forms.Label()
        Me.btnPayMethod5 = New RiverControl.RiverButton()
        Me.btnZensatecCompany = New RiverControl.RiverButton()
        Me.btnTranEstimate = New RiverControl.RiverButton()
        Me.btnTranReceipt = New RiverControl.RiverButton()
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(296, 352)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(200, 352)
        Me.btnOk.Text = "결제하기"
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.btnZensatecCompany)
        Me.pnlMain.Controls.Add(Me.btnTranEstimate)
        Me.pnlMain.Controls.Add(Me.btnTranReceipt)
        Me.pnlMain.Controls.Add(Me.RcDottedLine1)
        Me.pnlMain.Controls.Add(Me.btnPayMethod5)
        Me.pnlMain.Controls.Add(Me.txtProductName)
        Me.pnlMain.Controls.Add(Me.txtUserMobile)
        Me.pnlMain.Controls.Add(Me.txtUserName)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.Label12)
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.btnPayMethod2)
        Me.pnlMain.Controls.Add(Me.btnPayMethod4)
        Me.pnlMain.Controls.Add(Me.btnPayMethod3)
        Me.pnlMain.Controls.Add(Me.btnPayMethod1)
        Me.pnlMain.Controls.Add(Me.Label5)
        Me.pnlMain.Controls.Add(Me.txtPayPrice)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.Label15)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(376, 336)
        '
        'btnPayMethod2
        '
        Me.btnPayMethod2.ForeColor = System.Drawing.Color.White
        Me.btnPayMethod2.Location = New System.Drawing.Point(248, 192)
        Me.btnPayMethod2.Name = "btnPayMethod2"
        Me.btnPayMethod2.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue3D
        Me.btnPayMethod2.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPayMethod2.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPayMethod2.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPayMethod2.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPayMethod2.SetFocusMark = True
        Me.btnPayMethod2.SetImageXGap = 0
        Me.btnPayMethod2.SetImageYGap = 0
        Me.btnPayMethod2.SetLeftRounding = True
        Me.btnPayMethod2.SetOnOff = False
        Me.btnPayMethod2.SetRightRounding = True
        Me.btnPayMethod2.SetSubTextMode = False
        Me.btnPayMethod2.SetXGap = 0
        Me.btnPayMethod2.SetYGap = 0
        Me.btnPayMethod2.Size = New System.Drawing.Size(120, 24)
        Me.btnPayMethod2.TabIndex = 12
        Me.btnPayMethod2.Text = "실시간 계좌이체"
        Me.btnPayMethod2.UseVisualStyleBackColor = True
        '
        'btnPayMethod4
        '
        Me.btnPayMethod4.ForeColor = System.Drawing.Color.White
        Me.btnPayMethod4.Location = New System.Drawing.Point(248, 224)
        Me.btnPayMethod4.Name = "btnPayMethod4"
        Me.btnPayMethod4.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue3D
        Me.btnPayMethod4.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPayMethod4.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPayMethod4.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPayMethod4.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPayMethod4.SetFocusMark = True
        Me.btnPayMethod4.SetImageXGap = 0
        Me.btnPayMethod4.SetImageYGap = 0
        Me.btnPayMethod4.SetLeftRounding = True
        Me.btnPayMethod4.SetOnOff = False
        Me.btnPayMethod4.SetRightRounding = True
        Me.btnPayMethod4.SetSubTextMode = False
        Me.btnPayMethod4.SetXGap = 0
        Me.btnPayMethod4.SetYGap = 0
        Me.btnPayMethod4.Size = New System.Drawing.Size(120, 24)
        Me.btnPayMethod4.TabIndex = 14
        Me.btnPayMethod4.Text = "휴대폰"
        Me.btnPayMethod4.UseVisualStyleBackColor = True
        '
        'btnPayMethod3
        '
        Me.btnPayMethod3.ForeColor = System.Drawing.Color.White
        Me.btnPayMethod3.Location = New System.Drawing.Point(120, 224)
        Me.btnPayMethod3.Name = "btnPayMethod3"
        Me.btnPayMethod3.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue3D
        Me.btnPayMethod3.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPayMethod3.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPayMethod3.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPayMethod3.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPayMethod3.SetFocusMark = True
        Me.btnPayMethod3.SetImageXGap = 0
        Me.btnPayMethod3.SetImageYGap = 0
        Me.btnPayMethod3.SetLeftRounding = True
        Me.btnPayMethod3.SetOnOff = False
        Me.btnPayMethod3.SetRightRounding = True
        Me.btnPayMethod3.SetSubTextMode = False
        Me.btnPayMethod3.SetXGap = 0
        Me.btnPayMethod3.SetYGap = 0
        Me.btnPayMethod3.Size = New System.Drawing.Size(120, 24)
        Me.btnPayMethod3.TabIndex = 13
        Me.btnPayMethod3.Text = "가상계좌"
        Me.btnPayMethod3.UseVisualStyleBackColor = True
        '
        'btnPayMethod1
        '
        Me.btnPayMethod1.ForeColor = System.Drawing.Color.White
        Me.btnPayMethod1.Location = New System.Drawing.Point(120, 192)
        Me.btnPayMethod1.Name = "btnPayMethod1"
        Me.btnPayMethod1.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue3D
        Me.btnPayMethod1.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPayMethod1.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPayMethod1.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPayMethod1.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPayMethod1.SetFocusMark = True
        Me.btnPayMethod1.SetImageXGap = 0
        Me.btnPayMethod1.SetImageYGap = 0
        Me.btnPayMethod1.SetLeftRounding = True
        Me.btnPayMethod1.SetOnOff = True
        Me.btnPayMethod1.SetRightRounding = True
        Me.btnPayMethod1.SetSubTextMode = False
        Me.btnPayMethod1.SetXGap = 0
        Me.btnPayMethod1.SetYGap = 0
        Me.btnPayMethod1.Size = New System.Drawing.Size(120, 24)
        Me.btnPayMethod1.TabIndex = 11
        Me.btnPayMethod1.Text = "신용카드"
        Me.btnPayMethod1.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(8, 192)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 24)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "결제방법"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayPrice
        '
        Me.txtPayPrice.BackColor = System.Drawing.Color.Transparent
        Me.txtPayPrice.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPayPrice.ForeColor = System.Drawing.Color.OrangeRed
        Me.txtPayPrice.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtPayPrice.Location = New System.Drawing.Point(120, 160)
        Me.txtPayPrice.Name = "txtPayPrice"
        Me.txtPayPrice.Size = New System.Drawing.Size(224, 24)
        Me.txtPayPrice.TabIndex = 9
        Me.txtPayPrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "결제금액"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Location = New System.Drawing.Point(8, 32)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(360, 23)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "결제 방법을 선택하여 주세요."
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(360, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "결제 방법"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Location = New System.Drawing.Point(8, 96)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 24)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "휴대폰"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "주문자"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label2.Text = "주문상품"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserName
        '
        Me.txtUserName.BackColor = System.Drawing.Color.Transparent
        Me.txtUserName.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtUserName.ForeColor = System.Drawing.Color.Black
        Me.txtUserName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtUserName.Location = New System.Drawing.Point(120, 64)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(224, 24)
        Me.txtUserName.TabIndex = 3
        Me.txtUserName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserMobile
        '
        Me.txtUserMobile.BackColor = System.Drawing.Color.Transparent
        Me.txtUserMobile.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtUserMobile.ForeColor = System.Drawing.Color.Black
        Me.txtUserMobile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtUserMobile.Location = New System.Drawing.Point(120, 96)
        Me.txtUserMobile.Name = "txtUserMobile"
        Me.txtUserMobile.Size = New System.Drawing.Size(224, 24)
        Me.txtUserMobile.TabIndex = 5
        Me.txtUserMobile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtProductName
        '
        Me.txtProductName.BackColor = System.Drawing.Color.Transparent
        Me.txtProductName.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtProductName.ForeColor = System.Drawing.Color.Black
        Me.txtProductName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtProductName.Location = New System.Drawing.Point(120, 128)
        Me.txtProductName.Name = "txtProductName"
        Me.txtProductName.Size = New System.Drawing.Size(224, 24)
        Me.txtProductName.TabIndex = 7
        Me.txtProductName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnPayMethod5
        '
        Me.btnPayMethod5.ForeColor = System.Drawing.Color.White
        Me.btnPayMethod5.Location = New System.Drawing.Point(120, 256)
        Me.btnPayMethod5.Name = "btnPayMethod5"
        Me.btnPayMethod5.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Blue3D
        Me.btnPayMethod5.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnPayMethod5.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnPayMethod5.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnPayMethod5.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnPayMethod5.SetFocusMark = True
        Me.btnPayMethod5.SetImageXGap = 0
        Me.btnPayMethod5.SetImageYGap = 0
        Me.btnPayMethod5.SetLeftRounding = True
        Me.btnPayMethod5.SetOnOff = False
        Me.btnPayMethod5.SetRightRounding = True
        Me.btnPayMethod5.SetSubTextMode = False
        Me.btnPayMethod5.SetXGap = 0
        Me.btnPayMethod5.SetYGap = 0
        Me.btnPayMethod5.Size = New System.Drawing.Size(120, 24)
        Me.btnPayMethod5.TabIndex = 32
        Me.btnPayMethod5.Text = "무통장"
        Me.btnPayMethod5.UseVisualStyleBackColor = True
        '
        'btnZensatecCompany
        '
        Me.btnZensatecCompany.ForeColor = System.Drawing.Color.Black
        Me.btnZensatecCompany.Location = New System.Drawing.Point(8, 304)
        Me.btnZensatecCompany.Name = "btnZensatecCompany"
        Me.btnZensatecCompany.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.White3D
        Me.btnZensatecCompany.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnZensatecCompany.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnZensatecCompany.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnZensatecCompany.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnZensatecCompany.SetFocusMark = True
        Me.btnZensatecCompany.SetImageXGap = 0
        Me.btnZensatecCompany.SetImageYGap = 0
        Me.btnZensatecCompany.SetLeftRounding = True
        Me.btnZensatecCompany.SetOnOff = True
        Me.btnZensatecCompany.SetRightRounding = True
        Me.btnZensatecCompany.SetSubTextMode = False
        Me.btnZensatecCompany.SetXGap = 0
        Me.btnZensatecCompany.SetYGap = 0
        Me.btnZensatecCompany.Size = New System.Drawing.Size(136, 24)
        Me.btnZensatecCompany.TabIndex = 76
        Me.btnZensatecCompany.Text = "사업자등록증 사본"
        Me.btnZensatecCompany.UseVisualStyleBackColor = True
        '
        'btnTranEstimate
        '
        Me.btnTranEstimate.ForeColor = System.Drawing.Color.Black
        Me.btnTranEstimate.Location = New System.Drawing.Point(264, 304)
        Me.btnTranEstimate.Name = "btnTranEstimate"
        Me.btnTranEstimate.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.White3D
        Me.btnTranEstimate.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnTranEstimate.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnTranEstimate.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnTranEstimate.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnTranEstimate.SetFocusMark = True
        Me.btnTranEstimate.SetImageXGap = 0
        Me.btnTranEstimate.SetImageYGap = 0
        Me.btnTranEstimate.SetLeftRounding = True
        Me.btnTranEstimate.SetOnOff = True
        Me.btnTranEstimate.SetRightRounding = True
        Me.btnTranEstimate.SetSubTextMode = False
        Me.btnTranEstimate.SetXGap = 0
        Me.btnTranEstimate.SetYGap = 0
        Me.btnTranEstimate.Size = New System.Drawing.Size(104, 24)
        Me.btnTranEstimate.TabIndex = 75
        Me.btnTranEstimate.Text = "견적서"
        Me.btnTranEstimate.UseVisualStyleBackColor = True
        '
        'btnTranReceipt
        '
        Me.btnTranReceipt.ForeColor = System.Drawing.Color.Black
        Me.btnTranReceipt.Location = New System.Drawing.Point(152, 304)
        Me.btnTranReceipt.Name = "btnTranReceipt"
        Me.btnTranReceipt.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.White3D
        Me.btnTranReceipt.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnTranReceipt.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnTranReceipt.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnTranReceipt.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnTranReceipt.SetFocusMark = True
        Me.btnTranReceipt.SetImageXGap = 0
        Me.btnTranReceipt.SetImageYGap = 0
        Me.btnTranReceipt.SetLeftRounding = True
        Me.btnTranReceipt.SetOnOff = True
        Me.btnTranReceipt.SetRightRounding = True
        Me.btnTranReceipt.SetSubTextMode = False
        Me.btnTranReceipt.SetXGap = 0
        Me.btnTranReceipt.SetYGap = 0
        Me.btnTranReceipt.Size = New System.Drawing.Size(104, 24)
        Me.btnTranReceipt.TabIndex = 74
        Me.btnTranReceipt.Text = "거래명세표"
        Me.btnTranReceipt.UseVisualStyleBackColor = True
        '
        'RcDottedLine1
        '
        Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine1.Location = New System.Drawing.Point(8, 288)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(360, 9)
        Me.RcDottedLine1.TabIndex = 73
        Me.RcDottedLine1.TabStop = False
        '
        'frmSmsPayStep3
        '
        Me.ClientSize = New System.Drawing.Size(392, 384)
        Me.DoubleBuffered = True
        Me.Name = "frmSmsPayStep3"
        Me.Text = "결제 방법"
        Me.pnlMain.ResumeLayout(False)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnPayMethod2 As RiverControl.RiverButton
    Friend WithEvents btnPayMethod4 As RiverControl.RiverButton
    Friend WithEvents btnPayMethod3 As RiverControl.RiverButton
    Friend WithEvents btnPayMethod1 As RiverControl.RiverButton
    Friend WithEvents Label5 As Label
    Friend WithEvents txtPayPrice As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents txtProductName As Label
    Friend WithEvents txtUserMobile As Label
    Friend WithEvents txtUserName As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents btnPayMethod5 As RiverControl.RiverButton
    Friend WithEvents btnZensatecCompany As RiverControl.RiverButton
    Friend WithEvents btnTranEstimate As RiverControl.RiverButton
    Friend WithEvents btnTranReceipt As RiverControl.RiverButton
    Friend WithEvents RcDottedLine1 As RiverControl.rcDottedLine
End Class
