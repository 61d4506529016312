''' <summary>
''' Exercises frmUser the same way as the response tests: fill in the fields, save, edit through the
''' grid, delete, and check Sys_UserTbl after each step. The admin check box is stored as 'Y' or 'N'
''' in varIsAdmin, and the password is stored exactly as typed.
''' </summary>
Public Class UserTests

    Private Function User(ByVal loginID As String) As DataTable
        Return SQL_GetDataTable("SELECT varName, varPassword, varIsAdmin, varUserGroup, charStatus FROM Sys_UserTbl WHERE varLoginID = @l", New SqlClient.SqlParameter("@l", loginID))
    End Function

    <Fact>
    Public Sub User_AddEditDelete_WithAdminFlag()
        Ui.Start()
        Ui.Connect()
        Dim login As String = "u" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim f As New frmUser
        f.Show()
        Ui.Pump()

        f.txtLoginID.Text = login
        f.txtName.Text = "Siti"
        f.txtPassword.Text = "pw1"
        f.txtUserGroup.Text = "CS"
        f.chkIsAdmin.Checked = True
        f.btnSave.PerformClick()
        Assert.Equal("Y", User(login).Rows(0)("varIsAdmin"))
        ' The password is read back as the same text that was typed in.
        Assert.Equal("pw1", User(login).Rows(0)("varPassword"))

        ' Selecting the row brings back its fields, password included; take the admin flag away.
        Dim row As DataGridViewRow = f.gvResult.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("varLoginID").Value = login)
        f.gvResult.CurrentCell = row.Cells("varName")
        Assert.Equal("pw1", f.txtPassword.Text)
        Assert.True(f.chkIsAdmin.Checked)
        f.chkIsAdmin.Checked = False
        f.btnSave.PerformClick()
        ' Editing keeps a single row for the login and leaves fields that were not changed, such
        ' as the user group, as they were.
        Assert.Equal(1, User(login).Rows.Count)
        Assert.Equal("N", User(login).Rows(0)("varIsAdmin"))
        Assert.Equal("CS", User(login).Rows(0)("varUserGroup"))

        row = f.gvResult.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("varLoginID").Value = login)
        f.gvResult.CurrentCell = row.Cells("varName")
        f.btnDelete.PerformClick()
        ' Delete only marks the row with charStatus 'D'; it stays in the table.
        Assert.Equal("D", User(login).Rows(0)("charStatus"))
        Assert.Empty(Ui.Messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub User_EmptyLoginID_ShowsMessageAndSavesNothing()
        Ui.Start()
        Ui.Connect()
        ' Without a login ID, the only way to look for a stray row is by name, so the name is made
        ' unique.
        Dim name As String = "N" & Guid.NewGuid().ToString("N")
        Dim f As New frmUser
        f.Show()
        Ui.Pump()

        f.txtName.Text = name
        f.btnSave.PerformClick()
        Ui.Pump()
        Assert.Equal("Please key in the login ID and name.", Ui.Messages.Single())
        ' SQL_ExecuteScalar returns an Object; the count is compared with the integer 0.
        Assert.Equal(0, SQL_ExecuteScalar("SELECT COUNT(1) FROM Sys_UserTbl WHERE varName = @n", New SqlClient.SqlParameter("@n", name)))
        f.Close()
    End Sub

End Class
