''' <summary>
''' Seeds two customers through the insert/update stored procedure, using a random key in both code
''' and name. It then opens the details form modally and records which of those codes the grid lists
''' three times: unfiltered, after a name search and after a code search. The read helper keeps only
''' codes that contain the key, so customers already in the database do not affect the result.
''' </summary>
Public Class CustomerDetailsTests

    <Fact>
    Public Sub ListsActiveCustomersAndFiltersBySearchText()
        Ui.Start()
        Ui.Connect()
        Dim key As String = Guid.NewGuid().ToString("N").Substring(0, 8)
        For Each name As String In {"Lim " & key, "Wong " & key}
            ' Each code is CD plus the first letter of the name plus the key, giving CDL… and CDW…
            ' codes.
            SQL_ExecuteScalar("EXEC spMas_Customer_InsertUpdate @c, @n, '', '', '', '', '', '', '', '', '', '', '', '', '', '', NULL, 0, 0, ''",
                New SqlClient.SqlParameter("@c", "CD" & name.Substring(0, 1) & key), New SqlClient.SqlParameter("@n", name))
        Next

        Dim all As New List(Of String), byName As New List(Of String), byCode As New List(Of String)
        Dim read = Function(f As frmCustomerDetails) f.gvResult.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("varCode").Value)).Where(Function(c) c.Contains(key)).ToList()
        Ui.OnShown(Of frmCustomerDetails)(
            Sub(f)
                all.AddRange(read(f))
                f.txtSearch.Text = "Wong " & key
                f.btnSearch.PerformClick()
                byName.AddRange(read(f))
                f.txtSearch.Text = "CDL" & key
                f.btnSearch.PerformClick()
                byCode.AddRange(read(f))
                f.btnClose.PerformClick()
            End Sub)
        Dim frm As New frmCustomerDetails
        frm.ShowDialog()

        ' The list is sorted before comparing because the grid's row order is not asserted.
        Assert.Equal({"CDL" & key, "CDW" & key}, all.OrderBy(Function(c) c).ToArray())
        Assert.Equal({"CDW" & key}, byName.ToArray())
        Assert.Equal({"CDL" & key}, byCode.ToArray())
    End Sub

End Class
