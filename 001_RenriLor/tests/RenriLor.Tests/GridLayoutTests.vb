''' <summary>
''' Checks the grid layout system. fct_dgvRegister ties a DataGridView to a code, binding data then
''' writes one SysDGV row per column, and Ctrl+F11 on the grid opens frmGridManager. Saving in the
''' manager rewrites those rows and reapplies them to the live grid. Layout reads a code's rows in
''' sequence order, Cells finds a manager row by column name, and Choose edits combo cells through
''' the editing control. The first test uses a throwaway host form and code; the second changes the
''' agent screen's saved layout and deletes the AGENT rows afterwards.
''' </summary>
Public Class GridLayoutTests

    Private Function Layout(ByVal code As String) As DataTable
        ' Ordered by intSequence, so row 0 is the first displayed column.
        Return SQL_GetDataTable("SELECT varName, varHeaderName, intWidth, intSequence, varHidden FROM SysDGV WHERE varCode = @c ORDER BY intSequence", New SqlClient.SqlParameter("@c", code))
    End Function

    Private Function Cells(ByVal gm As frmGridManager, ByVal varName As String) As DataGridViewCellCollection
        ' Single fails unless exactly one manager row has that column name.
        Return gm.gvResult.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("varName").Value = varName).Cells
    End Function

    <Fact>
    Public Sub RegisteredGrid_GetsSysDGVRows_CtrlF11GridManagerSavesLayout()
        Ui.Start()
        Ui.Connect()
        ' A random code means no earlier layout exists, so the rows are created fresh.
        Dim code As String = "GRID_" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim host As New Form
        Dim gv As New DataGridView With {.Dock = DockStyle.Fill}
        host.Controls.Add(gv)
        host.Show()

        ' Binding a registered grid writes its SysDGV rows; intID and audit columns come out hidden.
        fct_dgvRegister(gv, code)
        gv.DataSource = SQL_GetDataTable("SELECT intID, varCode, varName, intCreatedBy, dtModifyDate FROM Mas_AgentTbl")
        Dim dt As DataTable = Layout(code)
        Assert.Equal({"intID", "varCode", "varName", "intCreatedBy", "dtModifyDate"}, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("varName"))))
        ' Per column, in order: intID and the two audit columns are hidden, while code and name
        ' are shown.
        Assert.Equal({"Y", "N", "N", "Y", "Y"}, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("varHidden"))))
        Assert.False(gv.Columns("intID").Visible)
        Assert.Equal("Name", gv.Columns("varName").HeaderText)

        ' Ctrl+F11 on the grid opens the grid manager for it.
        gv.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(gv, {New KeyEventArgs(Keys.Control Or Keys.F11)})
        Ui.Pump()
        ' The manager is found among the open forms because nothing returns it to the test.
        Dim gm As frmGridManager = Application.OpenForms.OfType(Of frmGridManager).Single()

        ' Rename, widen and move varName to the front; hide varCode.
        Cells(gm, "varName")("varHeaderName").Value = "Agent Name"
        Cells(gm, "varName")("intWidth").Value = 150
        Cells(gm, "varName")("intSequence").Value = 0
        Cells(gm, "varCode")("varHidden").Value = "Y"
        ' Empty texts and a cleared width are saved too: the texts as empty, the width as it was.
        For Each c As String In {"varHeaderName", "varNullValue", "varFormat", "intWidth"}
            Cells(gm, "intCreatedBy")(c).Value = DBNull.Value
        Next
        gm.btnSave.PerformClick()
        Ui.Pump()

        ' After the save, the live grid shows the new order, header, width and hidden state
        ' without being rebound.
        Assert.Equal("varName", gv.Columns(0).Name)
        Assert.Equal("Agent Name", gv.Columns("varName").HeaderText)
        Assert.Equal(150, gv.Columns("varName").Width)
        Assert.False(gv.Columns("varCode").Visible)
        dt = Layout(code)
        ' ItemArray follows the Layout query's column order: name, header, width, sequence,
        ' hidden.
        Assert.Equal({"varName", "Agent Name", 150, 0, "N"}, dt.Rows(0).ItemArray)
        Assert.Equal("Y", dt.Select("varName = 'varCode'")(0)("varHidden"))
        ' The null header is stored as an empty string and the cleared width as 100, with sequence
        ' 4 and hidden Y.
        Assert.Equal({"intCreatedBy", "", 100, 4, "Y"}, dt.Select("varName = 'intCreatedBy'")(0).ItemArray)

        ' Default drops unsaved edits and reloads what SysDGV holds.
        Cells(gm, "varName")("varHeaderName").Value = "Unsaved"
        gm.btnDefault.PerformClick()
        ' The reload brings back the saved header and drops the unsaved edit, and it raises no
        ' message.
        Assert.Equal("Agent Name", Cells(gm, "varName")("varHeaderName").Value)
        Assert.Empty(Ui.Messages)
        gm.Close()
        host.Close()
    End Sub

    ''' <summary>Picks an item in a combo cell of the manager as a user does, through its editing control.</summary>
    Private Sub Choose(ByVal gm As frmGridManager, ByVal c As DataGridViewCell, ByVal strItem As String)
        ' The cell must be current before BeginEdit, which creates the editing control for that
        ' cell.
        gm.gvResult.CurrentCell = c
        gm.gvResult.BeginEdit(True)
        Dim cbo As ComboBox = CType(gm.gvResult.EditingControl, ComboBox)
        ' FindStringExact matches display text such as Yes, while SysDGV stores Y or N, as the
        ' later assertions show.
        cbo.SelectedIndex = cbo.FindStringExact(strItem)
        gm.gvResult.EndEdit()
    End Sub

    <Fact>
    Public Sub GridManager_ChoicesInItsDropDownsShowAndHideAgentColumns_EscapeCloses()
        Ui.Start()
        Ui.Connect()
        Dim f As New frmAgent
        f.Show()
        Ui.Pump()
        Try
            Assert.False(f.gvResult.Columns("intID").Visible)
            f.gvResult.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.gvResult, {New KeyEventArgs(Keys.Control Or Keys.F11)})
            Ui.Pump()
            Dim gm As frmGridManager = Application.OpenForms.OfType(Of frmGridManager).Single()
            ' Combo cells display text such as Yes, Textbox and Left, while the table stores codes
            ' such as Y.
            Assert.Equal({"Yes", "Textbox", "Left"}, {Cells(gm, "intID")("varHidden").FormattedValue, Cells(gm, "intID")("varColumnType").FormattedValue, Cells(gm, "intID")("varAlignment").FormattedValue})

            Choose(gm, Cells(gm, "intID")("varHidden"), "No")
            Choose(gm, Cells(gm, "varTel")("varHidden"), "Yes")
            gm.btnSave.PerformClick()
            Ui.Pump()
            ' The rows for intID and varTel, sorted by name, now hold N and Y.
            Assert.Equal({"N", "Y"}, Layout("AGENT").Select("varName IN ('intID', 'varTel')", "varName").Select(Function(r) CStr(r("varHidden"))))
            Assert.True(f.gvResult.Columns("intID").Visible)
            Assert.False(f.gvResult.Columns("varTel").Visible)

            ' Escape, pressed in the manager's grid, closes it.
            Dim m As Message = Message.Create(gm.gvResult.Handle, &H100, New IntPtr(Keys.Escape), IntPtr.Zero)
            gm.gvResult.GetType().GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(gm.gvResult, {m})
            Ui.Pump()
            Assert.True(gm.IsDisposed)
            f.Close()

            ' A fresh agent form reads the saved layout again, showing that the layout outlives
            ' the form that changed it.
            f = New frmAgent
            f.Show()
            Ui.Pump()
            Assert.True(f.gvResult.Columns("intID").Visible)
            Assert.False(f.gvResult.Columns("varTel").Visible)
            Assert.Empty(Ui.Messages)
        Finally
            f.Close()
            ' Deleting the AGENT rows in Finally restores the agent layout for other tests, even
            ' when an assertion fails.
            SQL_ExecuteNonQuery("DELETE FROM SysDGV WHERE varCode = 'AGENT'")
        End Try
    End Sub

End Class
