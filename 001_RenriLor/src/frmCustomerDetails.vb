Public Class frmCustomerDetails
End Class
