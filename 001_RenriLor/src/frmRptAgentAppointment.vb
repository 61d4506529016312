''' <summary>
''' Builds an agent appointment report for one agent and date chosen on the form. On load, the agent
''' combo box is filled from active agent records. Preview then calls fct_PrepareData, which runs
''' the appointment procedure for the selected agent ID and date. It wraps the result with a one-row
''' parameter table in a DataSet. That DataSet and a report file path go to a new frmReportViewer,
''' which is opened modelessly. Failures in either step are shown in message boxes, and the form
''' stays open.
''' </summary>
Public Class frmRptAgentAppointment

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmRptAgentAppointment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Sub_InitCombo()
    End Sub

    Private Sub frmRptAgentAppointment_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape is a keyboard shortcut for the Close button.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        Dim _ds As New DataSet

        Try
            ' fct_PrepareData passes any failure back up, so a database or formatting error lands
            ' in the Catch below and no viewer is opened.
            _ds = fct_PrepareData()
            Dim frm As New frmReportViewer
            frm.ds = _ds
            ' The report definition is given as a relative path. The table names set in
            ' fct_PrepareData are what the viewer receives alongside it.
            frm.strReportPath = "ReportFiles/rptAgentAppointment.rdlc"
            frm.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            _ds = Nothing
        End Try
    End Sub

    Sub Sub_InitCombo()
        Dim strSQL As String = ""
        Dim dt As New DataTable

        Try
            ' Code and name are joined into one display string, for example code "A01" and name
            ' "North" show as "A01 - North". The result is aliased as varCode so DisplayMember can
            ' bind to it, while intID stays the value.
            strSQL = "SELECT intID, CAST(varCode AS NVARCHAR(500)) + ' - ' + CAST(varName AS NVARCHAR(500)) AS varCode FROM Mas_AgentTbl WHERE charStatus = 'A' ORDER BY varCode "
            dt = mod_General.SQL_GetDataTable(strSQL)

            cboAgent.DataSource = dt
            cboAgent.DisplayMember = "varCode"
            cboAgent.ValueMember = "intID"
            ' Picking the first item makes SelectedValue hold an agent ID before Preview is
            ' pressed. With no active agents, nothing is selected.
            If cboAgent.Items.Count > 0 Then
                cboAgent.SelectedIndex = 0
            End If
        Catch ex As Exception
            ' A failure here leaves the combo unbound, but the form still opens.
            MsgBox(ex.Message)
        Finally
            dt = Nothing
        End Try
    End Sub

    Private Function fct_PrepareData() As DataSet
        Dim strSQL As String = ""
        Dim dtCompanyProfile As New DataTable
        Dim dtAgentAppointment As New DataTable
        Dim dtProperties As New DataTable
        Dim dr As DataRow = Nothing
        Dim ds As New DataSet

        Try
            ' The agent ID and the date are placed directly into the EXEC text. The date is
            ' formatted as two-digit day, abbreviated month and four-digit year, such as "05 Mar"
            ' followed by the year. The month abbreviation follows the current culture.
            strSQL = "EXEC spRpt_Agent_Appointment_Select " & cboAgent.SelectedValue & ",'" & Format(dtDate.Value, "dd MMM yyyy") & "'"
            dtAgentAppointment = mod_General.SQL_GetDataTable(strSQL)

            ' Columns added by name alone are string columns. These twenty give the report a fixed
            ' set of text fields, of which only two are filled.
            If Not dtProperties.Columns.Contains("varParam1") Then dtProperties.Columns.Add("varParam1")
            If Not dtProperties.Columns.Contains("varParam2") Then dtProperties.Columns.Add("varParam2")
            If Not dtProperties.Columns.Contains("varParam3") Then dtProperties.Columns.Add("varParam3")
            If Not dtProperties.Columns.Contains("varParam4") Then dtProperties.Columns.Add("varParam4")
            If Not dtProperties.Columns.Contains("varParam5") Then dtProperties.Columns.Add("varParam5")
            If Not dtProperties.Columns.Contains("varParam6") Then dtProperties.Columns.Add("varParam6")
            If Not dtProperties.Columns.Contains("varParam7") Then dtProperties.Columns.Add("varParam7")
            If Not dtProperties.Columns.Contains("varParam8") Then dtProperties.Columns.Add("varParam8")
            If Not dtProperties.Columns.Contains("varParam9") Then dtProperties.Columns.Add("varParam9")
            If Not dtProperties.Columns.Contains("varParam10") Then dtProperties.Columns.Add("varParam10")
            If Not dtProperties.Columns.Contains("varData1") Then dtProperties.Columns.Add("varData1")
            If Not dtProperties.Columns.Contains("varData2") Then dtProperties.Columns.Add("varData2")
            If Not dtProperties.Columns.Contains("varData3") Then dtProperties.Columns.Add("varData3")
            If Not dtProperties.Columns.Contains("varData4") Then dtProperties.Columns.Add("varData4")
            If Not dtProperties.Columns.Contains("varData5") Then dtProperties.Columns.Add("varData5")
            If Not dtProperties.Columns.Contains("varData6") Then dtProperties.Columns.Add("varData6")
            If Not dtProperties.Columns.Contains("varData7") Then dtProperties.Columns.Add("varData7")
            If Not dtProperties.Columns.Contains("varData8") Then dtProperties.Columns.Add("varData8")
            If Not dtProperties.Columns.Contains("varData9") Then dtProperties.Columns.Add("varData9")
            If Not dtProperties.Columns.Contains("varData10") Then dtProperties.Columns.Add("varData10")

            dr = dtProperties.NewRow
            dr("varParam1") = ""
            dr("varParam2") = ""
            dr("varParam3") = ""
            dr("varParam4") = ""
            dr("varParam5") = ""
            dr("varParam6") = ""
            dr("varParam7") = ""
            dr("varParam8") = ""
            dr("varParam9") = ""
            dr("varParam10") = ""
            ' varData1 and varData2 carry the chosen date and the agent's display text so the
            ' report can show the selection. The other fields get empty strings rather than
            ' DBNull.
            dr("varData1") = Format(dtDate.Value, "dd MMM yyyy")
            dr("varData2") = cboAgent.Text
            dr("varData3") = ""
            dr("varData4") = ""
            dr("varData5") = ""
            dr("varData6") = ""
            dr("varData7") = ""
            dr("varData8") = ""
            dr("varData9") = ""
            dr("varData10") = ""
            dtProperties.Rows.Add(dr)

            ' The add order fixes the table indexes used by the renames below. dtCompanyProfile is
            ' added with no columns or rows.
            ds.Tables.Add(dtCompanyProfile)
            ds.Tables.Add(dtAgentAppointment)
            ds.Tables.Add(dtProperties)

            ds.Tables(0).TableName = "dtCompanyProfile"
            ds.Tables(1).TableName = "dtAgentAppointment"
            ds.Tables(2).TableName = "dtProperties"

            ' The Finally block only clears local variables, so the returned DataSet still holds
            ' all three tables.
            Return ds
        Catch ex As Exception
            ' Errors are rethrown to btnPreview_Click for display.
            Throw ex
        Finally
            dtCompanyProfile = Nothing
            dtAgentAppointment = Nothing
            dtProperties = Nothing
            ds = Nothing
            dr = Nothing
        End Try
    End Function

End Class
