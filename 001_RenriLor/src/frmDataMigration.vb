''' <summary>
''' A form that shows the tables of an Access database in grids and copies its agent and customer
''' rows into another database. On load, Sub_RefreshData fills one DataTable per table from the
''' shared Jet connection and binds each one to its grid. btnMigrateNow_Click reads Agent and
''' Customer rows from the same connection and builds an EXEC string for each row, run through
''' SQL_ExecuteNonQuery or SQL_ExecuteScalar. The ID returned for each customer keys a row written
''' to Trx_ResponseHistoryTbl. A label and a progress bar advance after every row.
''' </summary>
Public Class frmDataMigration
    ''' <summary>
    ''' Both methods share this connection. The relative Data Source resolves against the process's
    ''' working directory. The migrate handler never opens it, so each Fill opens and closes it by
    ''' itself.
    ''' </summary>
    Dim oleDBConn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=CSMS.mdb")

    Private Sub frmDataMigration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Sub_RefreshData()
    End Sub

    Private Sub btnMigrateNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMigrateNow.Click
        Dim oleDA As OleDb.OleDbDataAdapter = Nothing
        Dim strSQL As String = ""
        Dim i As Integer = 0
        Dim CustomerID As Long = 0
        Dim AgentDT As New DataTable
        Dim CustomerDT As New DataTable

        Try
            ' The copy pumps events between rows, so the button is off until it ends.
            btnMigrateNow.Enabled = False

            ' Agents whose code is NULL are dropped too, because NULL <> '' is never true in SQL.
            strSQL = "SELECT * FROM Agent WHERE Agent_Code <> ''"
            oleDA = New OleDb.OleDbDataAdapter(strSQL, oleDBConn)
            oleDA.Fill(AgentDT)

            lblProcess.Text = "Processing : Agent ... "
            pbProcess.Minimum = 0
            ' With zero rows the loop body never runs and the bar stays at its minimum.
            pbProcess.Maximum = AgentDT.Rows.Count
            System.Windows.Forms.Application.DoEvents()

            For i = 0 To AgentDT.Rows.Count - 1
                ' Single quotes are doubled so the text stays inside its literal, e.g. O'Neil is
                ' sent as 'O''Neil'. The last three arguments are always a blank and two zeros.
                strSQL = "EXEC spMas_Agent_InsertUpdate '" & fct_IsNull(AgentDT.Rows(i)("Agent_Code"), "").ToString.Replace("'", "''") & "','" & fct_IsNull(AgentDT.Rows(i)("Name"), "").ToString.Replace("'", "''") & "','', 0, 0"
                Call SQL_ExecuteNonQuery(strSQL)

                lblRecords.Text = i + 1 & " of " & AgentDT.Rows.Count
                ' Value runs from 1 up to Maximum, e.g. 3 rows give 1, 2, 3, so the bar is full on
                ' the last row.
                pbProcess.Value = (i + 1)
                System.Windows.Forms.Application.DoEvents()
            Next


            strSQL = "SELECT * FROM Customer"
            oleDA = New OleDb.OleDbDataAdapter(strSQL, oleDBConn)
            oleDA.Fill(CustomerDT)

            lblProcess.Text = "Processing : Customer ... "
            pbProcess.Minimum = 0
            pbProcess.Maximum = CustomerDT.Rows.Count
            System.Windows.Forms.Application.DoEvents()

            For i = 0 To CustomerDT.Rows.Count - 1
                ' Reset for each row so the history insert never reuses the previous customer's
                ' ID.
                CustomerID = 0

                ' The arguments are positional, so the order of the lines appended below must
                ' match the procedure's parameter order. Post code, state code and agent code are
                ' always sent blank.
                strSQL = "EXEC spMas_Customer_InsertUpdate " & vbNewLine
                'Customer_Code
                strSQL = strSQL & "'" & fct_IsNull(CustomerDT.Rows(i)("Customer_Code"), "").ToString.Replace("'", "''") & "'," & vbNewLine
                'Name
                strSQL = strSQL & "'" & fct_IsNull(CustomerDT.Rows(i)("Name"), "").ToString.Replace("'", "''") & "'," & vbNewLine
                'Address 1
                strSQL = strSQL & "'" & fct_IsNull(CustomerDT.Rows(i)("Address1"), "").ToString.Replace("'", "''") & "'," & vbNewLine
                'Address 2
                strSQL = strSQL & "'" & fct_IsNull(CustomerDT.Rows(i)("Address2"), "").ToString.Replace("'", "''") & "'," & vbNewLine
                'Address 3
                strSQL = strSQL & "'" & fct_IsNull(CustomerDT.Rows(i)("Address3"), "").ToString.Replace("'", "''") & "'," & vbNewLine
                'Post Code
                strSQL = strSQL & "''," & vbNewLine
                'State Code
                strSQL = strSQL & "''," & vbNewLine
                'State
                strSQL = strSQL & "'" & fct_IsNull(CustomerDT.Rows(i)("State"), "").ToString.Replace("'", "''") & "'," & vbNewLine
                'Area
                strSQL = strSQL & "'" & fct_IsNull(CustomerDT.Rows(i)("Area"), "").ToString.Replace("'", "''") & "'," & vbNewLine
                'Home Tel
                strSQL = strSQL & "'" & fct_IsNull(CustomerDT.Rows(i)("Tel_Home"), "").ToString.Replace("'", "''") & "'," & vbNewLine
                'Mobile Tel
                strSQL = strSQL & "'" & fct_IsNull(CustomerDT.Rows(i)("Tel_Mobile"), "").ToString.Replace("'", "''") & "'," & vbNewLine
                'Office Tel
                strSQL = strSQL & "'" & fct_IsNull(CustomerDT.Rows(i)("Tel_Office"), "").ToString.Replace("'", "''") & "'," & vbNewLine
                'Agent Code
                strSQL = strSQL & "''," & vbNewLine
                'Model
                strSQL = strSQL & "'" & fct_IsNull(CustomerDT.Rows(i)("Model"), "").ToString.Replace("'", "''") & "'," & vbNewLine
                'Serial No
                strSQL = strSQL & "'" & fct_IsNull(CustomerDT.Rows(i)("SerialNo"), "").ToString.Replace("'", "''") & "'," & vbNewLine
                'Remark
                strSQL = strSQL & "'" & fct_IsNull(CustomerDT.Rows(i)("Remark"), "").ToString.Replace("'", "''") & "'," & vbNewLine
                'Purchase Date

                If IsDBNull(CustomerDT.Rows(i)("DateofPurchase")) Then
                    ' A missing purchase date is passed as SQL null.
                    strSQL = strSQL & "null," & vbNewLine
                ElseIf Year(CType(CustomerDT.Rows(i)("DateofPurchase"), Date)) < 1900 Then
                    ' A year before 1900 is also sent as null rather than as a date.
                    strSQL = strSQL & "null," & vbNewLine
                Else
                    ' dd MMM yyyy gives text like '05 Mar 2010'. The month abbreviation follows
                    ' the current culture.
                    strSQL = strSQL & "'" & Format(CustomerDT.Rows(i)("DateofPurchase"), "dd MMM yyyy") & "'," & vbNewLine
                End If

                ' Closes the argument list with two zeros and a blank string.
                strSQL = strSQL & "0, 0, '' " & vbNewLine

                ' Takes the first column of the first row the procedure returns and uses it as the
                ' key of the history row built next.
                CustomerID = SQL_ExecuteScalar(strSQL)

                'Response history
                strSQL = "INSERT INTO Trx_ResponseHistoryTbl VALUES (" & CustomerID & ", 6, '" & CustomerDT.Rows(i)("AppointmentRemark").ToString.Replace("'", "''") & "', 'A', " & vbNewLine

                ' The INSERT has no column list, so its values must follow the table's column
                ' order: customer ID, 6, the appointment remark, 'A', then four more. A DBNull
                ' remark becomes an empty string through ToString.
                If IsDBNull(CustomerDT.Rows(i)("AppointmentDate")) Then
                    ' With no appointment date, both date slots get '2000/01/01'.
                    strSQL = strSQL & "0, '2000/01/01', 0, '2000/01/01')" & vbNewLine
                ElseIf Year(CType(CustomerDT.Rows(i)("AppointmentDate"), Date)) < 1900 Then
                    ' A year before 1900 gets the same '2000/01/01' placeholders.
                    strSQL = strSQL & "0, '2000/01/01', 0, '2000/01/01')" & vbNewLine
                Else
                    ' A valid appointment date fills both date slots in the dd MMM yyyy format.
                    strSQL = strSQL & "0, '" & Format(CustomerDT.Rows(i)("AppointmentDate"), "dd MMM yyyy") & "', 0, '" & Format(CustomerDT.Rows(i)("AppointmentDate"), "dd MMM yyyy") & "')" & vbNewLine
                End If

                Call SQL_ExecuteNonQuery(strSQL)

                lblRecords.Text = i + 1 & " of " & CustomerDT.Rows.Count
                pbProcess.Value = (i + 1)
                System.Windows.Forms.Application.DoEvents()
            Next

            ' Only reached when every row succeeds. An exception stops at the failing row, and the
            ' rows already written stay in the target.
            MsgBox("Migrate complete")

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs after success or failure, so the button always comes back.
            btnMigrateNow.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Reloads all nine tables into new DataTables and rebinds every grid, replacing what the grids
    ''' showed before.
    ''' </summary>
    Private Sub Sub_RefreshData()
        Dim oleDA As OleDb.OleDbDataAdapter = Nothing
        Dim strSQL As String = ""
        Dim AgentDT As New DataTable
        Dim AgentStockDT As New DataTable
        Dim AreaDT As New DataTable
        Dim CustomerDT As New DataTable
        Dim ModelDT As New DataTable
        Dim ServiceLogDT As New DataTable
        Dim StateDT As New DataTable
        Dim StatusDT As New DataTable
        Dim UserDT As New DataTable

        Try
            ' Closing first lets Open succeed even if the connection was left open.
            oleDBConn.Close()
            oleDBConn.Open()

            strSQL = "SELECT * FROM Agent"
            oleDA = New OleDb.OleDbDataAdapter(strSQL, oleDBConn)
            oleDA.Fill(AgentDT)
            gvAgent.DataSource = AgentDT

            strSQL = "SELECT * FROM AgentStock"
            oleDA = New OleDb.OleDbDataAdapter(strSQL, oleDBConn)
            oleDA.Fill(AgentStockDT)
            gvAgentStock.DataSource = AgentStockDT

            strSQL = "SELECT * FROM Area"
            oleDA = New OleDb.OleDbDataAdapter(strSQL, oleDBConn)
            oleDA.Fill(AreaDT)
            gvArea.DataSource = AreaDT

            strSQL = "SELECT * FROM Customer"
            oleDA = New OleDb.OleDbDataAdapter(strSQL, oleDBConn)
            oleDA.Fill(CustomerDT)
            gvCustomer.DataSource = CustomerDT

            strSQL = "SELECT * FROM Model"
            oleDA = New OleDb.OleDbDataAdapter(strSQL, oleDBConn)
            oleDA.Fill(ModelDT)
            gvModel.DataSource = ModelDT

            strSQL = "SELECT * FROM ServiceLog"
            oleDA = New OleDb.OleDbDataAdapter(strSQL, oleDBConn)
            oleDA.Fill(ServiceLogDT)
            gvServiceLog.DataSource = ServiceLogDT

            strSQL = "SELECT * FROM State"
            oleDA = New OleDb.OleDbDataAdapter(strSQL, oleDBConn)
            oleDA.Fill(StateDT)
            gvState.DataSource = StateDT

            strSQL = "SELECT * FROM Status"
            oleDA = New OleDb.OleDbDataAdapter(strSQL, oleDBConn)
            oleDA.Fill(StatusDT)
            gvStatus.DataSource = StatusDT

            ' User is bracketed because it is a reserved word in Jet SQL.
            strSQL = "SELECT * FROM [User]"
            oleDA = New OleDb.OleDbDataAdapter(strSQL, oleDBConn)
            oleDA.Fill(UserDT)
            gvUser.DataSource = UserDT

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Leaves the connection closed, so later Fill calls open and close it themselves.
            oleDBConn.Close()
        End Try
    End Sub
End Class
