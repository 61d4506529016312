''' <summary>
''' Saves a company profile through one modal instance of the form and reads it back through a
''' second instance. This means the values the second form shows must come from the database and not
''' from the first form's fields. Between the two steps, Mas_CompanyProfileTbl must hold exactly one
''' row.
''' </summary>
Public Class CompanyProfileTests

    <Fact>
    Public Sub CompanyProfile_SavedAndReadBack()
        Ui.Start()
        Ui.Connect()
        Dim name As String = "Company " & Guid.NewGuid().ToString("N").Substring(0, 8)

        Ui.OnShown(Of frmCompanyProfile)(Sub(f)
                                              f.txtName.Text = name
                                              f.txtRegNo.Text = "123456-X"
                                              ' A two-line address checks that line breaks survive
                                              ' the round trip through the table.
                                              f.txtAddr.Text = "1 Jalan Satu" & vbCrLf & "Kuala Lumpur"
                                              f.txtContact.Text = "03-1234567"
                                              f.btnSave.PerformClick()
                                          End Sub)
        Dim fSave As New frmCompanyProfile
        fSave.ShowDialog()

        Dim dt As DataTable = SQL_GetDataTable("SELECT varName, varAddr FROM Mas_CompanyProfileTbl")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(name, dt.Rows(0)("varName"))

        Dim shown As String() = Nothing
        Ui.OnShown(Of frmCompanyProfile)(Sub(f)
                                              ' The values are captured into a local because the
                                              ' form is closed before ShowDialog returns.
                                              shown = {f.txtName.Text, f.txtRegNo.Text, f.txtAddr.Text, f.txtContact.Text}
                                              f.btnClose.PerformClick()
                                          End Sub)
        Dim fRead As New frmCompanyProfile
        fRead.ShowDialog()
        Assert.Equal({name, "123456-X", "1 Jalan Satu" & vbCrLf & "Kuala Lumpur", "03-1234567"}, shown)
        Assert.Empty(Ui.Messages)
    End Sub

End Class
