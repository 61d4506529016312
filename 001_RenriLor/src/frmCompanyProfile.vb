''' <summary>
''' Edits the company's single profile record. Load copies the first row, if there is one, into the
''' four fields. Save counts the rows, inserts one when the table is empty and otherwise updates,
''' then closes the form. A failure at either step only shows the message and leaves the form open.
''' </summary>
Public Class frmCompanyProfile

    Private Sub frmCompanyProfile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable

        Try
            ' The table holds a single row; an empty table leaves the fields blank.
            dt = SQL_GetDataTable("SELECT varName, varRegNo, varAddr, varContact FROM Mas_CompanyProfileTbl")
            If dt.Rows.Count > 0 Then
                txtName.Text = fct_IsNull(dt.Rows(0).Item("varName"), "")
                txtRegNo.Text = fct_IsNull(dt.Rows(0).Item("varRegNo"), "")
                txtAddr.Text = fct_IsNull(dt.Rows(0).Item("varAddr"), "")
                txtContact.Text = fct_IsNull(dt.Rows(0).Item("varContact"), "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub frmCompanyProfile_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim strSQL As String

        Try
            ' On a fresh database the count is 0, so the first save inserts a row created and
            ' modified by the current user; every later save takes the UPDATE branch.
            If SQL_ExecuteScalar("SELECT COUNT(1) FROM Mas_CompanyProfileTbl") = 0 Then
                strSQL = "INSERT INTO Mas_CompanyProfileTbl (varName, varRegNo, varAddr, varContact, intCreatedBy, dtCreatedDate, intModifyBy, dtModifyDate) VALUES (@varName, @varRegNo, @varAddr, @varContact, @intUserID, GETDATE(), @intUserID, GETDATE())"
            Else
                ' The UPDATE has no WHERE, so it rewrites every row in the table, which keeps the
                ' one-row profile in step with the fields.
                strSQL = "UPDATE Mas_CompanyProfileTbl SET varName = @varName, varRegNo = @varRegNo, varAddr = @varAddr, varContact = @varContact, intModifyBy = @intUserID, dtModifyDate = GETDATE()"
            End If

            SQL_ExecuteNonQuery(strSQL,
                                New SqlClient.SqlParameter("@varName", txtName.Text),
                                New SqlClient.SqlParameter("@varRegNo", txtRegNo.Text),
                                New SqlClient.SqlParameter("@varAddr", txtAddr.Text),
                                New SqlClient.SqlParameter("@varContact", txtContact.Text),
                                New SqlClient.SqlParameter("@intUserID", gv_intUserID))
            ' Reached only after the write succeeded.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
