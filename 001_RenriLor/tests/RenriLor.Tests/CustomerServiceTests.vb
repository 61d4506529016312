''' <summary>
''' Works the customer service screen end to end. OpenForm sets gv_intUserID to 1 before showing the
''' form, and each test closes the form in Finally. The first test saves a customer, finds it again
''' by code, edits it in place and adds two responses out of date order. The second shows that a
''' failed search detaches the screen from the earlier customer while keeping the typed values, so
''' the next save inserts a new row.
''' </summary>
Public Class CustomerServiceTests

    Private Function OpenForm() As frmCustomerService
        Ui.Start()
        Ui.Connect()
        ' Set before the form opens, because gv_intUserID is a shared global that other tests
        ' change.
        gv_intUserID = 1
        Dim f As New frmCustomerService
        f.Show()
        Ui.Pump()
        Return f
    End Function

    <Fact>
    Public Sub SavedCustomerIsFoundByCodeEditedAndGetsResponsesInOrder()
        Dim f As frmCustomerService = OpenForm()
        Dim code As String = "CS" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Try
            ' Starting from New, the save below must create a customer.
            f.btnNew.PerformClick()
            f.txtCode.Text = code
            f.txtName.Text = "Tan Ah Kow"
            f.txtAddress1.Text = "12 Jalan Mawar"
            f.txtTelHP.Text = "012-3456789"
            f.txtAgentCode.Text = "AG1"
            f.txtModel.Text = "RO-200"
            f.txtEmail.Text = "tan@example.com"
            f.dtPurchaseDate.Value = New Date(2015, 3, 5)
            f.btnSave.PerformClick()
            Assert.Equal("Saved.", Ui.Messages.Last())

            ' Found again by code, with its fields.
            f.btnNew.PerformClick()
            ' Only the code is typed; Search fills every other field from the stored row.
            f.txtCode.Text = code
            f.btnSearch.PerformClick()
            Assert.Equal("Tan Ah Kow", f.txtName.Text)
            Assert.Equal("12 Jalan Mawar", f.txtAddress1.Text)
            Assert.Equal("012-3456789", f.txtTelHP.Text)
            Assert.Equal("RO-200", f.txtModel.Text)
            Assert.Equal("tan@example.com", f.txtEmail.Text)
            ' Only the date part is compared, since the picker may also carry a time.
            Assert.Equal(New Date(2015, 3, 5), f.dtPurchaseDate.Value.Date)

            ' An edit updates the same customer.
            f.txtName.Text = "Tan Ah Kow Edited"
            f.btnSave.PerformClick()
            ' One row under the code shows that the edit updated the customer that was found.
            Dim dt As DataTable = SQL_GetDataTable("SELECT intID, varName FROM Mas_CustomerTbl WHERE varCode = @c", New SqlClient.SqlParameter("@c", code))
            Assert.Equal(1, dt.Rows.Count)
            Assert.Equal("Tan Ah Kow Edited", dt.Rows(0)("varName"))

            ' An appointment (response 6) at 14:30, then another response on an earlier day.
            f.cboResponse.SelectedValue = 6
            f.dtResponseDate.Value = New Date(2030, 1, 15)
            ' The date and time come from two pickers; the stored value joins the date picker's
            ' day with the time picker's 14:30, as the later assertions check.
            f.dtResponseTime.Value = New Date(2030, 1, 15, 14, 30, 0)
            f.txtResponseRemark.Text = "Service visit"
            f.btnAddResponse.PerformClick()
            f.cboResponse.SelectedIndex = 0
            ' The first item's ID is read back, so the test does not depend on its value.
            Dim otherID As Integer = CInt(f.cboResponse.SelectedValue)
            f.dtResponseDate.Value = New Date(2030, 1, 10)
            f.dtResponseTime.Value = New Date(2030, 1, 10, 9, 15, 0)
            f.txtResponseRemark.Text = "Called"
            f.btnAddResponse.PerformClick()

            ' The 10 January response was added second but is listed first, so the history is
            ' ordered by response date and time, not by insertion.
            Assert.Equal(2, f.gvHistory.Rows.Count)
            Assert.Equal("Called", f.gvHistory.Rows(0).Cells("varRemark").Value)
            Assert.Equal("Service visit", f.gvHistory.Rows(1).Cells("varRemark").Value)
            Assert.Equal(New Date(2030, 1, 15, 14, 30, 0), f.gvHistory.Rows(1).Cells("dtResponseDate").Value)

            ' Rows are found by the customer's intID from the earlier read. dtCreatedDate holds
            ' the chosen response date and time, not the moment of the insert.
            Dim h As DataTable = SQL_GetDataTable("SELECT intResponseID, dtCreatedDate FROM Trx_ResponseHistoryTbl WHERE intCustomerID = @id ORDER BY dtCreatedDate", New SqlClient.SqlParameter("@id", dt.Rows(0)("intID")))
            Assert.Equal(otherID, CInt(h.Rows(0)("intResponseID")))
            Assert.Equal(New Date(2030, 1, 10, 9, 15, 0), h.Rows(0)("dtCreatedDate"))
            Assert.Equal(6, CInt(h.Rows(1)("intResponseID")))
            Assert.Equal(New Date(2030, 1, 15, 14, 30, 0), h.Rows(1)("dtCreatedDate"))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub UnknownCodeShowsCustomerNotFoundAndLeavesTheEarlierCustomer()
        Dim f As frmCustomerService = OpenForm()
        Dim first As String = "CS" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim typed As String = "NEW" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Try
            f.btnNew.PerformClick()
            f.txtCode.Text = first
            f.txtName.Text = "First Customer"
            f.btnSave.PerformClick()

            ' After the message, what was typed stays, but the screen no longer points at the first.
            f.txtCode.Text = typed
            f.txtName.Text = "Typed Customer"
            f.btnSearch.PerformClick()
            Assert.Equal("Customer not found.", Ui.Messages.Last())
            Assert.Equal("Typed Customer", f.txtName.Text)
            Assert.Equal(0, f.gvHistory.Rows.Count)
            ' With no customer loaded, adding a response is refused.
            f.btnAddResponse.PerformClick()
            Assert.Equal("Please search or save a customer first.", Ui.Messages.Last())

            ' This save inserts the typed customer and leaves the first untouched, as the two rows
            ' below show.
            f.btnSave.PerformClick()
            Dim dt As DataTable = SQL_GetDataTable("SELECT varCode, varName FROM Mas_CustomerTbl WHERE varCode IN (@a, @b) ORDER BY varName", New SqlClient.SqlParameter("@a", first), New SqlClient.SqlParameter("@b", typed))
            Assert.Equal(2, dt.Rows.Count)
            ' Ordered by name, so the First row comes before the Typed row.
            Assert.Equal({first, "First Customer"}, dt.Rows(0).ItemArray)
            Assert.Equal({typed, "Typed Customer"}, dt.Rows(1).ItemArray)
        Finally
            f.Close()
        End Try
    End Sub

End Class
