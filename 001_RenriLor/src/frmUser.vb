''' <summary>
''' Maintains login users. The grid lists the active users; a selected row fills the fields, and its
''' password is read separately by intID. New clears everything and sets intID to 0. Save inserts
''' when intID is 0 and otherwise updates that user, writing the admin flag as 'Y' or 'N'. Delete
''' marks the user deleted, which the login query, accepting only 'A', then rejects. Each write ends
''' with Sub_LoadGrid, which rebinds the list and clears the form.
''' </summary>
Public Class frmUser
    ' intID of the user shown in the fields; 0 means a new user.
    Private intID As Int64 = 0

    Private Sub frmUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fct_dgvRegister(gvResult, "USER")
        Sub_LoadGrid()
    End Sub

    Private Sub frmUser_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Rebinds the list of active users (without passwords) and clears the fields, so nothing is
    ''' selected.
    ''' </summary>
    Private Sub Sub_LoadGrid()
        Try
            gvResult.DataSource = SQL_GetDataTable("SELECT intID, varLoginID, varName, varIsAdmin, varUserGroup, intCreatedBy, dtCreatedDate, intModifyBy, dtModifyDate FROM Sys_UserTbl WHERE charStatus = 'A' ORDER BY varLoginID")
            ' Binding selects the first row and fills the fields through SelectionChanged;
            ' clearing here and pressing New below leaves a blank form.
            gvResult.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' This is outside the Try, so the form is cleared even when the query fails.
        btnNew.PerformClick()
    End Sub

    Private Sub gvResult_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvResult.SelectionChanged
        ' ClearSelection raises this event with nothing selected, and that must not fill the
        ' fields.
        If gvResult.SelectedRows.Count = 0 Then Exit Sub
        Dim r As DataRowView = gvResult.SelectedRows(0).DataBoundItem
        intID = r("intID")
        txtLoginID.Text = fct_IsNull(r("varLoginID"), "")
        txtName.Text = fct_IsNull(r("varName"), "")
        txtUserGroup.Text = fct_IsNull(r("varUserGroup"), "")
        ' Only the exact value "Y" checks the box; "N" or any other value leaves it clear.
        chkIsAdmin.Checked = (fct_IsNull(r("varIsAdmin"), "") = "Y")
        Try
            ' One query runs per selection change; if it fails, the other fields are already
            ' filled and the password box keeps its last text.
            txtPassword.Text = fct_IsNull(SQL_ExecuteScalar("SELECT varPassword FROM Sys_UserTbl WHERE intID = @intID", New SqlClient.SqlParameter("@intID", intID)), "")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        intID = 0
        txtLoginID.Text = ""
        txtName.Text = ""
        txtPassword.Text = ""
        txtUserGroup.Text = ""
        chkIsAdmin.Checked = False
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim strSQL As String

        If Trim(txtLoginID.Text) = "" Or Trim(txtName.Text) = "" Then
            MessageBox.Show("Please key in the login ID and name.", "Validation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' After New, intID is 0 and Save inserts an active user created by the logged-in user;
        ' with the row of intID 12 selected, Save updates row 12.
        If intID = 0 Then
            strSQL = "INSERT INTO Sys_UserTbl (varLoginID, varName, varPassword, varIsAdmin, varUserGroup, charStatus, intCreatedBy, dtCreatedDate, intModifyBy, dtModifyDate) VALUES (@varLoginID, @varName, @varPassword, @varIsAdmin, @varUserGroup, 'A', @intUserID, GETDATE(), @intUserID, GETDATE())"
        Else
            strSQL = "UPDATE Sys_UserTbl SET varLoginID = @varLoginID, varName = @varName, varPassword = @varPassword, varIsAdmin = @varIsAdmin, varUserGroup = @varUserGroup, intModifyBy = @intUserID, dtModifyDate = GETDATE() WHERE intID = @intID"
        End If

        Try
            ' The password box is saved as it stands, so on update whatever it holds, including
            ' the text loaded on selection, replaces the stored password.
            SQL_ExecuteNonQuery(strSQL,
                                New SqlClient.SqlParameter("@varLoginID", txtLoginID.Text),
                                New SqlClient.SqlParameter("@varName", txtName.Text),
                                New SqlClient.SqlParameter("@varPassword", txtPassword.Text),
                                New SqlClient.SqlParameter("@varIsAdmin", If(chkIsAdmin.Checked, "Y", "N")),
                                New SqlClient.SqlParameter("@varUserGroup", txtUserGroup.Text),
                                New SqlClient.SqlParameter("@intUserID", gv_intUserID),
                                New SqlClient.SqlParameter("@intID", intID))
            Sub_LoadGrid()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' With nothing selected, or a user not yet saved, there is no row to mark.
        If intID = 0 Then Exit Sub

        Try
            ' The row remains with status 'D' and drops out of this list, which shows only 'A'.
            SQL_ExecuteNonQuery("UPDATE Sys_UserTbl SET charStatus = 'D', intModifyBy = @intUserID, dtModifyDate = GETDATE() WHERE intID = @intID",
                                New SqlClient.SqlParameter("@intUserID", gv_intUserID),
                                New SqlClient.SqlParameter("@intID", intID))
            Sub_LoadGrid()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
