' Runs SolbeVex.exe under Mono, as a user would, in a folder of its own beside a Config.xml, against
' the project-files database served by the SQL Server stand-in.
Public Class DownloaderTests

    ''' <summary>
    ''' Environment variables override the defaults, in the same way as Ui.Setting in the other test
    ''' project.
    ''' </summary>
    Private Shared Function Setting(ByVal name As String, ByVal fallback As String) As String
        Dim v As String = Environment.GetEnvironmentVariable(name)
        Return If(String.IsNullOrEmpty(v), fallback, v)
    End Function

    ''' <summary>
    ''' Uses the same server and login as the CSMS tests but a different database, which can be set
    ''' with PF_DATABASE.
    ''' </summary>
    Private ReadOnly strCnn As String = "Server=" & Setting("CSMS_SERVER", "localhost") & ";Database=" & Setting("PF_DATABASE", "ProjectFiles") &
                                        ";User Id=" & Setting("CSMS_USER", "crm") & ";Password=" & Setting("CSMS_PASSWORD", "Crm#2016") & ";"

    Private Sub Execute(ByVal strSQL As String, ParamArray values() As Object)
        Using cnn As New SqlClient.SqlConnection(strCnn)
            cnn.Open()
            Dim cmd As New SqlClient.SqlCommand(strSQL, cnn)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Copies the program into a new folder; with a project code, writes its Config.xml and the
    ''' target Project/start.sh, which leaves started.txt behind.
    ''' </summary>
    Private Function NewRunFolder(ByVal strProject As String, Optional ByVal strFolder As String = "/Project") As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "solbevex-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        ' Only the files whose names start with SolbeVex.exe and the System.*.dll libraries are
        ' copied from the test output. The program then runs from a folder of its own.
        For Each f As String In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory)
            If Path.GetFileName(f).StartsWith("SolbeVex.exe") OrElse (Path.GetFileName(f).StartsWith("System.") AndAlso f.EndsWith(".dll")) Then
                File.Copy(f, Path.Combine(dir, Path.GetFileName(f)))
            End If
        Next
        ' An empty project code leaves the folder without a Config.xml; the no-config test relies
        ' on this.
        If strProject <> "" Then
            ' The DataSet named Config with a single Settings row is written by WriteXml as one
            ' element per column, which is the form the program reads.
            Dim ds As New DataSet("Config")
            Dim dt As DataTable = ds.Tables.Add("Settings")
            For Each c As String In {"SQL_SERVER", "SQL_DATABASE", "SQL_USERID", "SQL_PASSWORD", "PROJECT_CODE", "PROJECT_FOLDER", "PROJECT_TARGET"}
                dt.Columns.Add(c)
            Next
            Dim b As New SqlClient.SqlConnectionStringBuilder(strCnn)
            ' PROJECT_FOLDER is the run folder plus strFolder, so files land in dir/Project by
            ' default. PROJECT_TARGET points at the start script.
            dt.Rows.Add(b.DataSource, b.InitialCatalog, b.UserID, b.Password, strProject, dir & strFolder, dir & "/Project/start.sh")
            ds.WriteXml(Path.Combine(dir, "Config.xml"))
            Directory.CreateDirectory(dir & "/Project")
            ' The script writes started.txt into the run folder, so the test can tell that the
            ' target was launched.
            File.WriteAllText(dir & "/Project/start.sh", "#!/bin/sh" & vbLf & "echo started > " & dir & "/started.txt" & vbLf)
            ' The script must be executable before the program tries to start it, so chmod is
            ' waited for.
            Process.Start("chmod", "+x " & dir & "/Project/start.sh").WaitForExit()
        End If
        Return dir
    End Function

    Private Function Run(ByVal dir As String, ByVal intWaitMs As Integer) As Process
        Dim psi As New ProcessStartInfo("mono", Path.Combine(dir, "SolbeVex.exe")) With {.UseShellExecute = False, .WorkingDirectory = dir}
        ' MONO_IOMAP=all lets Mono map Windows-style paths, such as backslashes and case
        ' differences, onto the Linux file system.
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        Dim p As Process = Process.Start(psi)
        ' WaitForExit with a timeout returns even if the program is still running, so callers
        ' check HasExited themselves.
        p.WaitForExit(intWaitMs)
        Return p
    End Function

    <Fact>
    Public Sub Download_WritesNewAndChangedFiles_SkipsOthers_StartsTarget()
        Dim strProject As String = "P" & Guid.NewGuid().ToString("N").Substring(0, 10)
        Dim dtOld As New DateTime(2020, 1, 1)
        Dim sql As String = "INSERT INTO Sys_ProjectFilesTbl (varProjectCode, varFileName, varFullFileName, varbFile, dtCreatedDate) VALUES (@p0, @p1, @p2, @p3, @p4)"
        ' Byte 255 checks that binary content is written byte for byte, with no text conversion.
        Execute(sql, strProject, "a.bin", "/a.bin", New Byte() {0, 1, 2, 255}, dtOld)
        Execute(sql, strProject, "b.txt", "/sub/b.txt", Text.Encoding.ASCII.GetBytes("bee"), dtOld)
        ' This path climbs out of the project folder. The assertion below checks that nothing was
        ' written to the run folder above it.
        Execute(sql, strProject, "evil.txt", "/../evil.txt", Text.Encoding.ASCII.GetBytes("evil"), dtOld)

        Dim dir As String = NewRunFolder(strProject)
        Dim p As Process = Run(dir, 60000)
        Assert.True(p.HasExited, "SolbeVex did not end")
        Assert.Equal(New Byte() {0, 1, 2, 255}, File.ReadAllBytes(dir & "/Project/a.bin"))
        Assert.Equal("bee", File.ReadAllText(dir & "/Project/sub/b.txt"))
        Assert.False(File.Exists(dir & "/evil.txt"))
        Dim dsHave As New DataSet
        dsHave.ReadXml(dir & "/UpdatorSettings.xml")
        ' Two rows, one for each file written; the rejected path adds none.
        Assert.Equal(2, dsHave.Tables(0).Rows.Count)
        ' The target runs on its own after SolbeVex ends, so the test waits before looking for its
        ' output.
        Threading.Thread.Sleep(1000)
        Assert.True(File.Exists(dir & "/started.txt"), "PROJECT_TARGET was not started")

        ' New bytes for two files, but only b.txt is dated after the first run: only it is rewritten.
        Execute("UPDATE Sys_ProjectFilesTbl SET varbFile = @p0 WHERE varProjectCode = @p1", Text.Encoding.ASCII.GetBytes("new"), strProject)
        ' Dating b.txt an hour ahead makes it newer than the first run. a.bin keeps its 2020 date,
        ' so its old bytes are still there at the last assertion.
        Execute("UPDATE Sys_ProjectFilesTbl SET dtCreatedDate = @p0 WHERE varProjectCode = @p1 AND varFileName = 'b.txt'", DateTime.Now.AddHours(1), strProject)
        Run(dir, 60000)
        Assert.Equal("new", File.ReadAllText(dir & "/Project/sub/b.txt"))
        Assert.Equal(New Byte() {0, 1, 2, 255}, File.ReadAllBytes(dir & "/Project/a.bin"))
    End Sub

    <Fact>
    Public Sub Download_IntoAOneLetterFolder_GivenWithOrWithoutATrailingSlash()
        Dim strProject As String = "P" & Guid.NewGuid().ToString("N").Substring(0, 10)
        Execute("INSERT INTO Sys_ProjectFilesTbl (varProjectCode, varFileName, varFullFileName, varbFile, dtCreatedDate) VALUES (@p0, 'a.txt', '/a.txt', @p1, @p2)",
                strProject, Text.Encoding.ASCII.GetBytes("a"), DateTime.Now)
        ' "/P" and "/Q/" test a one-letter folder written without and with a trailing slash.
        ' TrimEnd makes both resolve to dir/P/a.txt and dir/Q/a.txt.
        For Each strFolder As String In {"/P", "/Q/"}
            Dim dir As String = NewRunFolder(strProject, strFolder)
            Assert.True(Run(dir, 60000).HasExited, "SolbeVex did not end")
            Assert.Equal("a", File.ReadAllText(dir & strFolder.TrimEnd("/"c) & "/a.txt"))
        Next
    End Sub

    <Fact>
    Public Sub Download_WithoutConfig_ShowsTheErrorAndWritesNothing()
        ' An empty project code gives a folder with no Config.xml.
        Dim dir As String = NewRunFolder("")
        ' The wait is short because the program is expected to still be running at the end of it.
        Dim p As Process = Run(dir, 8000)
        ' The connection error stays on screen in a message box until someone closes it.
        Assert.False(p.HasExited)
        p.Kill()
        ' Only the copied program files are excluded from the count, so zero means the run created
        ' no folder and no settings file.
        Assert.Equal(0, Directory.GetFileSystemEntries(dir).Count(Function(f) Not Path.GetFileName(f).StartsWith("SolbeVex.exe") AndAlso Not f.EndsWith(".dll")))
    End Sub

End Class
