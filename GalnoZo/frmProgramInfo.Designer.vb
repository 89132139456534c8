<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProgramInfo
    Inherits GalnoZo.frm00ShowDialog

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProgramInfo))
        Me.btnCompanyHomepage = New System.Windows.Forms.Label()
        Me.btnProjectHomepage = New System.Windows.Forms.Label()
        Me.RcDottedLine1 = New RiverControl.rcDottedLine()
        Me.btnUpdate = New RiverControl.RiverButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtLastVersion = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCurrentVersion = New System.Windows.Forms.Label()
        Me.btnAppIcon = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(320, 336)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(224, 336)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.btnCompanyHomepage)
        Me.pnlMain.Controls.Add(Me.btnProjectHomepage)
        Me.pnlMain.Controls.Add(Me.RcDottedLine1)
        Me.pnlMain.Controls.Add(Me.btnUpdate)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.txtLastVersion)
        Me.pnlMain.Controls.Add(Me.Label4)
        Me.pnlMain.Controls.Add(Me.txtCurrentVersion)
        Me.pnlMain.Controls.Add(Me.btnAppIcon)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(400, 320)
        '
        'btnCompanyHomepage
        '
        Me.btnCompanyHomepage.BackColor = System.Drawing.Color.Transparent
        Me.btnCompanyHomepage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCompanyHomepage.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnCompanyHomepage.ForeColor = System.Drawing.Color.DimGray
        Me.btnCompanyHomepage.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCompanyHomepage.Location = New System.Drawing.Point(16, 280)
        Me.btnCompanyHomepage.Name = "btnCompanyHomepage"
        Me.btnCompanyHomepage.Size = New System.Drawing.Size(144, 24)
        Me.btnCompanyHomepage.TabIndex = 29
        Me.btnCompanyHomepage.Text = "예제회사 홈페이지"
        Me.btnCompanyHomepage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnProjectHomepage
        '
        Me.btnProjectHomepage.BackColor = System.Drawing.Color.Transparent
        Me.btnProjectHomepage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnProjectHomepage.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnProjectHomepage.ForeColor = System.Drawing.Color.DimGray
        Me.btnProjectHomepage.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnProjectHomepage.Location = New System.Drawing.Point(16, 248)
        Me.btnProjectHomepage.Name = "btnProjectHomepage"
        Me.btnProjectHomepage.Size = New System.Drawing.Size(144, 24)
        Me.btnProjectHomepage.TabIndex = 28
        Me.btnProjectHomepage.Text = "엔트로FIT 홈페이지"
        Me.btnProjectHomepage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RcDottedLine1
        '
        Me.RcDottedLine1.BackColor = System.Drawing.Color.Transparent
        Me.RcDottedLine1.BackgroundImage = CType(resources.GetObject("RcDottedLine1.BackgroundImage"), System.Drawing.Image)
        Me.RcDottedLine1.Location = New System.Drawing.Point(8, 200)
        Me.RcDottedLine1.Name = "RcDottedLine1"
        Me.RcDottedLine1.Size = New System.Drawing.Size(384, 9)
        Me.RcDottedLine1.TabIndex = 27
        Me.RcDottedLine1.TabStop = False
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.Color.White
        Me.btnUpdate.ForeColor = System.Drawing.Color.Black
        Me.btnUpdate.Location = New System.Drawing.Point(272, 168)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.ButtonOutLine
        Me.btnUpdate.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnUpdate.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnUpdate.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnUpdate.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnUpdate.SetImageXGap = 0
        Me.btnUpdate.SetImageYGap = 0
        Me.btnUpdate.SetLeftRounding = True
        Me.btnUpdate.SetOnOff = True
        Me.btnUpdate.SetRightRounding = True
        Me.btnUpdate.SetSubTextMode = False
        Me.btnUpdate.SetXGap = 0
        Me.btnUpdate.SetYGap = 0
        Me.btnUpdate.Size = New System.Drawing.Size(120, 24)
        Me.btnUpdate.TabIndex = 26
        Me.btnUpdate.Text = "업데이트"
        Me.btnUpdate.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(16, 168)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 24)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "최신 버전"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLastVersion
        '
        Me.txtLastVersion.BackColor = System.Drawing.Color.Transparent
        Me.txtLastVersion.ForeColor = System.Drawing.Color.Black
        Me.txtLastVersion.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtLastVersion.Location = New System.Drawing.Point(112, 168)
        Me.txtLastVersion.Name = "txtLastVersion"
        Me.txtLastVersion.Size = New System.Drawing.Size(144, 24)
        Me.txtLastVersion.TabIndex = 25
        Me.txtLastVersion.Text = "최신버전입니다."
        Me.txtLastVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(16, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 24)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "현재 버전"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCurrentVersion
        '
        Me.txtCurrentVersion.BackColor = System.Drawing.Color.Transparent
        Me.txtCurrentVersion.ForeColor = System.Drawing.Color.Black
        Me.txtCurrentVersion.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCurrentVersion.Location = New System.Drawing.Point(112, 136)
        Me.txtCurrentVersion.Name = "txtCurrentVersion"
        Me.txtCurrentVersion.Size = New System.Drawing.Size(144, 24)
        Me.txtCurrentVersion.TabIndex = 23
        Me.txtCurrentVersion.Text = "1.0.0.0"
        Me.txtCurrentVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAppIcon
        '
        Me.btnAppIcon.BackColor = System.Drawing.Color.Transparent
        Me.btnAppIcon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAppIcon.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnAppIcon.ForeColor = System.Drawing.Color.Black
        Me.btnAppIcon.Image = CType(resources.GetObject("btnAppIcon.Image"), System.Drawing.Image)
        Me.btnAppIcon.Location = New System.Drawing.Point(16, 16)
        Me.btnAppIcon.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAppIcon.Name = "btnAppIcon"
        Me.btnAppIcon.Size = New System.Drawing.Size(74, 74)
        Me.btnAppIcon.TabIndex = 20
        Me.btnAppIcon.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(16, 104)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(224, 23)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "엔트로FIT"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmProgramInfo
        '
        Me.ClientSize = New System.Drawing.Size(416, 368)
        Me.DoubleBuffered = True
        Me.Name = "frmProgramInfo"
        Me.Text = "프로그램 정보"
        Me.pnlMain.ResumeLayout(False)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCompanyHomepage As Label
    Friend WithEvents btnProjectHomepage As Label
    Friend WithEvents RcDottedLine1 As RiverControl.rcDottedLine
    Friend WithEvents btnUpdate As RiverControl.RiverButton
    Friend WithEvents Label1 As Label
    Friend WithEvents txtLastVersion As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents txtCurrentVersion As Label
    Friend WithEvents btnAppIcon As Label
    Friend WithEvents Label14 As Label
End Class
