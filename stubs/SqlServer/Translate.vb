' Stand-in for SQL Server, used only on this machine: the T-SQL forms that the programs and their
' database scripts use, rewritten into MariaDB's dialect before a statement is run.

Module Translate

    Private Const Opt As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline

    ' A balanced parenthesised group, used for CAST(...), function calls and VALUES (...).
    Private Const Parens As String = "\((?>[^()]+|\((?<d>)|\)(?<-d>))*(?(d)(?!))\)"
    ' One operand of a string concatenation: a call or bracketed expression, a name, or a literal.
    Private Const Operand As String = "(?:\w[\w.]*\s*)?" & Parens & "|[\w.@`]+|\x01\d+\x01"

    Private ReadOnly Months As String() = {"jan", "feb", "mar", "apr", "may", "jun", "jul", "aug", "sep", "oct", "nov", "dec"}

    ''' <summary>BACKUP DATABASE x TO DISK = y; groups db and path hold the operands as written.</summary>
    Public Function MatchBackup(sql As String) As Match
        Return Regex.Match(sql, "^\s*BACKUP\s+DATABASE\s+(?<db>\S+)\s+TO\s+DISK\s*=\s*(?<path>N?'(?:[^']|'')*'|[^\s;]+)\s*(?:WITH\b.*)?;?\s*$", Opt)
    End Function

    Public Function ToMariaDb(sql As String, conn As MySqlConnection) As String
        ' String literals are set aside (and comments dropped) so that no rule below touches them.
        Dim lits As New List(Of String)
        Dim t = Regex.Replace(sql, "N?'(?:[^']|'')*'|--[^\r\n]*",
                              Function(m)
                                  If m.Value.StartsWith("--") Then Return ""
                                  lits.Add(m.Value)
                                  Return ChrW(1) & (lits.Count - 1).ToString() & ChrW(1)
                              End Function)

        t = Regex.Replace(t, "\s*(?:WITH\s*)?\(\s*NOLOCK\s*\)", "", Opt)
        t = CreateProcedure(t)
        t = Regex.Replace(t, "(^|;)(\s*)EXEC(?:UTE)?\s+([\w.\[\]]+)([^;]*)",
                          Function(m) m.Groups(1).Value & m.Groups(2).Value & "CALL " & m.Groups(3).Value & "(" & m.Groups(4).Value.Trim() & ")", Opt)

        t = Regex.Replace(t, "\bN?VARCHAR\s*\(\s*MAX\s*\)", "LONGTEXT", Opt)
        t = Regex.Replace(t, "\bVARBINARY\s*\(\s*MAX\s*\)", "LONGBLOB", Opt)
        t = Regex.Replace(t, "\bAS\s+N?VARCHAR\b", "AS CHAR", Opt)
        t = Regex.Replace(t, "\bNVARCHAR\b", "VARCHAR", Opt)
        t = Regex.Replace(t, "\bIDENTITY\s*\(\s*\d+\s*,\s*\d+\s*\)(?=(?:\s+NOT\s+NULL)?\s+PRIMARY\s+KEY)", "AUTO_INCREMENT", Opt)
        t = Regex.Replace(t, "\bIDENTITY\s*\(\s*\d+\s*,\s*\d+\s*\)", "AUTO_INCREMENT PRIMARY KEY", Opt)

        t = Regex.Replace(t, "(?<op>" & Operand & ")(?:\s*\+\s*(?<op>" & Operand & "))+",
                          Function(m)
                              Dim ops = m.Groups("op").Captures.Cast(Of Capture)().Select(Function(c) c.Value).ToList()
                              If Not ops.Any(Function(o) Regex.IsMatch(o, "^\x01\d+\x01$")) Then Return m.Value
                              Return "CONCAT(" & String.Join(", ", ops) & ")"
                          End Function, Opt)

        t = Regex.Replace(t, "\bGETDATE\s*\(\s*\)", "NOW()", Opt)
        t = Regex.Replace(t, "\bISNULL\s*\(", "IFNULL(", Opt)
        t = Regex.Replace(t, "\bSCOPE_IDENTITY\s*\(\s*\)", "LAST_INSERT_ID()", Opt)
        t = Regex.Replace(t, "\[(\w+)\]", "`$1`")
        t = Regex.Replace(t, "\bINSERT\s+INTO\s+([\w`]+)\s*VALUES\s*(" & Parens & ")",
                          Function(m) AddColumnList(m, conn), Opt)

        Return Regex.Replace(t, "\x01(\d+)\x01", Function(m) DateLiteral(lits(Integer.Parse(m.Groups(1).Value))))
    End Function

    ''' <summary>
    ''' CREATE PROCEDURE name @a TYPE, ... AS body becomes CREATE PROCEDURE name(IN p_a TYPE, ...)
    ''' BEGIN body END. Parameters get a p_ prefix so that they do not hide columns of the same name.
    ''' </summary>
    Private Function CreateProcedure(t As String) As String
        Dim m = Regex.Match(t, "^\s*CREATE\s+PROC(?:EDURE)?\s+([\w.\[\]]+)(.*?)\bAS\b(.*)$", Opt)
        If Not m.Success Then Return t
        Dim decl As New List(Of String)
        Dim body = m.Groups(3).Value
        For Each p As Match In Regex.Matches(m.Groups(2).Value, "@(\w+)\s+(\w+(?:\s*\([^)]*\))?)")
            decl.Add("IN p_" & p.Groups(1).Value & " " & p.Groups(2).Value)
            body = Regex.Replace(body, "@" & p.Groups(1).Value & "\b", "p_" & p.Groups(1).Value, RegexOptions.IgnoreCase)
        Next
        Return "CREATE PROCEDURE " & m.Groups(1).Value & "(" & String.Join(", ", decl) & ")" & vbLf & "BEGIN" & vbLf & body.Trim() & vbLf & "END"
    End Function

    ''' <summary>
    ''' INSERT INTO t VALUES (...) with one value fewer than t has columns, where the first column is
    ''' AUTO_INCREMENT (an IDENTITY in SQL Server), gets the list of the other columns.
    ''' </summary>
    Private Function AddColumnList(m As Match, conn As MySqlConnection) As String
        Dim values = m.Groups(2).Value
        Dim count = Regex.Replace(values.Substring(1, values.Length - 2), Parens, "").Split(","c).Length
        Dim cols As New List(Of String)
        Dim firstIsAuto = False
        Using cmd As New MySqlCommand("SELECT COLUMN_NAME, EXTRA FROM information_schema.COLUMNS WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = @t ORDER BY ORDINAL_POSITION", conn)
            cmd.Parameters.AddWithValue("@t", m.Groups(1).Value.Trim("`"c))
            Using r = cmd.ExecuteReader()
                While r.Read()
                    If cols.Count = 0 Then firstIsAuto = r.GetString(1).Contains("auto_increment", StringComparison.OrdinalIgnoreCase)
                    cols.Add("`" & r.GetString(0) & "`")
                End While
            End Using
        End Using
        If Not firstIsAuto OrElse cols.Count <> count + 1 Then Return m.Value
        Return "INSERT INTO " & m.Groups(1).Value & " (" & String.Join(", ", cols.Skip(1)) & ") VALUES " & values
    End Function

    ''' <summary>'05 Mar 2011' (optionally with a time) becomes '2011-03-05'; other literals stay.</summary>
    Private Function DateLiteral(lit As String) As String
        Dim m = Regex.Match(lit, "^(N?)'(\d{1,2}) ([A-Za-z]{3}) (\d{4})((?: \d{1,2}:\d{2}(?::\d{2})?)?)'$")
        If Not m.Success Then Return lit
        Dim month = Array.IndexOf(Months, m.Groups(3).Value.ToLowerInvariant()) + 1
        If month = 0 Then Return lit
        Return "'" & m.Groups(4).Value & "-" & month.ToString("00") & "-" & Integer.Parse(m.Groups(2).Value).ToString("00") & m.Groups(5).Value & "'"
    End Function

End Module
