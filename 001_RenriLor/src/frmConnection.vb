Public Class frmConnection
End Class
