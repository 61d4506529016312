''' <summary>
''' Lists active customers with their contact and product details in a read-only grid, filtered by
''' text matched anywhere in the code or the name. The list loads once when the form opens and again
''' on each Search.
''' </summary>
Public Class frmCustomerDetails

    Private Sub frmCustomerDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call fct_dgvRegister(gvResult, "CUSTOMER_DETAILS")
        ' fct_dgvRegister makes the grid editable; this list is for viewing only.
        gvResult.ReadOnly = True
        Call Sub_Search()
    End Sub

    Private Sub frmCustomerDetails_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Call Sub_Search()
    End Sub

    ''' <summary>
    ''' Active customers whose code or name contains the search text; an empty text lists them all.
    ''' </summary>
    Private Sub Sub_Search()
        Dim strSQL As String = ""

        Try
            strSQL = "SELECT varCode, varName, varAddress1, varAddress2, varAddress3, varTel_Home, varTel_HP, varTel_Office, varAgentCode, varModel, varSerialNo, dtPurchaseDate FROM Mas_CustomerTbl WHERE charStatus = 'A' AND (varCode LIKE @varSearch OR varName LIKE @varSearch) ORDER BY varCode"
            ' The text is wrapped as %text%, so "12" matches both "A120" and "B012"; a % or _
            ' typed by the user acts as a LIKE wildcard, and the one parameter serves both
            ' conditions.
            gvResult.DataSource = SQL_GetDataTable(strSQL, New SqlClient.SqlParameter("@varSearch", "%" & txtSearch.Text & "%"))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
