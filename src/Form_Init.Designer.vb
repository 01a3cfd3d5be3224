<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Init
    Inherits System.Windows.Forms.Form
End Class
