''' <summary>
''' Keeps the active agents in a grid and edits one agent at a time through the code, name and
''' telephone fields. Picking a grid row copies that row into the fields and into intID, and New
''' sets intID back to 0. Save and Delete write to the database with the logged-in user as modifier.
''' Both then call Sub_LoadGrid, which rebinds the list and clears the fields again, so nothing is
''' selected after a write.
''' </summary>
Public Class frmAgent
    ' intID of the agent shown in the fields; 0 means a new agent.
    Private intID As Int64 = 0

    Private Sub frmAgent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fct_dgvRegister(gvResult, "AGENT")
        Sub_LoadGrid()
    End Sub

    Private Sub frmAgent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Rebinds the list of active agents and clears the fields, so nothing is selected.
    ''' </summary>
    Private Sub Sub_LoadGrid()
        Try
            gvResult.DataSource = SQL_GetDataTable("SELECT intID, varCode, varName, varTel, intCreatedBy, dtCreatedDate, intModifyBy, dtModifyDate FROM Mas_AgentTbl WHERE charStatus = 'A' ORDER BY varCode")
            ' Binding a DataTable selects its first row and fills the fields through
            ' SelectionChanged; clearing here and then pressing New below leaves the form blank.
            gvResult.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' This is outside the Try, so the fields are cleared even when the query fails;
        ' PerformClick raises Click only when the button can be selected.
        btnNew.PerformClick()
    End Sub

    Private Sub gvResult_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvResult.SelectionChanged
        ' ClearSelection raises this event with no row selected, and that must not touch the
        ' fields.
        If gvResult.SelectedRows.Count = 0 Then Exit Sub
        ' With a DataTable as the data source, each bound item is a DataRowView, so columns are
        ' read by name.
        Dim r As DataRowView = gvResult.SelectedRows(0).DataBoundItem
        intID = r("intID")
        txtCode.Text = fct_IsNull(r("varCode"), "")
        txtName.Text = fct_IsNull(r("varName"), "")
        txtTel.Text = fct_IsNull(r("varTel"), "")
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        intID = 0
        txtCode.Text = ""
        txtName.Text = ""
        txtTel.Text = ""
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Trim(txtCode.Text) = "" Or Trim(txtName.Text) = "" Then
            MessageBox.Show("Please key in the agent code and name.", "Validation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Try
            ' intID 0 inserts, or updates the agent that already has this code.
            SQL_ExecuteNonQuery("EXEC spMas_Agent_InsertUpdate @varCode, @varName, @varTel, @intID, @intUserID",
                                New SqlClient.SqlParameter("@varCode", txtCode.Text),
                                New SqlClient.SqlParameter("@varName", txtName.Text),
                                New SqlClient.SqlParameter("@varTel", txtTel.Text),
                                New SqlClient.SqlParameter("@intID", intID),
                                New SqlClient.SqlParameter("@intUserID", gv_intUserID))
            Sub_LoadGrid()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' With nothing selected, or an agent not yet saved, there is no row to mark.
        If intID = 0 Then Exit Sub

        Try
            ' The row stays in the table with status 'D' and drops out of the list, which shows
            ' only 'A'.
            SQL_ExecuteNonQuery("UPDATE Mas_AgentTbl SET charStatus = 'D', intModifyBy = @intUserID, dtModifyDate = GETDATE() WHERE intID = @intID",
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
