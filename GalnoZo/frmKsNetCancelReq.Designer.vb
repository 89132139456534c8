<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmKsNetCancelReq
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKsNetCancelReq))
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtAmount = New System.Windows.Forms.Label()
        Me.lblPayPrice = New System.Windows.Forms.Label()
        Me.txtAuthDate = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtAuthNum = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboPaymentUserName = New RiverControl.RiverCombo()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkPrintTF = New RiverControl.rcCheckBox()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(288, 232)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(192, 232)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.Label3)
        Me.pnlMain.Controls.Add(Me.chkPrintTF)
        Me.pnlMain.Controls.Add(Me.cboPaymentUserName)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.RcDottedLine1)
        Me.pnlMain.Controls.Add(Me.txtAuthNum)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.txtAuthDate)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.txtAmount)
        Me.pnlMain.Controls.Add(Me.lblPayPrice)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(368, 216)
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(376, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "KSNET 거래취소"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAmount
        '
        Me.txtAmount.BackColor = System.Drawing.Color.LavenderBlush
        Me.txtAmount.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtAmount.ForeColor = System.Drawing.Color.OrangeRed
        Me.txtAmount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtAmount.Location = New System.Drawing.Point(104, 104)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(120, 24)
        Me.txtAmount.TabIndex = 6
        Me.txtAmount.Text = "0"
        Me.txtAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPayPrice
        '
        Me.lblPayPrice.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPayPrice.ForeColor = System.Drawing.Color.DimGray
        Me.lblPayPrice.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPayPrice.Location = New System.Drawing.Point(8, 104)
        Me.lblPayPrice.Name = "lblPayPrice"
        Me.lblPayPrice.Size = New System.Drawing.Size(88, 24)
        Me.lblPayPrice.TabIndex = 5
        Me.lblPayPrice.Text = "원결제 금액"
        Me.lblPayPrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAuthDate
        '
        Me.txtAuthDate.BackColor = System.Drawing.Color.Transparent
        Me.txtAuthDate.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtAuthDate.ForeColor = System.Drawing.Color.Black
        Me.txtAuthDate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtAuthDate.Location = New System.Drawing.Point(104, 40)
        Me.txtAuthDate.Name = "txtAuthDate"
        Me.txtAuthDate.Size = New System.Drawing.Size(120, 24)
        Me.txtAuthDate.TabIndex = 2
        Me.txtAuthDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 24)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "결제일자"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAuthNum
        '
        Me.txtAuthNum.BackColor = System.Drawing.Color.Transparent
        Me.txtAuthNum.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtAuthNum.ForeColor = System.Drawing.Color.Black
        Me.txtAuthNum.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtAuthNum.Location = New System.Drawing.Point(104, 72)
        Me.txtAuthNum.Name = "txtAuthNum"
        Me.txtAuthNum.Size = New System.Drawing.Size(120, 24)
        Me.txtAuthNum.TabIndex = 4
        Me.txtAuthNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(8, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 24)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "승인번호"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcDottedLine1
        '
        Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine1.Location = New System.Drawing.Point(8, 136)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(352, 9)
        Me.RcDottedLine1.TabIndex = 7
        Me.RcDottedLine1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 152)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 24)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "취소자"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPaymentUserName
        '
        Me.cboPaymentUserName.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboPaymentUserName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPaymentUserName.fnSetDefaultTextColor = True
        Me.cboPaymentUserName.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboPaymentUserName.ItemHeight = 17
        Me.cboPaymentUserName.Location = New System.Drawing.Point(104, 153)
        Me.cboPaymentUserName.Name = "cboPaymentUserName"
        Me.cboPaymentUserName.Size = New System.Drawing.Size(120, 23)
        Me.cboPaymentUserName.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(8, 184)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 24)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "출력물"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkPrintTF
        '
        Me.chkPrintTF.BackColor = System.Drawing.Color.Transparent
        Me.chkPrintTF.Checked = True
        Me.chkPrintTF.EventEnabled = True
        Me.chkPrintTF.fnGetText = "영수증"
        Me.chkPrintTF.Location = New System.Drawing.Point(104, 184)
        Me.chkPrintTF.Name = "chkPrintTF"
        Me.chkPrintTF.Size = New System.Drawing.Size(176, 24)
        Me.chkPrintTF.TabIndex = 11
        '
        'frmKsNetCancelReq
        '
        Me.ClientSize = New System.Drawing.Size(384, 264)
        Me.DoubleBuffered = True
        Me.Name = "frmKsNetCancelReq"
        Me.Text = "KSNET 거래취소"
        Me.pnlMain.ResumeLayout(False)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label14 As Label
    Friend WithEvents txtAmount As Label
    Friend WithEvents lblPayPrice As Label
    Friend WithEvents RcDottedLine1 As RiverControl.rcDottedLine
    Friend WithEvents txtAuthNum As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents txtAuthDate As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents cboPaymentUserName As RiverControl.RiverCombo
    Friend WithEvents Label3 As Label
    Friend WithEvents chkPrintTF As RiverControl.rcCheckBox
End Class
