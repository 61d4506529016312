' Provides shared state and helpers for a Windows Forms application: login and permission globals,
' one shared SQL Server connection with query helpers, conversion of amounts to English words,
' grid column layouts stored in the database, a customer-code check and SMTP mail sending.
' SQL_TestConnection fills the connection string template from gv_strServer, gv_strDatabase,
' gv_strSQLUserID and gv_strSQLPassword and stores the result on cnn. Every other SQL helper then
' reopens and closes cnn around each command. Grids registered through fct_dgvRegister rebuild
' their columns from SysDGV rows whenever their data source changes, after first adding or
' deleting rows so that SysDGV matches the bound table's columns. fct_SendEmail reads the
' gv_strEmail settings, so those must be filled before it is called.
Imports System.Data.SqlClient

Module mod_General

    Public gv_intUserID As Int64
    Public gv_strLoginID As String
    Public gv_strPassword As String
    Public gv_strIsAdmin As String
    Public gv_strUserGroup As String
    Public gv_dtTrxDate As Date


    Public gv_Allow_DeleteBilling As Boolean
    Public gv_Allow_ModifyBilling As Boolean
    Public gv_Allow_MultiTrx As Boolean
    Public gv_Allow_CreditLimit As Boolean


    'SQL Connection Setting------------------------------------------------------------

    'Database Version
    Public gv_strCnn As String = "Server=[DATASOURCE];Database=[CATALOG];User Id=[USERID];Password=[PASSWORD];"
    ''' <summary>
    ''' Template with bracketed tokens; SQL_TestConnection starts from this copy each time, so an
    ''' earlier substitution in gv_strCnn never carries into the next one.
    ''' </summary>
    Public gv_strCnn_Default As String = "Server=[DATASOURCE];Database=[CATALOG];User Id=[USERID];Password=[PASSWORD];"

    'SQL Connection String

    Public cnn As New SqlClient.SqlConnection(gv_strCnn)

    'Input value
    Public gv_strServer As String = ""
    ''' <summary>
    ''' Connection inputs that SQL_TestConnection substitutes into the template tokens; changing
    ''' them has no effect on cnn until SQL_TestConnection runs again.
    ''' </summary>
    Public gv_strDatabase As String = ""
    Public gv_strSQLUserID As String = ""
    Public gv_strSQLPassword As String = ""

    ''' <summary>
    ''' Mail settings read by fct_SendEmail, which refuses to send while any of these five is empty;
    ''' the port must parse as an integer, and only "Y" in gv_strEmailSSL turns SSL on.
    ''' </summary>
    Public gv_strEmailGateway As String = ""
    Public gv_strEmailPortNo As String = ""
    Public gv_strEmailAccount As String = ""
    Public gv_strEmailPassword As String = ""
    Public gv_strEmailSSL As String = ""

    Public dtAccessRight As New DataTable

    ''' <summary>
    ''' Returns True only if a connection opens with the substituted settings; any failure, such as
    ''' a bad server name or login, is caught and gives False. Either way the connection is closed
    ''' on exit, but cnn keeps the new connection string, which the other SQL helpers then use.
    ''' </summary>
    Public Function SQL_TestConnection() As Boolean

        Try
            gv_strCnn = gv_strCnn_Default
            gv_strCnn = Replace(gv_strCnn, "[DATASOURCE]", gv_strServer)
            gv_strCnn = Replace(gv_strCnn, "[CATALOG]", gv_strDatabase)
            gv_strCnn = Replace(gv_strCnn, "[USERID]", gv_strSQLUserID)
            gv_strCnn = Replace(gv_strCnn, "[PASSWORD]", gv_strSQLPassword)

            ' A connection string cannot be changed on an open connection, so the connection is
            ' closed first; Close on an already closed connection does nothing.
            cnn.Close()
            cnn.ConnectionString = gv_strCnn
            cnn.Open()
            Return True
        Catch ex As Exception
            Return False
        Finally
            cnn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Runs a statement with optional parameters on the shared connection; passing no parameters
    ''' gives an empty array, which AddRange accepts. Exceptions reach the caller after the
    ''' connection is closed.
    ''' </summary>
    Public Sub SQL_ExecuteNonQuery(ByVal strQuery As String, ByVal ParamArray params() As SqlParameter)
        Dim cmd As SqlCommand = Nothing

        Try
            ' Closing first resets the shared connection in case it was left open, because Open
            ' throws on a connection that is already open.
            cnn.Close()
            cnn.Open()
            cmd = New SqlCommand(strQuery, cnn)
            cmd.Parameters.AddRange(params)
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Throw ex
        Finally
            cmd = Nothing
            cnn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Returns the first column of the first row, Nothing when the query yields no rows, or DBNull
    ''' when that value is NULL. The Finally block runs after the value has been read, so closing
    ''' the connection does not affect it.
    ''' </summary>
    Public Function SQL_ExecuteScalar(ByVal strQuery As String, ByVal ParamArray params() As SqlParameter) As Object
        Dim cmd As SqlCommand = Nothing

        Try

            cnn.Close()
            cnn.Open()
            cmd = New SqlCommand(strQuery, cnn)
            cmd.Parameters.AddRange(params)
            Return cmd.ExecuteScalar

        Catch ex As Exception
            Throw ex
        Finally
            cmd = Nothing
            cnn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Fills and returns a new DataTable from a parameterised query; setting the local dt to
    ''' Nothing in Finally does not affect the table that Return has already handed back.
    ''' </summary>
    Public Function SQL_GetDataTable(ByVal strQuery As String, ByVal ParamArray params() As SqlParameter) As DataTable
        Dim dt As New DataTable
        Dim da As SqlDataAdapter = Nothing

        Try
            cnn.Close()
            cnn.Open()

            da = New SqlDataAdapter(strQuery, cnn)
            da.SelectCommand.Parameters.AddRange(params)
            da.Fill(dt)
            Return dt

        Catch ex As Exception
            Throw ex
        Finally
            da = Nothing
            dt = Nothing
            cnn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Like SQL_GetDataTable, but it takes no parameters and fills a DataSet, so a batch that
    ''' returns several result sets yields one table per result set.
    ''' </summary>
    Public Function SQL_GetDataSet(ByVal strQuery As String) As DataSet
        Dim ds As New DataSet
        Dim da As SqlDataAdapter = Nothing

        Try
            cnn.Close()
            cnn.Open()

            da = New SqlDataAdapter(strQuery, cnn)
            da.Fill(ds)
            Return ds

        Catch ex As Exception
            Throw ex
        Finally
            da = Nothing
            ds = Nothing
            cnn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Replaces only DBNull with objReturn; Nothing and every other value come back unchanged. For
    ''' example, fct_IsNull(row("decAmt"), 0) gives 0 for a NULL column.
    ''' </summary>
    Public Function fct_IsNull(ByVal objSource As Object, ByVal objReturn As Object) As Object

        If IsDBNull(objSource) Then
            Return objReturn
        Else
            Return objSource
        End If

    End Function

    ''' <summary>
    ''' Spells 1 to 999 by splitting off the hundreds digit; for 345, hundreds is 3 and rest is 45,
    ''' giving "Three Hundred Forty Five". A zero part adds nothing, so 300 gives "Three Hundred"
    ''' after Trim and 0 gives an empty string.
    ''' </summary>
    Private Function Words_1_999(ByVal num As Short) As String
        Dim hundreds As Short
        Dim rest As Short
        Dim str As String

        str = ""
        hundreds = num \ 100
        rest = num - (hundreds * 100)

        If hundreds > 0 Then
            str = Words_1_19(hundreds) + " Hundred "
        End If

        If rest > 0 Then
            str = str + Words_1_99(rest)
        End If

        Words_1_999 = Trim(str)

    End Function

    ''' <summary>
    ''' When tens is below 2, the whole number goes to Words_1_19, which covers 1 to 19. Otherwise a
    ''' tens word is followed by the units word, so 47 gives "Forty Seven" and 40 gives "Forty" once
    ''' the trailing space is trimmed.
    ''' </summary>
    Private Function Words_1_99(ByVal num As Short) As String
        Dim tens As Short
        Dim str As String

        str = ""
        tens = num \ 10

        If tens <= 1 Then
            str = str + " " + Words_1_19(num)
        Else

            Select Case tens
                Case 2
                    str = "Twenty"

                Case 3
                    str = "Thirty"

                Case 4
                    str = "Forty"

                Case 5
                    str = "Fifty"

                Case 6
                    str = "Sixty"

                Case 7
                    str = "Seventy"

                Case 8
                    str = "Eighty"

                Case 9
                    str = "Ninety"
            End Select

            str = str + " " + Words_1_19(num - (tens * 10))

        End If

        Words_1_99 = Trim(str)

    End Function
    ''' <summary>
    ''' Returns the word for 1 to 19 and an empty string for anything else, including 0, so callers
    ''' drop zero units without any extra check.
    ''' </summary>
    Private Function Words_1_19(ByVal num As Short) As String
        Dim str As String

        Select Case num

            Case 1
                str = "One"
            Case 2
                str = "Two"
            Case 3
                str = "Three"
            Case 4
                str = "Four"
            Case 5
                str = "Five"
            Case 6
                str = "Six"
            Case 7
                str = "Seven"
            Case 8
                str = "Eight"
            Case 9
                str = "Nine"
            Case 10
                str = "Ten"
            Case 11
                str = "Eleven"
            Case 12
                str = "Twelve"
            Case 13
                str = "Thirteen"
            Case 14
                str = "Fourteen"
            Case 15
                str = "Fifteen"
            Case 16
                str = "Sixteen"
            Case 17
                str = "Seventeen"
            Case 18
                str = "Eighteen"
            Case 19
                str = "Nineteen"
            Case Else
                str = ""
        End Select
        Words_1_19 = str

    End Function

    ''' <summary>
    ''' Walks the scale groups from trillion down to units, taking how many of each group fit and
    ''' subtracting them. For example, 1,234,567 gives "One Million And Two Hundred Thirty Four
    ''' Thousand And Five Hundred Sixty Seven". Zero groups are skipped, index 0 of both arrays is
    ''' never used, and 0 returns an empty string.
    ''' </summary>
    Private Function Words_1_all(ByVal num As Decimal) As String

        Dim places As Short
        Dim name(0 To 5) As String
        Dim value(0 To 5) As Decimal
        Dim amt As Short
        Dim str As String = ""

        name(1) = "Trillion"
        value(1) = CDec(1000000000000.0)
        name(2) = "Billion"
        value(2) = CDec(1000000000.0)
        name(3) = "Million"
        value(3) = CDec(1000000.0)
        name(4) = "Thousand"
        value(4) = CDec(1000.0)
        name(5) = ""
        value(5) = CDec(1.0)

        For places = 1 To 5

            If num >= value(places) Then
                amt = CShort(Int(num / value(places)))

                If Len(str) > 0 Then
                    str = str & " And "
                End If

                ' name(5) is empty, so the units group leaves a trailing space that the final Trim
                ' removes.
                str = str & Words_1_999(amt) & " " & name(places)
                num = num - amt * value(places)
            End If

        Next

        Words_1_all = Trim(str)

    End Function

    ''' <summary>
    ''' Spells a decimal amount as words ending in "Only"; a negative amount is made positive and
    ''' prefixed with "(Negative)". For -12.34, the whole part 12 gives "Twelve" and the cents give
    ''' "Thirty Four", producing "(Negative) Twelve And Thirty Four Cents Only", while 0 gives "Zero
    ''' Only".
    ''' </summary>
    Public Function convertCurrencyToString(ByVal num As Decimal, Optional ByVal intCurr As Int32 = 0) As String
        Dim words As String
        Dim negative As Boolean = False
        Dim cents As Short
        Dim centsword As String
        Dim whole As String
        Dim dol As Decimal
        Dim wholeWord As String

        If num < 0 Then
            negative = True
            num = num * -1
        End If

        whole = ""

        dol = Int(num)
        wholeWord = Words_1_all(dol)

        If Len(wholeWord) = 0 Then
            wholeWord = "Zero"
        End If

        ' The fraction is scaled to cents and CShort rounds to the nearest whole number, so 0.34
        ' becomes 34 even if the Double product is not exact.
        cents = CShort(CDbl(num - dol) * 100)
        centsword = Words_1_all(cents)

        ' With zero cents, Words_1_all returns an empty string and no cents phrase is appended, so
        ' 5 gives "Five Only".
        If Len(centsword) = 0 Then
            centsword = ""
        Else
            centsword = " And " & centsword & " Cents"
        End If

        ' whole is set to an empty string above, so the two branches without the prefix are the
        ' ones that run.
        If Trim(whole) <> "" Then
            If negative Then
                words = whole & " : (Negative) " & wholeWord & centsword & " Only"
            Else
                words = whole & " : " & wholeWord & centsword & " Only"
            End If
        Else
            If negative Then
                words = "(Negative) " & wholeWord & centsword & " Only"
            Else
                words = wholeWord & centsword & " Only"
            End If
        End If

        Return words
    End Function

#Region "Custom Grid Setting"

    ''' <summary>
    ''' Prepares a grid for a layout driven by SysDGV: cells stay editable, but rows cannot be
    ''' added, deleted or reordered, one full row is selected at a time, and columns are never
    ''' generated from the data. The code stored in Tag is the varCode key for this grid's SysDGV
    ''' rows.
    ''' </summary>
    Public Sub fct_dgvRegister(ByVal dgv As DataGridView, ByVal strCode As String)

        dgv.AllowUserToAddRows = False
        dgv.AllowUserToDeleteRows = False
        dgv.AllowUserToOrderColumns = False
        dgv.AllowUserToResizeRows = False
        dgv.ReadOnly = False

        dgv.RowHeadersVisible = False
        dgv.AutoGenerateColumns = False

        dgv.MultiSelect = False
        dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        dgv.Tag = strCode

        ' Call this once per grid; each call attaches the handlers again, so every data source
        ' change would then rebuild the columns more than once.
        AddHandler dgv.DataSourceChanged, AddressOf dgv_DataSourceChanged
        AddHandler dgv.KeyDown, AddressOf dgv_Keydown

    End Sub

    ''' <summary>
    ''' Rebuilds the columns whenever the data source changes: it first syncs SysDGV with the bound
    ''' table, then reads the rows for the grid's code in intSequence order and adds one column per
    ''' row. Setting the data source to Nothing leaves the existing columns as they are.
    ''' </summary>
    Private Sub dgv_DataSourceChanged(ByVal dgv As Object, ByVal e As EventArgs)
        Dim i As Integer
        Dim dt As DataTable
        Dim dgvColumn As DataGridViewColumn
        Dim objAlignment As Object

        If dgv.DataSource Is Nothing Then Exit Sub

        ' Columns are cleared before syncing, so the rebuild starts from an empty collection and
        ' the index loops further down line up with the rows of dt.
        dgv.Columns.Clear()
        fct_CompareDGV(dgv, CStr(dgv.Tag))

        dt = mod_General.SQL_GetDataTable("Select * from SysDGV where varCode='" & dgv.Tag.Replace("'", "''") & "' ORDER BY intSequence")

        For i = 0 To dt.Rows.Count - 1

            ' Column type codes: "I" is an image, "C" a check box, and "B" a button that shows the
            ' varFormat text in every cell; anything else becomes a text box.
            If dt.Rows(i).Item("varColumnType") = "I" Then
                dgvColumn = New DataGridViewImageColumn

            ElseIf dt.Rows(i).Item("varColumnType") = "C" Then
                dgvColumn = New DataGridViewCheckBoxColumn

            ElseIf dt.Rows(i).Item("varColumnType") = "B" Then

                dgvColumn = New DataGridViewButtonColumn
                CType(dgvColumn, DataGridViewButtonColumn).UseColumnTextForButtonValue = True
                CType(dgvColumn, DataGridViewButtonColumn).Text = CStr(dt.Rows(i).Item("varFormat"))
            Else
                dgvColumn = New DataGridViewTextBoxColumn

            End If

            dgvColumn.Width = CInt(dt.Rows(i).Item("intWidth"))

            dgvColumn.DefaultCellStyle.NullValue = dt.Rows(i).Item("varNullValue")

            objAlignment = dt.Rows(i).Item("varAlignment")
            ' Only L, R and M set an alignment; any other code keeps the grid's default.
            If objAlignment = "L" Then
                dgvColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            ElseIf objAlignment = "R" Then
                dgvColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ElseIf objAlignment = "M" Then
                dgvColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End If

            dgvColumn.HeaderText = CStr(dt.Rows(i).Item("varHeaderName"))
            dgvColumn.Name = CStr(dt.Rows(i).Item("varName"))
            ' DataPropertyName must equal a column name in the bound table for the column to show
            ' data, and fct_CompareDGV writes varName from the table's own column names.
            dgvColumn.DataPropertyName = CStr(dt.Rows(i).Item("varName"))
            dgvColumn.ReadOnly = dt.Rows(i).Item("varReadOnly") = "Y"

            dgvColumn.DefaultCellStyle.Format = CStr(dt.Rows(i).Item("varFormat"))

            dgv.Columns.Add(dgvColumn)

        Next

        ' Columns were added in the same order as dt's rows, so index i here refers to the column
        ' built from row i. Visibility is set only after every column exists.
        For i = 0 To dt.Rows.Count - 1
            dgv.Columns(i).Visible = (dt.Rows(i).Item("varHidden") = "N")
        Next

        For i = 0 To dt.Rows.Count - 1
            If dt.Rows(i).Item("varDynamicWidth") = "Y" Then
                dgv.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End If
        Next

    End Sub

    ''' <summary>
    ''' Keeps SysDGV in step with the bound table, which must be a DataTable. Each table column with
    ''' no SysDGV row under strCode gets a row inserted with defaults chosen by name and type, and
    ''' each SysDGV row whose varName is no longer a table column is deleted. The inserts use
    ''' positional VALUES, so they depend on the column order of SysDGV.
    ''' </summary>
    Private Sub fct_CompareDGV(ByVal dgv As Object, ByVal strCode As String)

        Dim dt As DataTable
        Dim j As Integer
        Dim dtColumn As DataColumn
        Dim strDisplayName As String
        Dim i As Integer
        Dim strQuery(8) As String

        If IsNothing(dgv.DataSource) Then Exit Sub

        ' Loaded once before any insert, so the removal loop below checks only rows that already
        ' existed; the newly inserted rows match a table column anyway.
        dt = SQL_GetDataTable("Select * from SysDGV where varCode='" & strCode.Replace("'", "''") & "'")

        'Detect new column & auto insert
        For i = 0 To CType(dgv.DataSource, DataTable).Columns.Count - 1

            dtColumn = CType(dgv.DataSource, DataTable).Columns(i)

            If dt.Select("varName='" & dtColumn.ColumnName.Replace("'", "''") & "'").Length = 0 Then

                ' The display name drops a type prefix: "intQty" becomes "Qty", "charStatus"
                ' becomes "Status" and "dtDue" becomes "Due". Names without one of these prefixes
                ' are used unchanged.
                strDisplayName = dtColumn.ColumnName

                If strDisplayName.StartsWith("int") Then
                    strDisplayName = strDisplayName.Substring(3)
                ElseIf strDisplayName.StartsWith("var") Then
                    strDisplayName = strDisplayName.Substring(3)
                ElseIf strDisplayName.StartsWith("dec") Then
                    strDisplayName = strDisplayName.Substring(3)
                ElseIf strDisplayName.StartsWith("char") Then
                    strDisplayName = strDisplayName.Substring(4)
                ElseIf strDisplayName.StartsWith("dt") Then
                    strDisplayName = strDisplayName.Substring(2)
                End If

                ' This name test comes before the type tests, so a column such as "intID" gets the
                ' 100-wide left-aligned defaults rather than the integer ones. It differs from a
                ' string column only in having 'Y' in place of 'N' after the sequence number, and
                ' StartsWith also matches longer names such as "intIDCustomer".
                If dtColumn.ColumnName.StartsWith("varStatus") Or
                    dtColumn.ColumnName.StartsWith("intID") Or
                    dtColumn.ColumnName.StartsWith("intAddedBy") Or
                    dtColumn.ColumnName.StartsWith("intLastModifiedBy") Or
                    dtColumn.ColumnName.StartsWith("dtDateAdded") Or
                    dtColumn.ColumnName.StartsWith("dtDateLastModified") Or
                    dtColumn.ColumnName.StartsWith("intCreatedBy") Or
                    dtColumn.ColumnName.StartsWith("dtCreatedDate") Or
                    dtColumn.ColumnName.StartsWith("intModifyBy") Or
                    dtColumn.ColumnName.StartsWith("dtModifyDate") Then

                    strQuery(0) = "Insert into SysDGV values('"
                    strQuery(1) = strCode.Replace("'", "''")
                    strQuery(2) = "','"
                    strQuery(3) = dtColumn.ColumnName.Replace("'", "''")
                    strQuery(4) = "','"
                    strQuery(5) = strDisplayName.Replace("'", "''")
                    strQuery(6) = "',100,'L','V','T','Y','',"
                    ' The sequence is the column's 1-based position in the bound table, which sets
                    ' its place when the layout is loaded with ORDER BY intSequence.
                    strQuery(7) = CStr(i + 1)
                    strQuery(8) = ",'Y','','N')"

                    SQL_ExecuteNonQuery(String.Concat(strQuery))

                ElseIf dtColumn.DataType Is GetType(String) Then

                    strQuery(0) = "Insert into SysDGV values('"
                    strQuery(1) = strCode.Replace("'", "''")
                    strQuery(2) = "','"
                    strQuery(3) = dtColumn.ColumnName.Replace("'", "''")
                    strQuery(4) = "','"
                    strQuery(5) = strDisplayName.Replace("'", "''")
                    strQuery(6) = "',100,'L','V','T','Y','',"
                    strQuery(7) = CStr(i + 1)
                    strQuery(8) = ",'N','','N')"

                    SQL_ExecuteNonQuery(String.Concat(strQuery))

                ElseIf dtColumn.DataType Is GetType(Int32) Or dtColumn.DataType Is GetType(Int16) Or dtColumn.DataType Is GetType(Int64) Then

                    ' Integer columns of all three sizes get width 50 and right alignment;
                    ' decimals below get the same values with a different type code, and any other
                    ' type gets width 80 and left alignment.
                    strQuery(0) = "Insert into SysDGV values('"
                    strQuery(1) = strCode.Replace("'", "''")
                    strQuery(2) = "','"
                    strQuery(3) = dtColumn.ColumnName.Replace("'", "''")
                    strQuery(4) = "','"
                    strQuery(5) = strDisplayName.Replace("'", "''")
                    strQuery(6) = "',50,'R','I','T','Y','',"
                    strQuery(7) = CStr(i + 1)
                    strQuery(8) = ",'N','','N')"

                    SQL_ExecuteNonQuery(String.Concat(strQuery))

                ElseIf dtColumn.DataType Is GetType(Decimal) Then

                    strQuery(0) = "Insert into SysDGV values('"
                    strQuery(1) = strCode.Replace("'", "''")
                    strQuery(2) = "','"
                    strQuery(3) = dtColumn.ColumnName.Replace("'", "''")
                    strQuery(4) = "','"
                    strQuery(5) = strDisplayName.Replace("'", "''")
                    strQuery(6) = "',50,'R','D','T','Y','',"
                    strQuery(7) = CStr(i + 1)
                    strQuery(8) = ",'N','','N')"

                    SQL_ExecuteNonQuery(String.Concat(strQuery))

                Else

                    strQuery(0) = "Insert into SysDGV values('"
                    strQuery(1) = strCode.Replace("'", "''")
                    strQuery(2) = "','"
                    strQuery(3) = dtColumn.ColumnName.Replace("'", "''")
                    strQuery(4) = "','"
                    strQuery(5) = strDisplayName.Replace("'", "''")
                    strQuery(6) = "',80,'L','U','T','Y','',"
                    strQuery(7) = CStr(i + 1)
                    strQuery(8) = ",'N','','N')"

                    SQL_ExecuteNonQuery(String.Concat(strQuery))

                End If

            End If

        Next

        'Detect removed column and auto delete
        Dim blnFound As Boolean

        ' A SysDGV row is kept only if its varName matches some column of the bound table; the
        ' inner loop keeps scanning after a match, which changes only the time taken.
        For i = 0 To dt.Rows.Count - 1

            blnFound = False

            For j = 0 To CType(dgv.DataSource, DataTable).Columns.Count - 1
                If dt.Rows(i).Item("varName") = CType(dgv.DataSource, DataTable).Columns(j).ColumnName Then blnFound = True
            Next

            If Not blnFound Then

                strQuery(0) = "Delete from SysDGV where varCode='"
                strQuery(1) = strCode.Replace("'", "''")
                strQuery(2) = "' AND varName='"
                strQuery(3) = dt.Rows(i).Item("varName").ToString.Replace("'", "''")
                strQuery(4) = "'"
                SQL_ExecuteNonQuery(String.Concat(strQuery))

            End If

        Next

    End Sub

    ''' <summary>
    ''' Ctrl+F11 on a registered grid opens frmGridManager non-modally on top of other windows and
    ''' hands it the grid. "=" binds tighter than And, so the test reads as Control held and key
    ''' equal to F11.
    ''' </summary>
    Private Sub dgv_Keydown(ByVal dgv As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.Control And e.KeyCode = Keys.F11 Then
            Dim childform As New frmGridManager
            childform.ppt_Dgv = CType(dgv, DataGridView)
            childform.TopMost = True
            childform.StartPosition = FormStartPosition.CenterScreen
            childform.Show()
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Returns True when at least one customer row has exactly this code and status 'A'; otherwise
    ''' it shows a not-found warning. Any database error is shown in a message box and also gives
    ''' False, so callers only ever see True or False.
    ''' </summary>
    Public Function Auto_SearchCustomer(ByVal strSearch As String) As Boolean
        Dim strQuery As String = ""
        Dim intCount As Integer = 0

        Try

            strQuery = "SELECT COUNT(1) FROM Mas_CustomerTbl (NOLOCK) WHERE varCode = '" & Replace(strSearch, "'", "''") & "' AND charStatus = 'A'"
            intCount = CType(SQL_ExecuteScalar(strQuery), Integer)

            If intCount > 0 Then
                Return True
            Else
                MessageBox.Show("Customer not found.", "Validation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Sends one HTML message from the configured account, with at most one address each for To, CC
    ''' and BCC and an optional attachment path. Missing settings or a missing recipient show a
    ''' warning and return False. An unparsable address, a non-numeric port, an unreadable
    ''' attachment or an SMTP failure is shown in a message box and also returns False.
    ''' </summary>
    Public Function fct_SendEmail(ByVal strEmailTo As String, ByVal strCCTo As String, ByVal strBCCTo As String,
                                  ByVal strTitle As String, ByVal strContent As String, Optional ByVal strAttachment As String = "") As Boolean
        Dim objMail As System.Net.Mail.SmtpClient = Nothing
        Dim objMessage As System.Net.Mail.MailMessage = Nothing

        Try

            If gv_strEmailGateway = "" Or gv_strEmailPortNo = "" Or gv_strEmailAccount = "" Or gv_strEmailSSL = "" Or gv_strEmailPassword = "" Then
                MessageBox.Show("Please configure your email setting to continue.", "Validation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            If strEmailTo = "" Then
                MessageBox.Show("Receipiant is not key in correctly.", "Validation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            objMail = New System.Net.Mail.SmtpClient
            ' Each recipient string must hold an address that MailAddress can parse; if it cannot,
            ' the constructor throws and control ends in the Catch block.
            Dim objToAddress As New System.Net.Mail.MailAddress(strEmailTo)
            Dim objFromAddress As New System.Net.Mail.MailAddress(gv_strEmailAccount)
            objMessage = New System.Net.Mail.MailMessage(objFromAddress, objToAddress)

            objMessage.IsBodyHtml = True
            objMessage.Subject = strTitle
            objMessage.Body = strContent

            If strCCTo <> "" Then
                Dim objCCAddress As New System.Net.Mail.MailAddress(strCCTo)
                objMessage.CC.Add(objCCAddress)
            End If

            If strBCCTo <> "" Then
                Dim objBCCAddress As New System.Net.Mail.MailAddress(strBCCTo)
                objMessage.Bcc.Add(objBCCAddress)
            End If

            If strAttachment <> "" Then
                Dim objAttachment As New System.Net.Mail.Attachment(strAttachment)
                objMessage.Attachments.Add(objAttachment)
            End If

            ' The sender account is also the SMTP login name, so gv_strEmailAccount must be both a
            ' valid address and the server user.
            Dim objNetwork As New System.Net.NetworkCredential(gv_strEmailAccount, gv_strEmailPassword)

            objMail.Host = gv_strEmailGateway
            objMail.UseDefaultCredentials = False
            objMail.Credentials = objNetwork

            If gv_strEmailSSL = "Y" Then
                objMail.EnableSsl = True
            Else
                objMail.EnableSsl = False
            End If

            objMail.Port = CType(gv_strEmailPortNo, Integer)

            objMail.Send(objMessage)

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        Finally
            ' Disposing the attachments closes the attached file, sent or not.
            If objMessage IsNot Nothing Then
                objMessage.Attachments.Dispose()
                objMessage.Dispose()
            End If
            If objMail IsNot Nothing Then objMail.Dispose()
        End Try

    End Function

End Module
