''' <summary>
''' Writes a full backup of the connected database (gv_strDatabase) to the file path typed in, after
''' checking that the path is not blank.
''' </summary>
Public Class frmBackup

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmBackup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub btnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackup.Click
        ' Only a blank path is refused here; a bad path or missing rights are reported by the
        ' server and reach the message box below.
        If txtPath.Text.Trim = "" Then
            MessageBox.Show("Please key in the backup file path.", "Validation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtPath.Focus()
            Exit Sub
        End If

        Try
            ' The file path is on the database server's machine.
            SQL_ExecuteNonQuery("BACKUP DATABASE @db TO DISK = @path", New SqlClient.SqlParameter("@db", gv_strDatabase), New SqlClient.SqlParameter("@path", txtPath.Text))
            ' Shown only when the statement returned without an exception.
            MessageBox.Show("Backup completed.", "Backup", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
