<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAgent
    Inherits System.Windows.Forms.Form
End Class
