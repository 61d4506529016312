Public Class frmConnection

    Private Sub frmConnection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtServer.Text = gv_strServer
        txtDatabase.Text = gv_strDatabase
        txtUserID.Text = gv_strSQLUserID
        txtPassword.Text = gv_strSQLPassword
    End Sub

    Private Sub frmConnection_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Writes AppSettings.xml as frmMain's Sub_LoadConnectionInfo reads it: one table, one row,
    ''' columns SERVER, DATABASE, USERID and PWD. frmMain then tests the connection.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim ds As New DataSet
        Dim dt As New DataTable

        Try
            gv_strServer = txtServer.Text
            gv_strDatabase = txtDatabase.Text
            gv_strSQLUserID = txtUserID.Text
            gv_strSQLPassword = txtPassword.Text

            dt.Columns.Add("SERVER")
            dt.Columns.Add("DATABASE")
            dt.Columns.Add("USERID")
            dt.Columns.Add("PWD")
            dt.Rows.Add(gv_strServer, gv_strDatabase, gv_strSQLUserID, gv_strSQLPassword)
            ds.Tables.Add(dt)
            ds.WriteXml(Application.StartupPath & "\AppSettings.xml")

            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            dt = Nothing
            ds = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' frmMain shows this dialog again until the connection works, so Cancel ends the program.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        End
    End Sub

End Class
