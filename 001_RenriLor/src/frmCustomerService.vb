Public Class frmCustomerService
End Class
