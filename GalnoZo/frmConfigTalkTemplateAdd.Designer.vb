<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmConfigTalkTemplateAdd
    Inherits GalnoZo.frm00ShowDialog

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.pnlMain.Size = New System.Drawing.Size(496, 384)
        Me.btnOk.Location = New System.Drawing.Point(320, 400)
        Me.btnCancel.Location = New System.Drawing.Point(416, 400)
        Me.btnOk.Text = "등록 신청"
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 0, "템플릿 이름", Me.txtTempName)
        Me.txtTempMessage.Multiline = True
        Me.txtTempMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTempMessage.Location = New System.Drawing.Point(8, 42)
        Me.txtTempMessage.Size = New System.Drawing.Size(232, 252)
        Me.pnlMain.Controls.Add(Me.txtTempMessage)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 11, "", Me.chkButtonTF)
        Me.chkButtonTF.Location = New System.Drawing.Point(8, 298)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 12, "버튼 이름", Me.txtButtonName)
        FUNC_LAYOUT.fnAddField(Me.pnlMain, 0, 13, "버튼 링크", Me.txtButtonLink)
        Me.txtButtonName.Enabled = False
        Me.txtButtonLink.Enabled = False
        Me.lvKakaoVars.Location = New System.Drawing.Point(256, 12)
        Me.lvKakaoVars.Size = New System.Drawing.Size(232, 364)
        Me.lvKakaoVars.View = System.Windows.Forms.View.Details
        Me.lvKakaoVars.FullRowSelect = True
        Me.lvKakaoVars.Columns.Add("변수", 80)
        Me.lvKakaoVars.Columns.Add("설명 (더블클릭하면 추가)", 140)
        Me.pnlMain.Controls.Add(Me.lvKakaoVars)
        Me.ClientSize = New System.Drawing.Size(512, 432)
        Me.Name = "frmConfigTalkTemplateAdd"
        Me.Text = "알림톡 템플릿 등록"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents txtTempName As New RiverControl.RiverTextBox With {.Name = "txtTempName"}
    Friend WithEvents txtTempMessage As New RiverControl.RiverTextBox With {.Name = "txtTempMessage"}
    Friend WithEvents chkButtonTF As New RiverControl.rcCheckBox With {.Name = "chkButtonTF", .Text = "링크 버튼 사용"}
    Friend WithEvents txtButtonName As New RiverControl.RiverTextBox With {.Name = "txtButtonName"}
    Friend WithEvents txtButtonLink As New RiverControl.RiverTextBox With {.Name = "txtButtonLink"}
    Friend WithEvents lvKakaoVars As New RiverControl.RiverLsitView With {.Name = "lvKakaoVars"}
End Class
