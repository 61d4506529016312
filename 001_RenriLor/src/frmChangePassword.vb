Public Class frmChangePassword
End Class
