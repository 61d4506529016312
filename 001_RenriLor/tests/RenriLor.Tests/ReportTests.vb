Public Class ReportTests

    Private Shared Function Insert(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
        ' Values are bound in order as @p0, @p1 and so on, matching the placeholders in each
        ' INSERT.
        SQL_ExecuteNonQuery(sql, values.Select(Function(v, i) New SqlClient.SqlParameter("@p" & i, v)).ToArray())
        ' The table name is taken as the third space-separated word, so the SQL must start exactly
        ' with "INSERT INTO Table". MAX(intID) is then treated as the new row's ID, which relies
        ' on no other inserts running at the same time; Ui disables parallel tests.
        Return CInt(SQL_ExecuteScalar("SELECT MAX(intID) FROM " & sql.Split(" "c)(2)))
    End Function

    Private Shared Function Customer(ByVal code As String, ByVal agentCode As String) As Integer
        Return Insert("INSERT INTO Mas_CustomerTbl (varCode, varName, varAddress1, varTel_Home, varAgentCode, varModel, varSerialNo, varRemark, charStatus, intCreatedBy, dtCreatedDate, intModifyBy, dtModifyDate) VALUES (@p0, @p1, 'Jalan 1', '03-1234', @p2, 'M1', 'SN1', '', 'A', 0, GETDATE(), 0, GETDATE())", code, "Customer " & code, agentCode)
    End Function

    Private Shared Sub Response(ByVal customerID As Integer, ByVal responseID As Integer, ByVal at As Date)
        Insert("INSERT INTO Trx_ResponseHistoryTbl (intCustomerID, intResponseID, varRemark, charStatus, intCreatedBy, dtCreatedDate, intModifyBy, dtModifyDate) VALUES (@p0, @p1, '', 'A', 0, @p2, 0, @p2)", customerID, responseID, at)
    End Sub

    Private Shared Function Preview(ByVal f As frmRptAgentAppointment, ByVal day As Date) As Microsoft.Reporting.WinForms.ReportViewer
        f.dtDate.Value = day
        f.btnPreview.PerformClick()
        Ui.Pump()
        Return Application.OpenForms.OfType(Of frmReportViewer)().Last().rvReport
    End Function

    <Fact>
    Public Sub Preview_ShowsTheAgentsAppointmentsOfTheDay()
        Ui.Start()
        Ui.Connect()
        Dim k As String = Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim day As New Date(2031, 3, 10)
        Dim agentA As Integer = Insert("INSERT INTO Mas_AgentTbl (varCode, varName, varTel, charStatus, intCreatedBy, dtCreatedDate, intModifyBy, dtModifyDate) VALUES (@p0, 'Agent A', '', 'A', 0, GETDATE(), 0, GETDATE())", "A" & k)
        Insert("INSERT INTO Mas_AgentTbl (varCode, varName, varTel, charStatus, intCreatedBy, dtCreatedDate, intModifyBy, dtModifyDate) VALUES (@p0, 'Agent B', '', 'A', 0, GETDATE(), 0, GETDATE())", "B" & k)
        Dim c1 As Integer = Customer("C1" & k, "A" & k)
        Dim c2 As Integer = Customer("C2" & k, "A" & k)
        Dim c3 As Integer = Customer("C3" & k, "B" & k)
        ' Only response ID 6 rows count as appointments here. Each of the three rows after the
        ' first two misses exactly one condition: the response, the day or the agent.
        Response(c1, 6, day.AddHours(14))
        Response(c2, 6, day.AddHours(9.5))
        Response(c1, 1, day.AddHours(11))          ' not an appointment
        Response(c2, 6, day.AddDays(1).AddHours(10)) ' the next day
        Response(c3, 6, day.AddHours(10))           ' the other agent's customer

        Dim f As New frmRptAgentAppointment
        f.Show()
        Ui.Pump()
        ' The agent combo lists each agent as "code - name" in its varCode column.
        Dim agents = CType(f.cboAgent.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("varCode"))).ToList()
        Assert.Contains("A" & k & " - Agent A", agents)
        Assert.Contains("B" & k & " - Agent B", agents)
        f.cboAgent.SelectedValue = agentA

        Dim rv = Preview(f, day)
        Assert.Equal({"Agent Appointment", "Date: 10 Mar 2031", "Agent: A" & k & " - Agent A"}, rv.Lines)
        Dim gv As DataGridView = rv.Grids.Single()
        Assert.Equal("Time", gv.Columns(0).HeaderText)
        Assert.Equal("Code", gv.Columns(1).HeaderText)
        ' Rows come out ordered by time: 09:30 was inserted after 14:00 but is listed first.
        Assert.Equal({"09:30 C2" & k, "14:00 C1" & k}, gv.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value & " " & r.Cells(1).Value))

        rv = Preview(f, day.AddDays(2))
        Assert.Contains("Date: 12 Mar 2031", rv.Lines)
        ' A day without appointments gives an empty grid, not an error line, and no message box is
        ' shown.
        Assert.Equal(0, rv.Grids.Single().Rows.Count)
        Assert.Empty(Ui.Messages)

        ' ToList copies the forms first, because closing them changes Application.OpenForms during
        ' the loop.
        For Each v In Application.OpenForms.OfType(Of frmReportViewer)().ToList()
            v.Close()
        Next
        f.Close()
    End Sub

End Class
