' Stand-in for SQL Server, used only on this machine (tests and local runs): it speaks enough TDS
' for Mono's System.Data.SqlClient and hands every statement, translated from T-SQL, to MariaDB
' through MySqlConnector. It is not shipped with the programs.
'
' dotnet run --project stubs/SqlServer -- [--address localhost] [--port 1433]
'     [--mariadb "Server=localhost;Port=3306"] [--user root] [--password ""]
'     [--script file.sql --database NAME]...
' Each --script/--database pair first (re)creates that MariaDB database as --user and runs the
' script in it, batch by batch (batches end at lines that are just GO). Then it prints
' "listening on port N" and serves until killed.

Module Program

    Private mariaDb As String = "Server=localhost;Port=3306"

    Function Main(args As String()) As Integer
        Dim address = "localhost", port = 1433, user = "root", password = ""
        Dim scripts As New List(Of String), databases As New List(Of String)
        For i = 0 To args.Length - 2 Step 2
            Select Case args(i)
                Case "--address" : address = args(i + 1)
                Case "--port" : port = Integer.Parse(args(i + 1))
                Case "--mariadb" : mariaDb = args(i + 1)
                Case "--user" : user = args(i + 1)
                Case "--password" : password = args(i + 1)
                Case "--script" : scripts.Add(args(i + 1))
                Case "--database" : databases.Add(args(i + 1))
                Case Else
                    Console.Error.WriteLine("unknown setting " & args(i))
                    Return 2
            End Select
        Next

        For i = 0 To scripts.Count - 1
            Try
                RunScript(scripts(i), databases(i), user, password)
                Console.WriteLine("created database " & databases(i) & " from " & scripts(i))
            Catch ex As Exception
                Console.Error.WriteLine(scripts(i) & ": " & ex.Message)
                Return 1
            End Try
        Next

        For Each ip In Dns.GetHostAddresses(address)
            Dim listener As New TcpListener(ip, port)
            listener.Start()
            Dim t As New Thread(Sub() Accept(listener)) With {.IsBackground = True}
            t.Start()
        Next
        Console.WriteLine("listening on port " & port)
        Thread.Sleep(Timeout.Infinite)
        Return 0
    End Function

    Private Sub Accept(listener As TcpListener)
        Do
            Dim client = listener.AcceptTcpClient()
            Dim t As New Thread(Sub() Call New Session(client).Run()) With {.IsBackground = True}
            t.Start()
        Loop
    End Sub

    Function OpenMariaDb(user As String, password As String, database As String) As MySqlConnection
        Dim cs As New MySqlConnectionStringBuilder(mariaDb) With {
            .UserID = user, .Password = password, .Database = database,
            .AllowUserVariables = True, .GuidFormat = MySqlGuidFormat.None, .SslMode = MySqlSslMode.None,
            .ConvertZeroDateTime = True, .Pooling = False}
        Dim conn As New MySqlConnection(cs.ConnectionString)
        conn.Open()
        Return conn
    End Function

    Private Sub RunScript(path As String, database As String, user As String, password As String)
        Using conn = OpenMariaDb(user, password, "")
            Using cmd As New MySqlCommand("DROP DATABASE IF EXISTS `" & database & "`; CREATE DATABASE `" & database & "` CHARACTER SET utf8mb4", conn)
                cmd.ExecuteNonQuery()
            End Using
            conn.ChangeDatabase(database)
            For Each batch In Regex.Split(File.ReadAllText(path), "^[ \t]*GO[ \t]*\r?$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                If batch.Trim() <> "" Then RunSql(conn, user, password, batch, New List(Of MySqlParameter)(), Nothing)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Runs one T-SQL request on conn: BACKUP DATABASE through mariadb-dump, anything else
    ''' translated and handed to MariaDB with the values as parameters. Each result set with
    ''' columns goes to onResult; returns the rows affected (-1 when none were).
    ''' </summary>
    Function RunSql(conn As MySqlConnection, user As String, password As String, sql As String,
                    values As List(Of MySqlParameter), onResult As Action(Of MySqlDataReader)) As Integer
        Dim backup = Translate.MatchBackup(sql)
        If backup.Success Then
            Dump(Operand(backup.Groups("db").Value, values), Operand(backup.Groups("path").Value, values), user, password)
            Return -1
        End If

        Using cmd As New MySqlCommand(Translate.ToMariaDb(sql, conn), conn)
            cmd.CommandTimeout = 0
            cmd.Parameters.AddRange(values.ToArray())
            Using reader = cmd.ExecuteReader()
                Do
                    If reader.FieldCount > 0 Then
                        If onResult IsNot Nothing Then
                            onResult(reader)
                        Else
                            While reader.Read()
                            End While
                        End If
                    End If
                Loop While reader.NextResult()
                Return reader.RecordsAffected
            End Using
        End Using
    End Function

    ''' <summary>The value of @name, a quoted literal, or a bare or [bracketed] name.</summary>
    Private Function Operand(text As String, values As List(Of MySqlParameter)) As String
        If text.StartsWith("@") Then
            Dim p = values.FirstOrDefault(Function(v) v.ParameterName.Equals(text, StringComparison.OrdinalIgnoreCase))
            If p Is Nothing Then Throw New ArgumentException("Must declare the scalar variable """ & text & """.")
            Return CStr(p.Value)
        End If
        Dim m = Regex.Match(text, "^N?'(.*)'$", RegexOptions.Singleline)
        If m.Success Then Return m.Groups(1).Value.Replace("''", "'")
        Return text.Trim("["c, "]"c)
    End Function

    Private Sub Dump(database As String, path As String, user As String, password As String)
        Dim cs As New MySqlConnectionStringBuilder(mariaDb)
        Dim psi As New ProcessStartInfo("mariadb-dump") With {.RedirectStandardError = True, .UseShellExecute = False}
        For Each a In {"--host=" & cs.Server, "--port=" & cs.Port, "--user=" & user, "--password=" & password,
                       "--routines", "--result-file=" & path & ".part", database}
            psi.ArgumentList.Add(a)
        Next
        Using p = Process.Start(psi)
            Dim err = p.StandardError.ReadToEnd()
            p.WaitForExit()
            If p.ExitCode <> 0 Then
                File.Delete(path & ".part")
                Throw New IOException("BACKUP DATABASE failed: " & err.Trim())
            End If
        End Using
        File.Move(path & ".part", path, True)
    End Sub

End Module
