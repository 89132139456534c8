<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrivateMemoGroupList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrivateMemoGroupList))
        Me.btnMemoGroupRemove = New RiverControl.RiverButton()
        Me.btnMemoGroupModify = New RiverControl.RiverButton()
        Me.btnMemoGroupAdd = New RiverControl.RiverButton()
        Me.lvMemoGroup = New RiverControl.RiverLsitView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnMemoGroupDown = New RiverControl.RiverButton()
        Me.btnMemoGroupUp = New RiverControl.RiverButton()
        Me.pnlMain.SuspendLayout()
        CType(Me.dt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(376, 400)
        '
        'btnOk
        '
        Me.btnOk.Enabled = False
        Me.btnOk.Location = New System.Drawing.Point(280, 400)
        Me.btnOk.Visible = False
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.btnMemoGroupDown)
        Me.pnlMain.Controls.Add(Me.btnMemoGroupUp)
        Me.pnlMain.Controls.Add(Me.btnMemoGroupRemove)
        Me.pnlMain.Controls.Add(Me.btnMemoGroupModify)
        Me.pnlMain.Controls.Add(Me.btnMemoGroupAdd)
        Me.pnlMain.Controls.Add(Me.lvMemoGroup)
        Me.pnlMain.Controls.Add(Me.Label14)
        Me.pnlMain.Size = New System.Drawing.Size(456, 384)
        '
        'btnMemoGroupRemove
        '
        Me.btnMemoGroupRemove.BackColor = System.Drawing.Color.White
        Me.btnMemoGroupRemove.ForeColor = System.Drawing.Color.Black
        Me.btnMemoGroupRemove.Location = New System.Drawing.Point(200, 352)
        Me.btnMemoGroupRemove.Name = "btnMemoGroupRemove"
        Me.btnMemoGroupRemove.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Normal
        Me.btnMemoGroupRemove.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemoGroupRemove.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemoGroupRemove.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemoGroupRemove.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemoGroupRemove.SetImageXGap = 0
        Me.btnMemoGroupRemove.SetImageYGap = 0
        Me.btnMemoGroupRemove.SetLeftRounding = True
        Me.btnMemoGroupRemove.SetOnOff = True
        Me.btnMemoGroupRemove.SetRightRounding = True
        Me.btnMemoGroupRemove.SetSubTextMode = False
        Me.btnMemoGroupRemove.SetXGap = 0
        Me.btnMemoGroupRemove.SetYGap = 0
        Me.btnMemoGroupRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnMemoGroupRemove.TabIndex = 4
        Me.btnMemoGroupRemove.Text = "삭제"
        Me.btnMemoGroupRemove.UseVisualStyleBackColor = False
        '
        'btnMemoGroupModify
        '
        Me.btnMemoGroupModify.BackColor = System.Drawing.Color.White
        Me.btnMemoGroupModify.ForeColor = System.Drawing.Color.Black
        Me.btnMemoGroupModify.Location = New System.Drawing.Point(104, 352)
        Me.btnMemoGroupModify.Name = "btnMemoGroupModify"
        Me.btnMemoGroupModify.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Normal
        Me.btnMemoGroupModify.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemoGroupModify.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemoGroupModify.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemoGroupModify.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemoGroupModify.SetImageXGap = 0
        Me.btnMemoGroupModify.SetImageYGap = 0
        Me.btnMemoGroupModify.SetLeftRounding = True
        Me.btnMemoGroupModify.SetOnOff = True
        Me.btnMemoGroupModify.SetRightRounding = True
        Me.btnMemoGroupModify.SetSubTextMode = False
        Me.btnMemoGroupModify.SetXGap = 0
        Me.btnMemoGroupModify.SetYGap = 0
        Me.btnMemoGroupModify.Size = New System.Drawing.Size(88, 24)
        Me.btnMemoGroupModify.TabIndex = 3
        Me.btnMemoGroupModify.Text = "수정"
        Me.btnMemoGroupModify.UseVisualStyleBackColor = False
        '
        'btnMemoGroupAdd
        '
        Me.btnMemoGroupAdd.BackColor = System.Drawing.Color.White
        Me.btnMemoGroupAdd.ForeColor = System.Drawing.Color.Black
        Me.btnMemoGroupAdd.Location = New System.Drawing.Point(8, 352)
        Me.btnMemoGroupAdd.Name = "btnMemoGroupAdd"
        Me.btnMemoGroupAdd.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Normal
        Me.btnMemoGroupAdd.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemoGroupAdd.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemoGroupAdd.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemoGroupAdd.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemoGroupAdd.SetImageXGap = 0
        Me.btnMemoGroupAdd.SetImageYGap = 0
        Me.btnMemoGroupAdd.SetLeftRounding = True
        Me.btnMemoGroupAdd.SetOnOff = True
        Me.btnMemoGroupAdd.SetRightRounding = True
        Me.btnMemoGroupAdd.SetSubTextMode = False
        Me.btnMemoGroupAdd.SetXGap = 0
        Me.btnMemoGroupAdd.SetYGap = 0
        Me.btnMemoGroupAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnMemoGroupAdd.TabIndex = 2
        Me.btnMemoGroupAdd.Text = "추가"
        Me.btnMemoGroupAdd.UseVisualStyleBackColor = False
        '
        'lvMemoGroup
        '
        Me.lvMemoGroup.AllowColumnReorder = True
        Me.lvMemoGroup.AutoNoResult = False
        Me.lvMemoGroup.AutoSort = True
        Me.lvMemoGroup.AutoSortEndUpdate = True
        Me.lvMemoGroup.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvMemoGroup.fnSetColumnSizeSaveTF = True
        Me.lvMemoGroup.FullRowSelect = True
        Me.lvMemoGroup.GridLines = True
        Me.lvMemoGroup.HideSelection = False
        Me.lvMemoGroup.Location = New System.Drawing.Point(8, 40)
        Me.lvMemoGroup.Name = "lvMemoGroup"
        Me.lvMemoGroup.Size = New System.Drawing.Size(440, 304)
        Me.lvMemoGroup.TabIndex = 1
        Me.lvMemoGroup.UseCompatibleStateImageBehavior = False
        Me.lvMemoGroup.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "분류명"
        Me.ColumnHeader1.Width = 300
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(432, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "메모 분류"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnMemoGroupDown
        '
        Me.btnMemoGroupDown.ForeColor = System.Drawing.Color.Black
        Me.btnMemoGroupDown.Image = CType(resources.GetObject("btnMemoGroupDown.Image"), System.Drawing.Image)
        Me.btnMemoGroupDown.Location = New System.Drawing.Point(416, 352)
        Me.btnMemoGroupDown.Name = "btnMemoGroupDown"
        Me.btnMemoGroupDown.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Normal
        Me.btnMemoGroupDown.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemoGroupDown.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemoGroupDown.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemoGroupDown.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemoGroupDown.SetImageXGap = 0
        Me.btnMemoGroupDown.SetImageYGap = 0
        Me.btnMemoGroupDown.SetLeftRounding = True
        Me.btnMemoGroupDown.SetOnOff = True
        Me.btnMemoGroupDown.SetRightRounding = True
        Me.btnMemoGroupDown.SetSubTextMode = False
        Me.btnMemoGroupDown.SetXGap = 0
        Me.btnMemoGroupDown.SetYGap = 0
        Me.btnMemoGroupDown.Size = New System.Drawing.Size(32, 24)
        Me.btnMemoGroupDown.TabIndex = 6
        Me.btnMemoGroupDown.Text = " "
        Me.btnMemoGroupDown.UseVisualStyleBackColor = True
        '
        'btnMemoGroupUp
        '
        Me.btnMemoGroupUp.ForeColor = System.Drawing.Color.Black
        Me.btnMemoGroupUp.Image = CType(resources.GetObject("btnMemoGroupUp.Image"), System.Drawing.Image)
        Me.btnMemoGroupUp.Location = New System.Drawing.Point(376, 352)
        Me.btnMemoGroupUp.Name = "btnMemoGroupUp"
        Me.btnMemoGroupUp.SetButtonStyle = RiverControl.RiverButton.ButtonColorStyle.Normal
        Me.btnMemoGroupUp.SetFlatColorClick = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.btnMemoGroupUp.SetFlatColorNormal = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMemoGroupUp.SetFlatColorOutline = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btnMemoGroupUp.SetFlatColorOver = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.btnMemoGroupUp.SetImageXGap = 0
        Me.btnMemoGroupUp.SetImageYGap = 0
        Me.btnMemoGroupUp.SetLeftRounding = True
        Me.btnMemoGroupUp.SetOnOff = True
        Me.btnMemoGroupUp.SetRightRounding = True
        Me.btnMemoGroupUp.SetSubTextMode = False
        Me.btnMemoGroupUp.SetXGap = 0
        Me.btnMemoGroupUp.SetYGap = 0
        Me.btnMemoGroupUp.Size = New System.Drawing.Size(32, 24)
        Me.btnMemoGroupUp.TabIndex = 5
        Me.btnMemoGroupUp.Text = " "
        Me.btnMemoGroupUp.UseVisualStyleBackColor = True
        '
        'frmPrivateMemoGroupList
        '
        Me.ClientSize = New System.Drawing.Size(472, 432)
        Me.DoubleBuffered = True
        Me.Name = "frmPrivateMemoGroupList"
        Me.Text = "메모 분류"
        Me.pnlMain.ResumeLayout(False)
        CType(Me.dt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnMemoGroupRemove As RiverControl.RiverButton
    Friend WithEvents btnMemoGroupModify As RiverControl.RiverButton
    Friend WithEvents btnMemoGroupAdd As RiverControl.RiverButton
    Friend WithEvents lvMemoGroup As RiverControl.RiverLsitView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents Label14 As Label
    Friend WithEvents btnMemoGroupDown As RiverControl.RiverButton
    Friend WithEvents btnMemoGroupUp As RiverControl.RiverButton
End Class
