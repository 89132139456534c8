<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RiverLsitView
    Inherits System.Windows.Forms.ListView

    Friend WithEvents imgIcon As ImageList
    Friend WithEvents mnuDefaultMenu As ContextMenuStrip
    Friend WithEvents mnuSel As ToolStripMenuItem
    Friend WithEvents mnuUnSel As ToolStripMenuItem
    Friend WithEvents mnuInvert As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents mnuSaveColumn As ToolStripMenuItem
    Friend WithEvents mnuItemCount As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents mnuInitColumn As ToolStripMenuItem
    Friend WithEvents mnuSearchList As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    'RiverControl 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    'RiverControl 디자이너를 사용하여 수정할 수 있습니다.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RiverLsitView))
        Me.imgIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.mnuDefaultMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuItemCount = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSearchList = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUnSel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInvert = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSaveColumn = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInitColumn = New System.Windows.Forms.ToolStripMenuItem()
        Me.imgIconNew = New System.Windows.Forms.ImageList(Me.components)
        Me.UcNoResult1 = New ucNoResult()
        Me.mnuDefaultMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgIcon
        '
        Me.imgIcon.ImageStream = CType(resources.GetObject("imgIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIcon.Images.SetKeyName(0, "default_new.png")
        Me.imgIcon.Images.SetKeyName(1, "ic_pay_up_22.png")
        Me.imgIcon.Images.SetKeyName(2, "ic_pay_down_22.png")
        Me.imgIcon.Images.SetKeyName(3, "ic_status.png")
        Me.imgIcon.Images.SetKeyName(4, "default_star_22.png")
        Me.imgIcon.Images.SetKeyName(5, "ic_overturn.png")
        Me.imgIcon.Images.SetKeyName(6, "default_newarticle.png")
        '
        'mnuDefaultMenu
        '
        Me.mnuDefaultMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuItemCount, Me.ToolStripSeparator3, Me.mnuSearchList, Me.ToolStripSeparator2, Me.mnuSel, Me.mnuUnSel, Me.mnuInvert, Me.ToolStripSeparator1, Me.mnuSaveColumn, Me.mnuInitColumn})
        Me.mnuDefaultMenu.Name = "mnuDefaultMenu"
        Me.mnuDefaultMenu.Size = New System.Drawing.Size(164, 176)
        '
        'mnuItemCount
        '
        Me.mnuItemCount.Name = "mnuItemCount"
        Me.mnuItemCount.Size = New System.Drawing.Size(163, 22)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(160, 6)
        '
        'mnuSearchList
        '
        Me.mnuSearchList.Name = "mnuSearchList"
        Me.mnuSearchList.Size = New System.Drawing.Size(163, 22)
        Me.mnuSearchList.Text = "목록 내 검색(F3)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(160, 6)
        '
        'mnuSel
        '
        Me.mnuSel.Name = "mnuSel"
        Me.mnuSel.Size = New System.Drawing.Size(163, 22)
        Me.mnuSel.Text = "전체 선택"
        '
        'mnuUnSel
        '
        Me.mnuUnSel.Name = "mnuUnSel"
        Me.mnuUnSel.Size = New System.Drawing.Size(163, 22)
        Me.mnuUnSel.Text = "선택 해제"
        '
        'mnuInvert
        '
        Me.mnuInvert.Name = "mnuInvert"
        Me.mnuInvert.Size = New System.Drawing.Size(163, 22)
        Me.mnuInvert.Text = "선택 반전"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(160, 6)
        '
        'mnuSaveColumn
        '
        Me.mnuSaveColumn.Name = "mnuSaveColumn"
        Me.mnuSaveColumn.Size = New System.Drawing.Size(163, 22)
        Me.mnuSaveColumn.Text = "컬럼 위치 저장"
        '
        'mnuInitColumn
        '
        Me.mnuInitColumn.Name = "mnuInitColumn"
        Me.mnuInitColumn.Size = New System.Drawing.Size(163, 22)
        Me.mnuInitColumn.Text = "컬럼 초기화"
        '
        'imgIconNew
        '
        Me.imgIconNew.ImageStream = CType(resources.GetObject("imgIconNew.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIconNew.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIconNew.Images.SetKeyName(0, "default_1arrow.png")
        Me.imgIconNew.Images.SetKeyName(1, "default_2up.png")
        Me.imgIconNew.Images.SetKeyName(2, "default_3down.png")
        Me.imgIconNew.Images.SetKeyName(3, "default_4status.png")
        Me.imgIconNew.Images.SetKeyName(4, "default_5star.png")
        Me.imgIconNew.Images.SetKeyName(5, "default_6refresh.png")
        Me.imgIconNew.Images.SetKeyName(6, "default_7new.png")
        Me.imgIconNew.Images.SetKeyName(7, "default_8left.png")
        Me.imgIconNew.Images.SetKeyName(8, "default_9right.png")
        Me.imgIconNew.Images.SetKeyName(9, "default_10red.png")
        Me.imgIconNew.Images.SetKeyName(10, "default_11blue.png")
        Me.imgIconNew.Images.SetKeyName(11, "default_12green.png")
        '
        'UcNoResult1
        '
        Me.UcNoResult1.BackColor = System.Drawing.Color.White
        Me.UcNoResult1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.UcNoResult1.Location = New System.Drawing.Point(0, 0)
        Me.UcNoResult1.Name = "UcNoResult1"
        Me.UcNoResult1.Size = New System.Drawing.Size(800, 480)
        Me.UcNoResult1.TabIndex = 0
        Me.UcNoResult1.Visible = False
        Me.mnuDefaultMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imgIconNew As ImageList
    Friend WithEvents UcNoResult1 As ucNoResult
End Class
