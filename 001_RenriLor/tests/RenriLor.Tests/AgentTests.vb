''' <summary>
''' Drives the agent screen through its text boxes, buttons and grid against the live database, then
''' reads Mas_AgentTbl directly to check what each action stored. The first test adds one agent
''' under a random code, renames it and deletes it, finding the grid row by code again before each
''' edit. The second checks that saving without a code only shows a prompt and writes no row. The
''' Agent helper is the shared read-back used after every button press.
''' </summary>
Public Class AgentTests

    Private Function Agent(ByVal code As String) As DataTable
        ' Looks the agent up by code, so each test reads back only the row it created.
        Return SQL_GetDataTable("SELECT varName, varTel, charStatus FROM Mas_AgentTbl WHERE varCode = @c", New SqlClient.SqlParameter("@c", code))
    End Function

    <Fact>
    Public Sub Agent_AddEditDelete()
        Ui.Start()
        Ui.Connect()
        ' A letter plus the first eight hex digits of a new GUID gives a code that is unlikely to
        ' exist already, e.g. A3f9c01b2.
        Dim code As String = "A" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim f As New frmAgent
        f.Show()
        Ui.Pump()

        f.txtCode.Text = code
        f.txtName.Text = "Agent One"
        f.txtTel.Text = "012-3456789"
        f.btnSave.PerformClick()
        Assert.Equal("012-3456789", Agent(code).Rows(0)("varTel"))

        ' Select the new row in the grid, rename it.
        Dim row As DataGridViewRow = f.gvResult.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("varCode").Value = code)
        ' Making a cell of the row current is what loads the row into the text boxes, as the next
        ' assertion checks.
        f.gvResult.CurrentCell = row.Cells("varName")
        Assert.Equal("Agent One", f.txtName.Text)
        f.txtName.Text = "Agent Two"
        f.btnSave.PerformClick()
        ' One row proves the second save updated the selected agent instead of inserting a
        ' duplicate.
        Assert.Equal(1, Agent(code).Rows.Count)
        Assert.Equal("Agent Two", Agent(code).Rows(0)("varName"))

        row = f.gvResult.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("varCode").Value = code)
        f.gvResult.CurrentCell = row.Cells("varName")
        f.btnDelete.PerformClick()
        ' Delete keeps the row in the table but marks its status D, while the grid stops listing
        ' it.
        Assert.Equal("D", Agent(code).Rows(0)("charStatus"))
        Assert.DoesNotContain(f.gvResult.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells("varCode").Value = code)
        Assert.Empty(Ui.Messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub Agent_EmptyCode_ShowsMessageAndSavesNothing()
        Ui.Start()
        Ui.Connect()
        Dim name As String = "N" & Guid.NewGuid().ToString("N")
        Dim f As New frmAgent
        f.Show()
        Ui.Pump()

        f.txtName.Text = name
        f.btnSave.PerformClick()
        Ui.Pump()
        Assert.Equal("Please key in the agent code and name.", Ui.Messages.Single())
        Assert.Equal(0, SQL_ExecuteScalar("SELECT COUNT(1) FROM Mas_AgentTbl WHERE varName = @n", New SqlClient.SqlParameter("@n", name)))
        f.Close()
    End Sub

End Class
