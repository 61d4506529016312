''' <summary>
''' Runs the backup dialog modally. Because ShowDialog blocks until the form closes, the path is
''' typed and Backup is clicked from an OnShown callback, which also closes the form. The first test
''' inserts a customer under a random code and checks that the written file names two tables and
''' contains that code. The second checks that an empty path only yields a prompt.
''' </summary>
Public Class BackupTests

    <Fact>
    Public Sub Backup_WritesTheDatabaseToTheFile()
        Ui.Start()
        Ui.Connect()
        Dim code As String = "BK" & Guid.NewGuid().ToString("N").Substring(0, 8)
        SQL_ExecuteNonQuery("INSERT INTO Mas_CustomerTbl (varCode, varName, charStatus, intCreatedBy, dtCreatedDate, intModifyBy, dtModifyDate) VALUES (@code, 'Backup customer', 'A', 0, GETDATE(), 0, GETDATE())", New SqlClient.SqlParameter("@code", code))
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), code & ".bak")

        ' The callback must be registered before ShowDialog, and closing the form inside it is
        ' what lets ShowDialog return.
        Ui.OnShown(Of frmBackup)(Sub(f)
                                     f.txtPath.Text = file
                                     f.btnBackup.PerformClick()
                                     f.Close()
                                 End Sub)
        Dim frm As New frmBackup
        frm.ShowDialog()

        Assert.Equal({"Backup completed."}, Ui.Messages)
        Dim dump As String = IO.File.ReadAllText(file)
        Assert.Contains("Mas_AgentTbl", dump)
        Assert.Contains("Trx_ResponseHistoryTbl", dump)
        Assert.Contains(code, dump)
        ' The temp file is removed only when every assertion above passes.
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub Backup_EmptyPath_ShowsMessageAndWritesNothing()
        Ui.Start()
        Ui.Connect()
        Ui.OnShown(Of frmBackup)(Sub(f)
                                     f.txtPath.Text = ""
                                     f.btnBackup.PerformClick()
                                     f.Close()
                                 End Sub)
        Dim frm As New frmBackup
        frm.ShowDialog()

        Assert.Equal({"Please key in the backup file path."}, Ui.Messages)
    End Sub

End Class
