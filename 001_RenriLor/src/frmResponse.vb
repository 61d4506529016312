''' <summary>
''' Maintains the response types that the customer service screen offers in its combo. The grid
''' shows the active ones; a selected row fills the code and name fields and sets intID, and New
''' sets intID to 0. Save inserts when intID is 0 and otherwise updates that row, and Delete marks
''' the row deleted. After each write, Sub_LoadGrid rebinds the list and clears the fields.
''' </summary>
Public Class frmResponse
    ' intID of the response shown in the fields; 0 means a new response.
    Private intID As Int64 = 0

    Private Sub frmResponse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fct_dgvRegister(gvResult, "RESPONSE")
        Sub_LoadGrid()
    End Sub

    Private Sub frmResponse_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Rebinds the list of active responses and clears the fields, so nothing is selected.
    ''' </summary>
    Private Sub Sub_LoadGrid()
        Try
            gvResult.DataSource = SQL_GetDataTable("SELECT intID, varCode, varName, intCreatedBy, dtCreatedDate, intModifyBy, dtModifyDate FROM Mas_ResponseTbl WHERE charStatus = 'A' ORDER BY varCode")
            ' Binding selects the first row and fills the fields through SelectionChanged;
            ' clearing here and pressing New below leaves a blank form.
            gvResult.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Runs even when the query failed, so the fields never keep a row that may no longer be
        ' listed.
        btnNew.PerformClick()
    End Sub

    Private Sub gvResult_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvResult.SelectionChanged
        ' ClearSelection raises this event with nothing selected.
        If gvResult.SelectedRows.Count = 0 Then Exit Sub
        Dim r As DataRowView = gvResult.SelectedRows(0).DataBoundItem
        intID = r("intID")
        txtCode.Text = fct_IsNull(r("varCode"), "")
        txtName.Text = fct_IsNull(r("varName"), "")
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        intID = 0
        txtCode.Text = ""
        txtName.Text = ""
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim strSQL As String

        If Trim(txtCode.Text) = "" Or Trim(txtName.Text) = "" Then
            MessageBox.Show("Please key in the response code and name.", "Validation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' After New, intID is 0 and Save inserts a row with status 'A'; after picking the row with
        ' intID 7, Save updates row 7 only.
        If intID = 0 Then
            strSQL = "INSERT INTO Mas_ResponseTbl (varCode, varName, charStatus, intCreatedBy, dtCreatedDate, intModifyBy, dtModifyDate) VALUES (@varCode, @varName, 'A', @intUserID, GETDATE(), @intUserID, GETDATE())"
        Else
            strSQL = "UPDATE Mas_ResponseTbl SET varCode = @varCode, varName = @varName, intModifyBy = @intUserID, dtModifyDate = GETDATE() WHERE intID = @intID"
        End If

        Try
            ' @intID is passed in both cases; the INSERT text does not use it.
            SQL_ExecuteNonQuery(strSQL,
                                New SqlClient.SqlParameter("@varCode", txtCode.Text),
                                New SqlClient.SqlParameter("@varName", txtName.Text),
                                New SqlClient.SqlParameter("@intUserID", gv_intUserID),
                                New SqlClient.SqlParameter("@intID", intID))
            Sub_LoadGrid()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If intID = 0 Then Exit Sub

        Try
            ' The row stays in the table with status 'D', so history rows that point to it keep
            ' their intResponseID. It leaves this list and the customer service combo, which both
            ' read only 'A'.
            SQL_ExecuteNonQuery("UPDATE Mas_ResponseTbl SET charStatus = 'D', intModifyBy = @intUserID, dtModifyDate = GETDATE() WHERE intID = @intID",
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
