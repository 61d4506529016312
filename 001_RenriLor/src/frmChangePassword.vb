''' <summary>
''' Changes the logged-in user's own password. The old password must match the session copy and the
''' new one must equal its confirmation. The user row is then updated and the session copy replaced.
''' </summary>
Public Class frmChangePassword

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmChangePassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The old password is checked against the one the user logged in with (gv_strPassword).
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim strSQL As String = ""

        ' Compares with the in-memory value, not with the database.
        If txtOldPassword.Text <> gv_strPassword Then
            MessageBox.Show("Old Password is incorrect.", "Validation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtOldPassword.Focus()
            Exit Sub
        End If

        ' An empty new password passes when the confirmation is empty too.
        If txtNewPassword.Text <> txtConfirmPassword.Text Then
            MessageBox.Show("New Password and Confirm Password do not match.", "Validation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtConfirmPassword.Focus()
            Exit Sub
        End If

        Try
            strSQL = "UPDATE Sys_UserTbl SET varPassword = @varPassword, intModifyBy = @intModifyBy, dtModifyDate = GETDATE() WHERE intID = @intID"
            ' Both the modifier and the row to change are gv_intUserID, so this screen can change
            ' only the logged-in user's own row.
            SQL_ExecuteNonQuery(strSQL, New SqlClient.SqlParameter("@varPassword", txtNewPassword.Text), New SqlClient.SqlParameter("@intModifyBy", gv_intUserID), New SqlClient.SqlParameter("@intID", gv_intUserID))
            ' Kept in step so that a second change in the same session is checked against the new
            ' password.
            gv_strPassword = txtNewPassword.Text

            MessageBox.Show("Password changed.", "Change Password", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
