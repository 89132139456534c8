<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmConfigReserve
    Inherits GalnoZo.frm00ShowDialog

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.lvConfig.Location = New System.Drawing.Point(8, 8)
        Me.lvConfig.Size = New System.Drawing.Size(192, 440)
        Me.lvConfig.View = System.Windows.Forms.View.Details
        Me.lvConfig.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvConfig.FullRowSelect = True
        Me.lvConfig.HideSelection = False
        Me.lvConfig.MultiSelect = False
        Me.lvConfig.Columns.Add("", 170)
        Me.Controls.Add(Me.lvConfig)
        Me.pnlMain.Location = New System.Drawing.Point(208, 8)
        Me.pnlMain.Size = New System.Drawing.Size(576, 440)
        Me.btnOk.Visible = False
        Me.btnCancel.Location = New System.Drawing.Point(696, 456)
        sbLayoutPanel(Me.pnlRoom, Me.lvRoom, Me.btnRoomAdd, Me.btnRoomModify, Me.btnRoomRemove, {"호실", 400})
        sbLayoutPanel(Me.pnlTime, Me.lvTime, Me.btnTimeAdd, Me.btnTimeModify, Me.btnTimeRemove, {"시간", 90, "호실", 90, "코치", 80, "인원", 50, "요일", 110, "운영 기간", 120})
        Me.ClientSize = New System.Drawing.Size(792, 488)
        Me.Name = "frmConfigReserve"
        Me.Text = "예약 설정"
        Me.ResumeLayout(False)
    End Sub

    Private Sub sbLayoutPanel(pnl As System.Windows.Forms.Panel, lv As System.Windows.Forms.ListView, btnAdd As System.Windows.Forms.Button, btnModify As System.Windows.Forms.Button, btnRemove As System.Windows.Forms.Button, aryColumns As Object())
        pnl.Dock = System.Windows.Forms.DockStyle.Fill
        pnl.BackColor = System.Drawing.Color.Transparent
        pnl.Visible = False
        lv.Location = New System.Drawing.Point(8, 40)
        lv.Size = New System.Drawing.Size(560, 392)
        lv.View = System.Windows.Forms.View.Details
        lv.FullRowSelect = True
        lv.MultiSelect = False
        For i As Integer = 0 To aryColumns.Length - 1 Step 2
            lv.Columns.Add(CStr(aryColumns(i)), CInt(aryColumns(i + 1)))
        Next
        btnAdd.Text = "추가" : btnModify.Text = "수정" : btnRemove.Text = "삭제"
        For Each btn As System.Windows.Forms.Button In {btnAdd, btnModify, btnRemove}
            btn.Size = New System.Drawing.Size(72, 24)
            btn.Location = New System.Drawing.Point(8 + Array.IndexOf({btnAdd, btnModify, btnRemove}, btn) * 80, 8)
            pnl.Controls.Add(btn)
        Next
        pnl.Controls.Add(lv)
        Me.pnlMain.Controls.Add(pnl)
    End Sub

    Friend WithEvents lvConfig As New System.Windows.Forms.ListView With {.Name = "lvConfig"}
    Friend WithEvents pnlRoom As New System.Windows.Forms.Panel With {.Name = "pnlRoom"}
    Friend WithEvents lvRoom As New RiverControl.RiverLsitView With {.Name = "lvRoom"}
    Friend WithEvents btnRoomAdd As New RiverControl.RiverButton With {.Name = "btnRoomAdd"}
    Friend WithEvents btnRoomModify As New RiverControl.RiverButton With {.Name = "btnRoomModify"}
    Friend WithEvents btnRoomRemove As New RiverControl.RiverButton With {.Name = "btnRoomRemove"}
    Friend WithEvents pnlTime As New System.Windows.Forms.Panel With {.Name = "pnlTime"}
    Friend WithEvents lvTime As New RiverControl.RiverLsitView With {.Name = "lvTime"}
    Friend WithEvents btnTimeAdd As New RiverControl.RiverButton With {.Name = "btnTimeAdd"}
    Friend WithEvents btnTimeModify As New RiverControl.RiverButton With {.Name = "btnTimeModify"}
    Friend WithEvents btnTimeRemove As New RiverControl.RiverButton With {.Name = "btnTimeRemove"}
End Class
