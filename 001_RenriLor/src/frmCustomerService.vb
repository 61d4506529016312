''' <summary>
''' Serves one customer at a time. Search finds a customer by code and loads all the fields, New
''' clears them, and Save inserts or updates through a stored procedure that returns the customer's
''' intID. That intID ties the screen together: Add Response inserts a history row for it and
''' Sub_LoadHistory lists its active history. A search or a save must therefore set intID before
''' responses can be added. The response choices are read once, when the form opens.
''' </summary>
Public Class frmCustomerService
    ' intID of the customer on screen; 0 means a new customer, not yet saved.
    Dim intID As Int64 = 0

    Private Sub frmCustomerService_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call fct_dgvRegister(gvHistory, "CUSTOMER_HISTORY")
        ' Responses added or deleted in another window after this point show up only when the form
        ' is reopened.
        Call Sub_InitCombo()
    End Sub

    Private Sub frmCustomerService_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' Auto_SearchCustomer shows "Customer not found." itself; the screen then stops pointing at
        ' the customer shown before, and what was typed stays.
        If Auto_SearchCustomer(txtCode.Text) = False Then
            intID = 0
            Call Sub_LoadHistory()
            Exit Sub
        End If
        ' Sub_LoadCustomer reads the customer again by the exact text in txtCode and sets intID.
        Call Sub_LoadCustomer()
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ' With intID 0 the screen holds no saved customer, so Add Response is refused until a save
        ' or a search.
        intID = 0
        txtCode.Text = ""
        txtName.Text = ""
        txtAddress1.Text = ""
        txtAddress2.Text = ""
        txtAddress3.Text = ""
        txtPostCode.Text = ""
        txtStateCode.Text = ""
        txtState.Text = ""
        txtArea.Text = ""
        txtTelHome.Text = ""
        txtTelHP.Text = ""
        txtTelOffice.Text = ""
        txtAgentCode.Text = ""
        txtModel.Text = ""
        txtSerialNo.Text = ""
        txtRemark.Text = ""
        txtEmail.Text = ""
        ' Today has no time part, which matches the date-only value that Save sends.
        dtPurchaseDate.Value = Today
        ' Rebinds the history to intID 0 so the grid stops showing the previous customer's
        ' responses.
        Call Sub_LoadHistory()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim strSQL As String = ""

        ' Only these two fields are required; the others may be blank and are saved as empty text.
        If Trim(txtCode.Text) = "" Or Trim(txtName.Text) = "" Then
            MessageBox.Show("Please key in customer code and name.", "Validation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Try
            ' The 20 values in the procedure's order; it returns the customer's intID.
            strSQL = "EXEC spMas_Customer_InsertUpdate @varCode, @varName, @varAddress1, @varAddress2, @varAddress3, @varPostCode, @varStateCode, @varState, @varArea, @varTel_Home, @varTel_HP, @varTel_Office, @varAgentCode, @varModel, @varSerialNo, @varRemark, @dtPurchaseDate, @intID, @intUserID, @varEmail"
            ' The returned intID replaces the one on screen, so a customer saved after New gets
            ' its id here and later responses attach to it; the purchase date is sent without its
            ' time of day.
            intID = SQL_ExecuteScalar(strSQL,
                New SqlClient.SqlParameter("@varCode", txtCode.Text),
                New SqlClient.SqlParameter("@varName", txtName.Text),
                New SqlClient.SqlParameter("@varAddress1", txtAddress1.Text),
                New SqlClient.SqlParameter("@varAddress2", txtAddress2.Text),
                New SqlClient.SqlParameter("@varAddress3", txtAddress3.Text),
                New SqlClient.SqlParameter("@varPostCode", txtPostCode.Text),
                New SqlClient.SqlParameter("@varStateCode", txtStateCode.Text),
                New SqlClient.SqlParameter("@varState", txtState.Text),
                New SqlClient.SqlParameter("@varArea", txtArea.Text),
                New SqlClient.SqlParameter("@varTel_Home", txtTelHome.Text),
                New SqlClient.SqlParameter("@varTel_HP", txtTelHP.Text),
                New SqlClient.SqlParameter("@varTel_Office", txtTelOffice.Text),
                New SqlClient.SqlParameter("@varAgentCode", txtAgentCode.Text),
                New SqlClient.SqlParameter("@varModel", txtModel.Text),
                New SqlClient.SqlParameter("@varSerialNo", txtSerialNo.Text),
                New SqlClient.SqlParameter("@varRemark", txtRemark.Text),
                New SqlClient.SqlParameter("@dtPurchaseDate", dtPurchaseDate.Value.Date),
                New SqlClient.SqlParameter("@intID", intID),
                New SqlClient.SqlParameter("@intUserID", gv_intUserID),
                New SqlClient.SqlParameter("@varEmail", txtEmail.Text))

            MsgBox("Saved.")
            ' Reloads the history for the returned intID, so the grid follows the customer just
            ' saved.
            Call Sub_LoadHistory()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnAddResponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddResponse.Click
        Dim strSQL As String = ""

        ' intID is 0 after New or a failed search and before the first save, so there is no
        ' customer row to attach the response to.
        If intID = 0 Then
            MessageBox.Show("Please search or save a customer first.", "Validation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Try
            ' dtCreatedDate holds the date and time the response or appointment is for.
            strSQL = "INSERT INTO Trx_ResponseHistoryTbl (intCustomerID, intResponseID, varRemark, charStatus, intCreatedBy, dtCreatedDate, intModifyBy, dtModifyDate) VALUES (@intCustomerID, @intResponseID, @varRemark, 'A', @intUserID, @dtCreatedDate, @intUserID, GETDATE())"
            ' The day comes from the date picker and only the hour and minute from the time
            ' picker: a day picked with 2:45 PM becomes that day at 14:45:00, with seconds
            ' dropped. The response stored is the combo's SelectedValue.
            SQL_ExecuteNonQuery(strSQL,
                New SqlClient.SqlParameter("@intCustomerID", intID),
                New SqlClient.SqlParameter("@intResponseID", cboResponse.SelectedValue),
                New SqlClient.SqlParameter("@varRemark", txtResponseRemark.Text),
                New SqlClient.SqlParameter("@intUserID", gv_intUserID),
                New SqlClient.SqlParameter("@dtCreatedDate", dtResponseDate.Value.Date.AddHours(dtResponseTime.Value.Hour).AddMinutes(dtResponseTime.Value.Minute)))

            ' Refreshes the grid so the new row appears in date order.
            Call Sub_LoadHistory()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the response combo with active responses in intID order, showing varName and giving
    ''' intID as SelectedValue, which Add Response stores as intResponseID.
    ''' </summary>
    Sub Sub_InitCombo()
        Dim dt As New DataTable

        Try
            dt = SQL_GetDataTable("SELECT intID, varName FROM Mas_ResponseTbl WHERE charStatus = 'A' ORDER BY intID")

            cboResponse.DataSource = dt
            cboResponse.DisplayMember = "varName"
            cboResponse.ValueMember = "intID"
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' This only drops the local reference; the combo keeps the table as its data source.
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Loads the active customer whose code equals txtCode exactly, copies every field, then loads
    ''' its history.
    ''' </summary>
    Private Sub Sub_LoadCustomer()
        Dim dt As New DataTable

        Try
            dt = SQL_GetDataTable("SELECT * FROM Mas_CustomerTbl WHERE varCode = @varCode AND charStatus = 'A'", New SqlClient.SqlParameter("@varCode", txtCode.Text))

            ' If no active row matches, Rows(0) throws before anything is assigned, so the fields
            ' and intID keep their previous values and only the message is shown.
            With dt.Rows(0)
                ' Set before the history load at the end, which reads it.
                intID = .Item("intID")
                txtCode.Text = fct_IsNull(.Item("varCode"), "")
                txtName.Text = fct_IsNull(.Item("varName"), "")
                txtAddress1.Text = fct_IsNull(.Item("varAddress1"), "")
                txtAddress2.Text = fct_IsNull(.Item("varAddress2"), "")
                txtAddress3.Text = fct_IsNull(.Item("varAddress3"), "")
                txtPostCode.Text = fct_IsNull(.Item("varPostCode"), "")
                txtStateCode.Text = fct_IsNull(.Item("varStateCode"), "")
                txtState.Text = fct_IsNull(.Item("varState"), "")
                txtArea.Text = fct_IsNull(.Item("varArea"), "")
                txtTelHome.Text = fct_IsNull(.Item("varTel_Home"), "")
                txtTelHP.Text = fct_IsNull(.Item("varTel_HP"), "")
                txtTelOffice.Text = fct_IsNull(.Item("varTel_Office"), "")
                txtAgentCode.Text = fct_IsNull(.Item("varAgentCode"), "")
                txtModel.Text = fct_IsNull(.Item("varModel"), "")
                txtSerialNo.Text = fct_IsNull(.Item("varSerialNo"), "")
                txtRemark.Text = fct_IsNull(.Item("varRemark"), "")
                txtEmail.Text = fct_IsNull(.Item("varEmail"), "")
                ' The picker cannot be empty, so a customer without a purchase date shows today.
                dtPurchaseDate.Value = fct_IsNull(.Item("dtPurchaseDate"), Today)
            End With

            Call Sub_LoadHistory()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Lists the customer's active responses oldest first. The INNER JOIN leaves out history rows
    ''' whose response id has no row in Mas_ResponseTbl, while a response marked deleted there still
    ''' shows, because only the history row's status is tested.
    ''' </summary>
    Private Sub Sub_LoadHistory()
        Dim strSQL As String = ""

        Try
            strSQL = "SELECT r.varName AS varResponse, h.dtCreatedDate AS dtResponseDate, h.varRemark FROM Trx_ResponseHistoryTbl h INNER JOIN Mas_ResponseTbl r ON r.intID = h.intResponseID WHERE h.intCustomerID = @intCustomerID AND h.charStatus = 'A' ORDER BY h.dtCreatedDate"
            gvHistory.DataSource = SQL_GetDataTable(strSQL, New SqlClient.SqlParameter("@intCustomerID", intID))

            ' A new SysDGV row gives the date column no format, which shows the date alone; the time
            ' of a response matters here, so it is shown until a grid layout sets a format of its own.
            With gvHistory.Columns("dtResponseDate")
                ' hh is the 12-hour clock and tt adds AM or PM, so 14:45 shows as 02:45 PM after
                ' the date.
                If .DefaultCellStyle.Format = "" Then
                    .DefaultCellStyle.Format = "dd MMM yyyy hh:mm tt"
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
