Public Class frmCompanyProfile
End Class
