<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMemberCoachingAddAll
    Inherits GalnoZo.frm00ShowDialog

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
        Me.components = New System.ComponentModel.Container()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cboCoachDiv = New RiverControl.RiverCombo()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lvCoachTemp = New RiverControl.RiverLsitView()
        Me.ColumnHeader51 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader52 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader53 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader54 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.lvCoachTemp)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.cboCoachDiv)
        Me.pnlMain.Controls.Add(Me.Label22)
        Me.pnlMain.Controls.Add(Me.Label14)
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(520, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "코칭 등록"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCoachDiv
        '
        Me.cboCoachDiv.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboCoachDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCoachDiv.fnSetDefaultTextColor = True
        Me.cboCoachDiv.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cboCoachDiv.ItemHeight = 17
        Me.cboCoachDiv.Location = New System.Drawing.Point(120, 41)
        Me.cboCoachDiv.Name = "cboCoachDiv"
        Me.cboCoachDiv.Size = New System.Drawing.Size(176, 23)
        Me.cboCoachDiv.TabIndex = 2
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label22.ForeColor = System.Drawing.Color.DimGray
        Me.Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label22.Location = New System.Drawing.Point(8, 40)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(104, 24)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "코칭 선택"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(8, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "코칭 내용"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvCoachTemp
        '
        Me.lvCoachTemp.AllowColumnReorder = True
        Me.lvCoachTemp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvCoachTemp.AutoNoResult = False
        Me.lvCoachTemp.AutoSort = True
        Me.lvCoachTemp.AutoSortEndUpdate = True
        Me.lvCoachTemp.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader51, Me.ColumnHeader52, Me.ColumnHeader53, Me.ColumnHeader54})
        Me.lvCoachTemp.fnSetColumnSizeSaveTF = True
        Me.lvCoachTemp.FullRowSelect = True
        Me.lvCoachTemp.GridLines = True
        Me.lvCoachTemp.HideSelection = False
        Me.lvCoachTemp.Location = New System.Drawing.Point(8, 104)
        Me.lvCoachTemp.MultiSelect = False
        Me.lvCoachTemp.Name = "lvCoachTemp"
        Me.lvCoachTemp.Size = New System.Drawing.Size(560, 272)
        Me.lvCoachTemp.TabIndex = 4
        Me.lvCoachTemp.UseCompatibleStateImageBehavior = False
        Me.lvCoachTemp.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader51
        '
        Me.ColumnHeader51.Text = "일자"
        '
        'ColumnHeader52
        '
        Me.ColumnHeader52.Text = "단계"
        Me.ColumnHeader52.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader53
        '
        Me.ColumnHeader53.Text = "운동 내용"
        Me.ColumnHeader53.Width = 300
        '
        'ColumnHeader54
        '
        Me.ColumnHeader54.Text = "횟수"
        Me.ColumnHeader54.Width = 80
        '
        'frmMemberCoachingAddAll
        '
        Me.ClientSize = New System.Drawing.Size(592, 432)
        Me.DoubleBuffered = True
        Me.Name = "frmMemberCoachingAddAll"
        Me.Text = "코칭 일괄 등록"
        Me.pnlMain.ResumeLayout(False)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label14 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lvCoachTemp As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader51 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader52 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader53 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader54 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cboCoachDiv As RiverControl.RiverCombo
End Class
