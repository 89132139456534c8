<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm00ShowDialog
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm00ShowDialog))
        Me.btnCancel = New RiverControl.RiverButton()
        Me.btnOk = New RiverControl.RiverButton()
        Me.pnlMain = New RiverControl.RiverPanel()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.Location = New System.Drawing.Point(496, 400)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Guide
        Me.btnCancel.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnCancel.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnCancel.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnCancel.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnCancel.SetImageXGap = 0
        Me.btnCancel.SetImageYGap = 0
        Me.btnCancel.SetLeftRounding = True
        Me.btnCancel.SetOnOff = True
        Me.btnCancel.SetRightRounding = True
        Me.btnCancel.SetSubTextMode = False
        Me.btnCancel.SetXGap = 0
        Me.btnCancel.SetYGap = 0
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "창 닫기"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.ForeColor = System.Drawing.Color.White
        Me.btnOk.Location = New System.Drawing.Point(400, 400)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Guide
        Me.btnOk.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnOk.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnOk.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnOk.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnOk.SetImageXGap = 0
        Me.btnOk.SetImageYGap = 0
        Me.btnOk.SetLeftRounding = True
        Me.btnOk.SetOnOff = True
        Me.btnOk.SetRightRounding = True
        Me.btnOk.SetSubTextMode = False
        Me.btnOk.SetXGap = 0
        Me.btnOk.SetYGap = 0
        Me.btnOk.Size = New System.Drawing.Size(88, 24)
        Me.btnOk.TabIndex = 1
        Me.btnOk.Text = "확인"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'pnlMain
        '
        Me.pnlMain.fnSetGradientColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlMain.fnSetGradientColorEnd = System.Drawing.Color.White
        Me.pnlMain.fnSetOutLineColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pnlMain.Location = New System.Drawing.Point(8, 8)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(576, 384)
        Me.pnlMain.TabIndex = 0
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'frm00ShowDialog
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(592, 432)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.pnlMain)
        Me.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm00ShowDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents btnCancel As RiverControl.RiverButton
    Public WithEvents btnOk As RiverControl.RiverButton
    Public WithEvents pnlMain As RiverControl.RiverPanel
    Friend WithEvents ErrorProvider1 As Windows.Forms.ErrorProvider
End Class
