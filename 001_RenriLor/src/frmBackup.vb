Public Class frmBackup
End Class
