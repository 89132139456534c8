<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RiverTextBox
    Inherits System.Windows.Forms.TextBox

    Friend WithEvents lblOpenForm As System.Windows.Forms.Label
    Friend WithEvents lblClear As System.Windows.Forms.Label

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RiverTextBox))
        Me.lblOpenForm = New System.Windows.Forms.Label()
        Me.lblClear = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblOpenForm
        '
        Me.lblOpenForm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblOpenForm.Image = CType(resources.GetObject("lblOpenForm.Image"), System.Drawing.Image)
        Me.lblOpenForm.Location = New System.Drawing.Point(0, 0)
        Me.lblOpenForm.Name = "lblOpenForm"
        Me.lblOpenForm.Size = New System.Drawing.Size(16, 16)
        Me.lblOpenForm.TabIndex = 0
        Me.lblOpenForm.Visible = False
        '
        'lblClear
        '
        Me.lblClear.BackColor = System.Drawing.Color.Transparent
        Me.lblClear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblClear.Image = CType(resources.GetObject("lblClear.Image"), System.Drawing.Image)
        Me.lblClear.Location = New System.Drawing.Point(0, 0)
        Me.lblClear.Name = "lblClear"
        Me.lblClear.Size = New System.Drawing.Size(16, 16)
        Me.lblClear.TabIndex = 0
        Me.lblClear.Visible = False
        Me.ResumeLayout(False)

    End Sub
End Class
