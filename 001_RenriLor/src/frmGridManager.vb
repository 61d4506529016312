''' <summary>
''' A dialog that edits the stored display settings of another DataGridView, one SysDGV row per
''' column, keyed by the parent grid's Tag and the column name. The caller must hand the parent grid
''' to ppt_Dgv before the form loads, because Load, Save, Default and the close handler all read it.
''' Load builds a fixed set of editor columns bound by name to SysDGV fields, then fills them with
''' the stored rows. While the dialog is open, resizing a parent column updates the matching Width
''' cell. Save writes every row back and then rebinds the parent grid, while Default reloads the
''' stored rows. Drop-down columns hold one-letter codes and show text, with the formatting and
''' value-changed handlers translating through each column's own lookup table.
''' </summary>
Public Class frmGridManager
    Private dgv As DataGridView
    ' Set DataGridView as Property to manage parent grid.
    Public WriteOnly Property ppt_Dgv() As DataGridView
        Set(ByVal value As DataGridView)
            ' Load reads dgv.Tag to build its query, so this must be set before the form is shown.
            dgv = value
            ' From here on, dragging a parent column edge shows up at once in this dialog's Width
            ' column.
            AddHandler dgv.ColumnWidthChanged, AddressOf dgv_ColumnWidthChanged
        End Set
    End Property
    ' The parent grid outlives this dialog, so its handler goes when the dialog closes.
    Private Sub frmGridManager_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler dgv.ColumnWidthChanged, AddressOf dgv_ColumnWidthChanged
    End Sub
    ' Update width on sysdgv when parent grid column is resized
    Private Sub dgv_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs)
        ' Rows are matched on the Data Name cell against the parent column's Name. The new width
        ' only changes the cell here and reaches SysDGV only when Save is clicked.
        For i As Integer = 0 To gvResult.Rows.Count - 1 Step 1
            If gvResult.Rows(i).Cells("varName").Value = e.Column.Name Then
                gvResult.Rows(i).Cells("intWidth").Value = e.Column.Width
            End If
        Next
    End Sub
    ' Main Form Event Key Down (Quit)
    Private Sub frmGridManager_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Closing by Escape still raises FormClosed, so the parent grid's width handler is
        ' detached the same way as with the Close button.
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
    ' Create Data Grid View over new sysDGV and load initial data
    Private Sub frmGridManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' ----------------
        ' ---- DGV Components
        ' ----------------
        Dim dgv_Column As DataGridViewTextBoxColumn
        Dim dgv_DropDown As DataGridViewComboBoxColumn
        Dim ppt_Table As DataTable
        ' ----------------
        ' ---- Build DGV Columns
        ' ----------------
        ' ---- Data Name
        dgv_Column = New DataGridViewTextBoxColumn
        ' Each column's Name is what the Cells("...") lookups in Save and the width handler use,
        ' and DataPropertyName binds it to the SysDGV field of the same name, so the two must stay
        ' equal to the field names.
        dgv_Column.Width = 110
        dgv_Column.HeaderText = "Data Name"
        dgv_Column.ReadOnly = True
        dgv_Column.DataPropertyName = "varName"
        dgv_Column.Name = "varName"
        gvResult.Columns.Add(dgv_Column)
        ' ---- Display As
        dgv_Column = New DataGridViewTextBoxColumn
        dgv_Column.Width = 80
        dgv_Column.HeaderText = "Display As"
        dgv_Column.MaxInputLength = 50
        dgv_Column.DataPropertyName = "varHeaderName"
        dgv_Column.Name = "varHeaderName"
        ' Fill lets Display As take whatever width the fixed-size columns leave over.
        dgv_Column.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        gvResult.Columns.Add(dgv_Column)
        ' ---- Column Type
        ppt_Table = New DataTable
        ppt_Table.Columns.Add("Display")
        ppt_Table.Columns.Add("Value")
        ' The second value is the letter stored in SysDGV; the first is the text shown. For
        ' example a stored "T" appears as "Textbox".
        ppt_Table.Rows.Add("Textbox", "T")
        ppt_Table.Rows.Add("Image", "I")
        ppt_Table.Rows.Add("Checkbox", "C")
        ppt_Table.Rows.Add("Button", "B")

        dgv_DropDown = New DataGridViewComboBoxColumn
        dgv_DropDown.Width = 80
        dgv_DropDown.HeaderText = "Type"
        dgv_DropDown.DataPropertyName = "varColumnType"
        dgv_DropDown.Name = "varColumnType"
        dgv_DropDown.DataSource = ppt_Table
        dgv_DropDown.DisplayMember = "Display"
        dgv_DropDown.ValueMember = "Value"
        dgv_DropDown.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
        gvResult.Columns.Add(dgv_DropDown)
        ' ---- Width
        dgv_Column = New DataGridViewTextBoxColumn
        dgv_Column.Width = 50
        dgv_Column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgv_Column.HeaderText = "Width"
        dgv_Column.DataPropertyName = "intWidth"
        dgv_Column.Name = "intWidth"
        ' Three characters allow widths up to 999 to be typed.
        dgv_Column.MaxInputLength = 3
        gvResult.Columns.Add(dgv_Column)
        ' ---- Auto Width
        ppt_Table = New DataTable
        ppt_Table.Columns.Add("Display")
        ppt_Table.Columns.Add("Value")
        ppt_Table.Rows.Add("Yes", "Y")
        ppt_Table.Rows.Add("No", "N")

        dgv_DropDown = New DataGridViewComboBoxColumn
        dgv_DropDown.Width = 60
        dgv_DropDown.HeaderText = "Auto Width"
        dgv_DropDown.DataPropertyName = "varDynamicWidth"
        dgv_DropDown.Name = "varDynamicWidth"
        dgv_DropDown.DataSource = ppt_Table
        dgv_DropDown.DisplayMember = "Display"
        dgv_DropDown.ValueMember = "Value"
        dgv_DropDown.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
        gvResult.Columns.Add(dgv_DropDown)
        ' ---- Alignment
        ppt_Table = New DataTable
        ppt_Table.Columns.Add("Display")
        ppt_Table.Columns.Add("Value")
        ppt_Table.Rows.Add("Left", "L")
        ppt_Table.Rows.Add("Middle", "M")
        ppt_Table.Rows.Add("Right", "R")

        dgv_DropDown = New DataGridViewComboBoxColumn
        dgv_DropDown.Width = 60
        dgv_DropDown.HeaderText = "Align"
        dgv_DropDown.DataPropertyName = "varAlignment"
        dgv_DropDown.Name = "varAlignment"
        dgv_DropDown.DataSource = ppt_Table
        dgv_DropDown.DisplayMember = "Display"
        dgv_DropDown.ValueMember = "Value"
        dgv_DropDown.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
        gvResult.Columns.Add(dgv_DropDown)
        ' ---- Position
        dgv_Column = New DataGridViewTextBoxColumn
        dgv_Column.Width = 50
        dgv_Column.HeaderText = "Column Pos."
        dgv_Column.DataPropertyName = "intSequence"
        dgv_Column.Name = "intSequence"
        dgv_Column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Two characters allow column positions up to 99.
        dgv_Column.MaxInputLength = 2
        gvResult.Columns.Add(dgv_Column)
        ' ---- Hidden
        ppt_Table = New DataTable
        ppt_Table.Columns.Add("Display")
        ppt_Table.Columns.Add("Value")
        ppt_Table.Rows.Add("Yes", "Y")
        ppt_Table.Rows.Add("No", "N")

        dgv_DropDown = New DataGridViewComboBoxColumn
        dgv_DropDown.Width = 60
        dgv_DropDown.HeaderText = "Hidden"
        dgv_DropDown.DataPropertyName = "varHidden"
        dgv_DropDown.Name = "varHidden"
        dgv_DropDown.DataSource = ppt_Table
        dgv_DropDown.DisplayMember = "Display"
        dgv_DropDown.ValueMember = "Value"
        dgv_DropDown.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
        gvResult.Columns.Add(dgv_DropDown)
        ' ---- Read Only
        ppt_Table = New DataTable
        ppt_Table.Columns.Add("Display")
        ppt_Table.Columns.Add("Value")
        ppt_Table.Rows.Add("Yes", "Y")
        ppt_Table.Rows.Add("No", "N")

        dgv_DropDown = New DataGridViewComboBoxColumn
        dgv_DropDown.Width = 60
        dgv_DropDown.HeaderText = "Read Only"
        dgv_DropDown.DataPropertyName = "varReadOnly"
        dgv_DropDown.Name = "varReadOnly"
        dgv_DropDown.DataSource = ppt_Table
        dgv_DropDown.DisplayMember = "Display"
        dgv_DropDown.ValueMember = "Value"
        dgv_DropDown.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
        gvResult.Columns.Add(dgv_DropDown)
        ' ---- Null Value
        dgv_Column = New DataGridViewTextBoxColumn
        dgv_Column.Width = 40
        dgv_Column.HeaderText = "Null Value"
        dgv_Column.DataPropertyName = "varNullValue"
        dgv_Column.Name = "varNullValue"
        dgv_Column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgv_Column.MaxInputLength = 5
        gvResult.Columns.Add(dgv_Column)
        ' ---- Formatting
        dgv_Column = New DataGridViewTextBoxColumn
        dgv_Column.Width = 80
        dgv_Column.HeaderText = "Formating"
        dgv_Column.DataPropertyName = "varFormat"
        dgv_Column.Name = "varFormat"
        dgv_Column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgv_Column.MaxInputLength = 80
        gvResult.Columns.Add(dgv_Column)
        ' ----------------
        ' ---- Load Data from sysDGV and fill grid
        ' ----------------
        gvResult.AutoGenerateColumns = False
        ' AutoGenerateColumns is turned off first so the SysDGV fields with no editor column above
        ' are not added as extra columns. Rows are picked by the parent grid's Tag, with quotes
        ' doubled, and sorted by intSequence so they list in column-position order.
        gvResult.DataSource = SQL_GetDataTable("Select * from SysDGV where varCode='" & _
                                               dgv.Tag.replace("'", "''") & "' order by intSequence")
    End Sub
    ' Set Default Configuration for grid, loading sysDGV with no modification initial configuration.
    Private Sub btnDefault_Click(sender As Object, e As EventArgs) Handles btnDefault.Click
        ' This re-queries SysDGV and throws away edits in this dialog that were not saved.
        ' fct_Refresh then rebinds the parent grid.
        gvResult.DataSource = SQL_GetDataTable("Select * from SysDGV where varCode='" & _
                                               dgv.Tag.replace("'", "''") & "' order by intSequence")
        fct_Refresh()
    End Sub
    ' Save sysDGV configuration for grid
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim ppt_Row As DataGridViewRow
        For i As Integer = 0 To gvResult.RowCount - 1 Step 1
            ppt_Row = gvResult.Rows(i)
            ' One UPDATE per row, keyed by the parent's Tag and the row's Data Name. The two
            ' numbers are wrapped in ISNULL, so a cleared Width cell gives ISNULL(NULL,intWidth)
            ' and keeps the stored width. Text fields have no such guard: a cleared cell writes
            ' ''.
            SQL_ExecuteNonQuery("Update SysDGV set varHeaderName='" & fct_SqlText(ppt_Row.Cells("varHeaderName").Value) & "',intWidth=ISNULL(" & _
                                fct_SqlInt(ppt_Row.Cells("intWidth").Value) & ",intWidth),varAlignment='" & fct_SqlText(ppt_Row.Cells("varAlignment").Value) & "',intSequence=ISNULL(" & _
                                fct_SqlInt(ppt_Row.Cells("intSequence").Value) & ",intSequence),varHidden='" & fct_SqlText(ppt_Row.Cells("varHidden").Value) & "',varNullValue='" & _
                                fct_SqlText(ppt_Row.Cells("varNullValue").Value) & "',varDynamicWidth='" & fct_SqlText(ppt_Row.Cells("varDynamicWidth").Value) & "',varReadOnly='" & _
                                fct_SqlText(ppt_Row.Cells("varReadOnly").Value) & "',varFormat='" & fct_SqlText(ppt_Row.Cells("varFormat").Value) & "',varColumnType='" & _
                                fct_SqlText(ppt_Row.Cells("varColumnType").Value) & "' where varCode='" & dgv.Tag.replace("'", "''") & "' AND varName='" & _
                                ppt_Row.Cells("varName").Value.replace("'", "''") & "'")
        Next
        ' The parent grid is rebound once, after every row has been written.
        fct_Refresh()
    End Sub
    ' Numeric cell value as SQL integer literal
    Private Function fct_SqlInt(ByVal value As Object) As String
        ' Nothing and DBNull give NULL, so a cleared cell keeps the stored number. Other values go
        ' through CInt, so "80" gives 80, "12.5" rounds to 12, and non-numeric text throws.
        If value Is Nothing OrElse IsDBNull(value) Then Return "NULL"
        ' The invariant culture keeps the digits and minus sign the same whatever the machine's
        ' regional settings.
        Return CInt(value).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function
    ' Text cell value with quotes doubled for a SQL string literal
    Private Function fct_SqlText(ByVal value As Object) As String
        ' Convert.ToString turns Nothing and DBNull into an empty string, so an empty cell is
        ' written as ''.
        Return Convert.ToString(value).Replace("'", "''")
    End Function
    ' Refresh grid regardless the double buffering setting of the grid.
    Private Sub fct_Refresh()
        ' Clone copies only the schema, so the parent grid is bound for a moment to an empty table
        ' with the same columns. Binding back to the real table makes it rebuild its binding. This
        ' needs the parent's DataSource to be a DataTable, or the cast throws.
        Dim old As DataTable = CType(dgv.DataSource, DataTable).Clone
        Dim ppt As DataTable = CType(dgv.DataSource, DataTable)
        dgv.DataSource = old
        dgv.DataSource = ppt
    End Sub
    ' Show a drop-down's display text for its stored letter, and store the letter for a chosen text.
    ' On .NET Framework the combo cell maps both ways itself, so these find nothing to change;
    ' under Mono, which maps neither way, they do it.
    Private Sub gvResult_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles gvResult.CellFormatting
        Dim ppt_Value As Object = fct_ComboMap(e.ColumnIndex, "Value", "Display", e.Value)
        ' Text columns, and codes not found in the lookup table, are left to the grid's normal
        ' formatting.
        If ppt_Value Is Nothing Then Exit Sub
        ' For example "R" in the Align column is shown as "Right". FormattingApplied tells the
        ' grid the value is already display text.
        e.Value = ppt_Value
        e.FormattingApplied = True
    End Sub
    Private Sub gvResult_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles gvResult.CellValueChanged
        ' A negative row index is the header row, which has no cell value to map.
        If e.RowIndex < 0 Then Exit Sub
        Dim ppt_Value As Object = fct_ComboMap(e.ColumnIndex, "Display", "Value", gvResult.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
        ' Writing the letter raises CellValueChanged again. On that pass the letter matches no
        ' Display text in any of these tables, so the function returns Nothing and the loop stops.
        ' For example "Right" is stored as "R", and "R" then maps to nothing.
        If ppt_Value IsNot Nothing Then gvResult.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = ppt_Value
    End Sub
    ' Looks a value up in a drop-down column's own table; Nothing for other columns or no match.
    Private Function fct_ComboMap(ByVal intColumn As Integer, ByVal strFrom As String, ByVal strTo As String, ByVal value As Object) As Object
        Dim ppt_DropDown As DataGridViewComboBoxColumn = TryCast(gvResult.Columns(intColumn), DataGridViewComboBoxColumn)
        If ppt_DropDown Is Nothing Then Return Nothing
        ' Every drop-down column gets a DataTable as its DataSource in Load, so this cast holds
        ' for all of them.
        For Each ppt_Row As DataRow In CType(ppt_DropDown.DataSource, DataTable).Rows
            ' The lookup columns were added without a type, so they hold strings. Equals is then
            ' case- and type-sensitive: "r" or a non-string value finds no match.
            If ppt_Row(strFrom).Equals(value) Then Return ppt_Row(strTo)
        Next
        Return Nothing
    End Function
    ' Close form
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' Close raises FormClosed, which detaches the handler from the parent grid.
        Me.Close()
    End Sub
End Class
