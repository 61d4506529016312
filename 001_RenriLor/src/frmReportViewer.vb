Public Class frmReportViewer
    Public ds As DataSet
    Public strReportPath As String = ""

    Private Sub frmReportViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Each table goes to the report as the data source of the same name.
            For Each table As DataTable In ds.Tables
                rvReport.LocalReport.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource(table.TableName, table))
            Next
            ' A relative report path is relative to the folder of the exe.
            rvReport.LocalReport.ReportPath = IO.Path.Combine(Application.StartupPath, strReportPath)
            rvReport.RefreshReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub frmReportViewer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

End Class
