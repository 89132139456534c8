<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKsNetVanCheck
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
        Me.Label59 = New System.Windows.Forms.Label()
        Me.lblPayTitle = New System.Windows.Forms.Label()
        Me.btnKsVanDiv1 = New RiverControl.RiverButton()
        Me.btnKsVanDiv2 = New RiverControl.RiverButton()
        Me.btnKsVanDiv3 = New RiverControl.RiverButton()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOk
        '
        Me.btnOk.Enabled = False
        Me.btnOk.Visible = False
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.btnKsVanDiv3)
        Me.pnlMain.Controls.Add(Me.btnKsVanDiv2)
        Me.pnlMain.Controls.Add(Me.btnKsVanDiv1)
        Me.pnlMain.Controls.Add(Me.Label59)
        Me.pnlMain.Controls.Add(Me.lblPayTitle)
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
        Me.Label59.TabIndex = 3
        Me.Label59.Text = "KSNET 가맹점으로 등록하기에 앞서 기존 신용카드 가맹점 여부를 확인합니다."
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
        Me.lblPayTitle.TabIndex = 2
        Me.lblPayTitle.Text = "신용카드 가맹점 확인"
        Me.lblPayTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnKsVanDiv1
        '
        Me.btnKsVanDiv1.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnKsVanDiv1.ForeColor = System.Drawing.Color.Black
        Me.btnKsVanDiv1.Location = New System.Drawing.Point(104, 80)
        Me.btnKsVanDiv1.Name = "btnKsVanDiv1"
        Me.btnKsVanDiv1.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.OfficeBlue
        Me.btnKsVanDiv1.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnKsVanDiv1.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnKsVanDiv1.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnKsVanDiv1.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnKsVanDiv1.SetImageXGap = 0
        Me.btnKsVanDiv1.SetImageYGap = 0
        Me.btnKsVanDiv1.SetLeftRounding = True
        Me.btnKsVanDiv1.SetOnOff = True
        Me.btnKsVanDiv1.SetRightRounding = True
        Me.btnKsVanDiv1.SetSubTextMode = True
        Me.btnKsVanDiv1.SetXGap = 0
        Me.btnKsVanDiv1.SetYGap = 0
        Me.btnKsVanDiv1.Size = New System.Drawing.Size(368, 80)
        Me.btnKsVanDiv1.TabIndex = 5
        Me.btnKsVanDiv1.Text = "카드결제기를 처음 신청합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(KSNET 및 타사 " & _
    "포함)"
        Me.btnKsVanDiv1.UseVisualStyleBackColor = True
        '
        'btnKsVanDiv2
        '
        Me.btnKsVanDiv2.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnKsVanDiv2.ForeColor = System.Drawing.Color.Black
        Me.btnKsVanDiv2.Location = New System.Drawing.Point(104, 176)
        Me.btnKsVanDiv2.Name = "btnKsVanDiv2"
        Me.btnKsVanDiv2.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.OfficeBlue
        Me.btnKsVanDiv2.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnKsVanDiv2.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnKsVanDiv2.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnKsVanDiv2.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnKsVanDiv2.SetImageXGap = 0
        Me.btnKsVanDiv2.SetImageYGap = 0
        Me.btnKsVanDiv2.SetLeftRounding = True
        Me.btnKsVanDiv2.SetOnOff = True
        Me.btnKsVanDiv2.SetRightRounding = True
        Me.btnKsVanDiv2.SetSubTextMode = True
        Me.btnKsVanDiv2.SetXGap = 0
        Me.btnKsVanDiv2.SetYGap = 0
        Me.btnKsVanDiv2.Size = New System.Drawing.Size(368, 80)
        Me.btnKsVanDiv2.TabIndex = 6
        Me.btnKsVanDiv2.Text = "타사 카드결제기를 사용중입니다."
        Me.btnKsVanDiv2.UseVisualStyleBackColor = True
        '
        'btnKsVanDiv3
        '
        Me.btnKsVanDiv3.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnKsVanDiv3.ForeColor = System.Drawing.Color.Black
        Me.btnKsVanDiv3.Location = New System.Drawing.Point(104, 272)
        Me.btnKsVanDiv3.Name = "btnKsVanDiv3"
        Me.btnKsVanDiv3.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.OfficeBlue
        Me.btnKsVanDiv3.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnKsVanDiv3.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnKsVanDiv3.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnKsVanDiv3.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnKsVanDiv3.SetImageXGap = 0
        Me.btnKsVanDiv3.SetImageYGap = 0
        Me.btnKsVanDiv3.SetLeftRounding = True
        Me.btnKsVanDiv3.SetOnOff = True
        Me.btnKsVanDiv3.SetRightRounding = True
        Me.btnKsVanDiv3.SetSubTextMode = True
        Me.btnKsVanDiv3.SetXGap = 0
        Me.btnKsVanDiv3.SetYGap = 0
        Me.btnKsVanDiv3.Size = New System.Drawing.Size(368, 80)
        Me.btnKsVanDiv3.TabIndex = 7
        Me.btnKsVanDiv3.Text = "KSNET 카드결제기를 사용중입니다."
        Me.btnKsVanDiv3.UseVisualStyleBackColor = True
        '
        'frmKsNetVanCheck
        '
        Me.ClientSize = New System.Drawing.Size(592, 432)
        Me.DoubleBuffered = True
        Me.Name = "frmKsNetVanCheck"
        Me.Text = "신용카드 가맹점 확인"
        Me.pnlMain.ResumeLayout(False)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents lblPayTitle As System.Windows.Forms.Label
    Friend WithEvents btnKsVanDiv1 As RiverControl.RiverButton
    Friend WithEvents btnKsVanDiv3 As RiverControl.RiverButton
    Friend WithEvents btnKsVanDiv2 As RiverControl.RiverButton
End Class
