Public Class frmLogin

    Private Sub frmLogin_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Maximising here raises Resize, which centres the panel in the MDI parent.
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub frmLogin_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Centres the 648x335 panel from the outer window size.
        pnlLogin.Top = Me.Height / 2 - 200
        pnlLogin.Left = Me.Width / 2 - 330
    End Sub

    ''' <summary>
    ''' Only active users (charStatus 'A') can log in. The user's globals are set, the MDI parent
    ''' (frmMain) shows the user and re-applies menu access, and the login closes.
    ''' </summary>
    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        Dim strSQL As String = ""
        Dim dt As New DataTable
        Dim frm As frmMain

        If txtLoginID.Text.Trim = "" Then
            MessageBox.Show("Please key in Login ID.", "Validation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtLoginID.Focus()
            Exit Sub
        End If

        Try
            strSQL = "SELECT intID, varLoginID, varName, varPassword, varIsAdmin, varUserGroup FROM Sys_UserTbl WHERE varLoginID = @varLoginID AND varPassword = @varPassword AND charStatus = 'A'"
            dt = SQL_GetDataTable(strSQL, New SqlClient.SqlParameter("@varLoginID", txtLoginID.Text.Trim), New SqlClient.SqlParameter("@varPassword", txtPassword.Text))

            If dt.Rows.Count = 0 Then
                MessageBox.Show("Invalid Login ID or Password.", "Validation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtPassword.Focus()
                Exit Sub
            End If

            gv_intUserID = dt.Rows(0).Item("intID")
            gv_strLoginID = dt.Rows(0).Item("varLoginID")
            gv_strPassword = dt.Rows(0).Item("varPassword")
            gv_strIsAdmin = fct_IsNull(dt.Rows(0).Item("varIsAdmin"), "N")
            gv_strUserGroup = fct_IsNull(dt.Rows(0).Item("varUserGroup"), "")

            frm = CType(Me.MdiParent, frmMain)
            frm.TS_lblUser.Text = "User : " & fct_IsNull(dt.Rows(0).Item("varName"), gv_strLoginID)
            frm.Sub_CheckAccess()

            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            dt = Nothing
        End Try
    End Sub

End Class
