Public Class frmResponse
End Class
