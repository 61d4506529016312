''' <summary>
''' Drives frmResponse through its text boxes, buttons and grid as a user would, then reads
''' Mas_ResponseTbl directly to check what was stored. Each test uses a fresh random code so that
''' rows from earlier runs do not interfere.
''' </summary>
Public Class ResponseTests

    Private Function Response(ByVal code As String) As DataTable
        Return SQL_GetDataTable("SELECT varName, charStatus FROM Mas_ResponseTbl WHERE varCode = @c", New SqlClient.SqlParameter("@c", code))
    End Function

    <Fact>
    Public Sub Response_AddEditDelete()
        Ui.Start()
        Ui.Connect()
        Dim code As String = "R" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim f As New frmResponse
        f.Show()
        Ui.Pump()

        f.txtCode.Text = code
        f.txtName.Text = "Call back"
        f.btnSave.PerformClick()
        Assert.Equal("Call back", Response(code).Rows(0)("varName"))

        Dim row As DataGridViewRow = f.gvResult.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("varCode").Value = code)
        ' Selecting a cell loads that row into the fields. The save that follows therefore updates
        ' the row rather than adding one, which the count of 1 below checks.
        f.gvResult.CurrentCell = row.Cells("varName")
        f.txtName.Text = "No answer"
        f.btnSave.PerformClick()
        Assert.Equal(1, Response(code).Rows.Count)
        Assert.Equal("No answer", Response(code).Rows(0)("varName"))

        row = f.gvResult.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("varCode").Value = code)
        f.gvResult.CurrentCell = row.Cells("varName")
        ' Delete is a soft delete: the row stays, with charStatus set to 'D'.
        f.btnDelete.PerformClick()
        Assert.Equal("D", Response(code).Rows(0)("charStatus"))
        Assert.Empty(Ui.Messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub Response_EmptyName_ShowsMessageAndSavesNothing()
        Ui.Start()
        Ui.Connect()
        Dim code As String = "R" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim f As New frmResponse
        f.Show()
        Ui.Pump()

        f.txtCode.Text = code
        f.btnSave.PerformClick()
        ' Pumping lets the Ui timer record and close the message box that Save opened.
        Ui.Pump()
        Assert.Equal("Please key in the response code and name.", Ui.Messages.Single())
        ' With no name given, nothing is written for the code.
        Assert.Equal(0, Response(code).Rows.Count)
        f.Close()
    End Sub

End Class
