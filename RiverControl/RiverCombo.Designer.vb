<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RiverCombo
    Inherits ComboBox

End Class
