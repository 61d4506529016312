<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmResponse
    Inherits System.Windows.Forms.Form
End Class
