Public Class frmUser
End Class
