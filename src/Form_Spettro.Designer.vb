<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Spettro
    Inherits System.Windows.Forms.Form
End Class
