<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomerService
    Inherits System.Windows.Forms.Form
End Class
