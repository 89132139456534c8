<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigSavedMessageAdd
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
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtContents = New System.Windows.Forms.TextBox()
        Me.lvMacro = New RiverControl.RiverLsitView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.RcCommentLabel1 = New RiverControl.rcCommentLabel()
        Me.RcCommentLabel2 = New RiverControl.rcCommentLabel()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(328, 408)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(232, 408)
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.RcCommentLabel2)
        Me.pnlMain.Controls.Add(Me.RcCommentLabel1)
        Me.pnlMain.Controls.Add(Me.lvMacro)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Controls.Add(Me.txtContents)
        Me.pnlMain.Size = New System.Drawing.Size(408, 392)
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(344, 23)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "저장 메시지 등록"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtContents
        '
        Me.txtContents.AcceptsReturn = True
        Me.txtContents.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtContents.Location = New System.Drawing.Point(8, 72)
        Me.txtContents.MaxLength = 1000
        Me.txtContents.Multiline = True
        Me.txtContents.Name = "txtContents"
        Me.txtContents.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtContents.Size = New System.Drawing.Size(392, 120)
        Me.txtContents.TabIndex = 3
        '
        'lvMacro
        '
        Me.lvMacro.AllowColumnReorder = True
        Me.lvMacro.AutoNoResult = False
        Me.lvMacro.AutoSort = True
        Me.lvMacro.AutoSortEndUpdate = True
        Me.lvMacro.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvMacro.fnSetColumnSizeSaveTF = True
        Me.lvMacro.FullRowSelect = True
        Me.lvMacro.GridLines = True
        Me.lvMacro.HideSelection = False
        Me.lvMacro.Location = New System.Drawing.Point(8, 232)
        Me.lvMacro.Name = "lvMacro"
        Me.lvMacro.Size = New System.Drawing.Size(392, 152)
        Me.lvMacro.TabIndex = 7
        Me.lvMacro.UseCompatibleStateImageBehavior = False
        Me.lvMacro.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "매크로"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "설명"
        Me.ColumnHeader2.Width = 230
        '
        'RcCommentLabel1
        '
        Me.RcCommentLabel1.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel1.fnSetText = "계좌 안내등의 자주 사용하는 메시지를 미리 등록해둡니다."
        Me.RcCommentLabel1.Location = New System.Drawing.Point(8, 40)
        Me.RcCommentLabel1.Name = "RcCommentLabel1"
        Me.RcCommentLabel1.Size = New System.Drawing.Size(392, 24)
        Me.RcCommentLabel1.TabIndex = 10
        '
        'RcCommentLabel2
        '
        Me.RcCommentLabel2.BackColor = System.Drawing.Color.Transparent
        Me.RcCommentLabel2.fnSetText = "매크로는 실제 문자 발송 단계에서 회원 정보로 변환되어집니다."
        Me.RcCommentLabel2.Location = New System.Drawing.Point(8, 200)
        Me.RcCommentLabel2.Name = "RcCommentLabel2"
        Me.RcCommentLabel2.Size = New System.Drawing.Size(392, 24)
        Me.RcCommentLabel2.TabIndex = 11
        '
        'frmConfigSavedMessageAdd
        '
        Me.ClientSize = New System.Drawing.Size(424, 440)
        Me.DoubleBuffered = True
        Me.Name = "frmConfigSavedMessageAdd"
        Me.Text = "저장 메시지 등록"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label14 As Label
    Friend WithEvents txtContents As TextBox
    Friend WithEvents lvMacro As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents RcCommentLabel1 As RiverControl.rcCommentLabel
    Friend WithEvents RcCommentLabel2 As RiverControl.rcCommentLabel
End Class
