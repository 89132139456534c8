<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKsNetRegister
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
        Me.lblPayTitle = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.btnCompanyDiv1 = New RiverControl.RiverButton()
        Me.btnCompanyDiv2 = New RiverControl.RiverButton()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(496, 248)
        Me.btnCancel.TabIndex = 1
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(400, 248)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Visible = False
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.btnCompanyDiv2)
        Me.pnlMain.Controls.Add(Me.btnCompanyDiv1)
        Me.pnlMain.Controls.Add(Me.Label59)
        Me.pnlMain.Controls.Add(Me.lblPayTitle)
        Me.pnlMain.Size = New System.Drawing.Size(576, 232)
        Me.pnlMain.TabIndex = 2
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
        Me.lblPayTitle.Text = "KSNET 가맹점 등록"
        Me.lblPayTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label59.Text = "KSNET 가맹점으로 등록하여, 엔트로FIT을 더욱 강력하게 사용해 보세요."
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCompanyDiv1
        '
        Me.btnCompanyDiv1.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnCompanyDiv1.ForeColor = System.Drawing.Color.Black
        Me.btnCompanyDiv1.Location = New System.Drawing.Point(72, 104)
        Me.btnCompanyDiv1.Name = "btnCompanyDiv1"
        Me.btnCompanyDiv1.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.OfficeBlue
        Me.btnCompanyDiv1.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCompanyDiv1.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCompanyDiv1.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCompanyDiv1.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCompanyDiv1.SetImageXGap = 0
        Me.btnCompanyDiv1.SetImageYGap = 0
        Me.btnCompanyDiv1.SetLeftRounding = True
        Me.btnCompanyDiv1.SetOnOff = True
        Me.btnCompanyDiv1.SetRightRounding = True
        Me.btnCompanyDiv1.SetSubTextMode = False
        Me.btnCompanyDiv1.SetXGap = 0
        Me.btnCompanyDiv1.SetYGap = 0
        Me.btnCompanyDiv1.Size = New System.Drawing.Size(176, 64)
        Me.btnCompanyDiv1.TabIndex = 2
        Me.btnCompanyDiv1.Text = "개인사업자"
        Me.btnCompanyDiv1.UseVisualStyleBackColor = True
        '
        'btnCompanyDiv2
        '
        Me.btnCompanyDiv2.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnCompanyDiv2.ForeColor = System.Drawing.Color.Black
        Me.btnCompanyDiv2.Location = New System.Drawing.Point(328, 104)
        Me.btnCompanyDiv2.Name = "btnCompanyDiv2"
        Me.btnCompanyDiv2.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.OfficeBlue
        Me.btnCompanyDiv2.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCompanyDiv2.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCompanyDiv2.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCompanyDiv2.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCompanyDiv2.SetImageXGap = 0
        Me.btnCompanyDiv2.SetImageYGap = 0
        Me.btnCompanyDiv2.SetLeftRounding = True
        Me.btnCompanyDiv2.SetOnOff = True
        Me.btnCompanyDiv2.SetRightRounding = True
        Me.btnCompanyDiv2.SetSubTextMode = False
        Me.btnCompanyDiv2.SetXGap = 0
        Me.btnCompanyDiv2.SetYGap = 0
        Me.btnCompanyDiv2.Size = New System.Drawing.Size(176, 64)
        Me.btnCompanyDiv2.TabIndex = 3
        Me.btnCompanyDiv2.Text = "법인사업자"
        Me.btnCompanyDiv2.UseVisualStyleBackColor = True
        '
        'frmKsNetRegister
        '
        Me.ClientSize = New System.Drawing.Size(592, 280)
        Me.DoubleBuffered = True
        Me.Name = "frmKsNetRegister"
        Me.Text = "KSNET 가맹점 등록"
        Me.pnlMain.ResumeLayout(False)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblPayTitle As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents btnCompanyDiv2 As RiverControl.RiverButton
    Friend WithEvents btnCompanyDiv1 As RiverControl.RiverButton
End Class
