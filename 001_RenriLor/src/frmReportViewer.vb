Public Class frmReportViewer
    Public ds As DataSet
    Public strReportPath As String = ""
End Class
