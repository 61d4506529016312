Imports System.Data.SqlClient
Imports System.IO

Public Class frmProjectDownloader
    ''' <summary>
    ''' cnn is shared by Sub_Download, which closes it, gives it a connection string built from
    ''' strSQL_Pre, and opens it. The Finally block there closes it again.
    ''' </summary>
    Dim cnn As New SqlConnection("Server=[SERVER];Database=[DATABASE];User Id=[USER];Password=[PASSWORD];")
    ''' <summary>
    ''' Template whose bracketed tokens Sub_Download replaces with the values that Sub_LoadSettings
    ''' loaded.
    ''' </summary>
    Dim strSQL_Pre As String = "Server=[SERVER];Database=[DATABASE];User Id=[USER];Password=[PASSWORD];"
    ''' <summary>
    ''' These fields stay empty unless Config.xml exists and has at least one row. They supply the
    ''' connection string, the query parameter, the target folder and the path to launch.
    ''' </summary>
    Dim pv_strSQLServer As String = ""
    Dim pv_strDatabase As String = ""
    Dim pv_strSQLUserID As String = ""
    Dim pv_strSQLPassword As String = ""
    Dim pv_strProjectCode As String = ""
    Dim pv_strProjectFolder As String = ""
    Dim pv_strProjectTarget As String = ""

    Dim pv_LastDownloadDateTime As DateTime = CDate("01 Jan 2015")

    ''' <summary>
    ''' Settings must load before the download uses them, and the launch comes after the files are
    ''' written. End then terminates the whole application, so the form never stays open.
    ''' </summary>
    Private Sub frmProjectDownloader_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Sub_LoadSettings()
        Sub_Download()


        ' An empty target means nothing is launched. Otherwise the configured path is passed to
        ' Process.Start as it stands.
        If pv_strProjectTarget <> "" Then
            System.Diagnostics.Process.Start(pv_strProjectTarget)
        End If

        Application.DoEvents()
        End
    End Sub

    Private Sub Sub_Download()
        Dim strSQLConnString As String = ""
        Dim strSQL As String = ""
        Dim DT As New DataTable
        Dim x As Integer = 0
        Dim strPrj_Folder As String = ""
        Dim strSubFolder As String = ""
        Dim DS As New DataSet
        Dim DS_ToSave As New DataSet
        Dim dt_have As New DataTable
        Dim drow As DataRow = Nothing
        Dim drow_found() As DataRow = Nothing
        Try
            'Load data files
            dt_have.Columns.Add("varFullFileName")
            dt_have.Columns.Add("dtFileDate", GetType(DateTime))

            If File.Exists(Application.StartupPath & "\UpdatorSettings.xml") = True Then
                DS.ReadXml(Application.StartupPath & "\UpdatorSettings.xml")

                If DS.Tables.Count > 0 Then
                    ' Copy gives a table that belongs to no DataSet, so it can later be added to
                    ' DS_ToSave. A table still owned by DS could not be added there.
                    dt_have = DS.Tables(0).Copy
                End If
            End If

            strSQLConnString = strSQL_Pre
            strSQLConnString = strSQLConnString.Replace("[SERVER]", pv_strSQLServer)
            strSQLConnString = strSQLConnString.Replace("[DATABASE]", pv_strDatabase)
            strSQLConnString = strSQLConnString.Replace("[USER]", pv_strSQLUserID)
            strSQLConnString = strSQLConnString.Replace("[PASSWORD]", pv_strSQLPassword)
            ' The connection must be closed before its ConnectionString can be replaced.
            cnn.Close()
            cnn.ConnectionString = strSQLConnString
            cnn.Open()


            strSQL = "SELECT * FROM Sys_ProjectFilesTbl (NOLOCK) WHERE varProjectCode = @ProjectCode"
            Dim da As New SqlDataAdapter(strSQL, cnn)
            da.SelectCommand.Parameters.AddWithValue("@ProjectCode", pv_strProjectCode)
            da.Fill(DT)

            ' Each varFullFileName is concatenated straight onto this folder, so one trailing
            ' slash is removed, e.g. "C:\App\" becomes "C:\App".
            strPrj_Folder = pv_strProjectFolder
            If Strings.Right(strPrj_Folder, 1) = "\" Or Strings.Right(strPrj_Folder, 1) = "/" Then
                strPrj_Folder = Mid(strPrj_Folder, 1, Len(strPrj_Folder) - 1)
            End If

            ' A row is skipped when its full path, or its folder part (the full path with
            ' varFileName removed), resolves outside the project folder.
            For x = 0 To DT.Rows.Count - 1
                If Not IsInsideFolder(strPrj_Folder, strPrj_Folder & DT.Rows(x)("varFullFileName").ToString) OrElse _
                   Not IsInsideFolder(strPrj_Folder, strPrj_Folder & DT.Rows(x)("varFullFileName").ToString.Replace(DT.Rows(x)("varFileName").ToString, "")) Then
                    Continue For
                End If

                ' Single quotes are doubled so that a name containing one does not break the
                ' DataTable filter expression.
                drow_found = dt_have.Select("varFullFileName = '" & DT.Rows(x)("varFullFileName").ToString.Replace("'", "''") & "'")
                If drow_found.Length > 0 Then
                    ' Both dates are formatted as fixed-width digit strings, so string comparison
                    ' orders them chronologically. Equal stamps also cause a rewrite. CDate covers
                    ' dtFileDate having been read back from XML as text.
                    If Format(CDate(drow_found(0)("dtFileDate")), "yyyyMMddHHmmss") <= Format(DT.Rows(x)("dtCreatedDate"), "yyyyMMddHHmmss") Then

                        ' The subfolder is everything before the last occurrence of the file name,
                        ' e.g. "\bin\a.dll" with "a.dll" gives "\bin\", which is then prefixed
                        ' with the project folder.
                        strSubFolder = Mid(DT.Rows(x)("varFullFileName"), 1, InStrRev(DT.Rows(x)("varFullFileName"), DT.Rows(x)("varFileName")) - 1)
                        strSubFolder = strPrj_Folder & strSubFolder
                        If Directory.Exists(strSubFolder) = False Then
                            Directory.CreateDirectory(strSubFolder)
                        End If

                        If File.Exists(strPrj_Folder & DT.Rows(x)("varFullFileName")) = True Then
                            File.Delete(strPrj_Folder & DT.Rows(x)("varFullFileName"))
                        End If

                        Dim FileContents() As Byte = DT.Rows(x)("varbFile")
                        File.WriteAllBytes(strPrj_Folder & DT.Rows(x)("varFullFileName"), FileContents)

                        ' The stored date becomes the local write time, not the server's
                        ' dtCreatedDate. A later run rewrites the file only when the server date
                        ' is at or after this moment.
                        drow_found(0).BeginEdit()
                        drow_found(0)("dtFileDate") = Now
                        drow_found(0).AcceptChanges()
                    End If
                Else
                    ' A file with no tracking row goes through the same folder creation and write,
                    ' then gets a new tracking row stamped with the current time.
                    strSubFolder = Mid(DT.Rows(x)("varFullFileName"), 1, InStrRev(DT.Rows(x)("varFullFileName"), DT.Rows(x)("varFileName")) - 1)
                    strSubFolder = strPrj_Folder & strSubFolder
                    If Directory.Exists(strSubFolder) = False Then
                        Directory.CreateDirectory(strSubFolder)
                    End If

                    If File.Exists(strPrj_Folder & DT.Rows(x)("varFullFileName")) = True Then
                        File.Delete(strPrj_Folder & DT.Rows(x)("varFullFileName"))
                    End If
                    Dim FileContents() As Byte = DT.Rows(x)("varbFile")
                    File.WriteAllBytes(strPrj_Folder & DT.Rows(x)("varFullFileName"), FileContents)

                    drow = dt_have.NewRow
                    drow("varFullFileName") = DT.Rows(x)("varFullFileName")
                    drow("dtFileDate") = Now
                    dt_have.Rows.Add(drow)
                End If
            Next

            ' The whole tracking table is saved, including rows for files the query no longer
            ' returned.
            DS_ToSave.Tables.Add(dt_have)

            If File.Exists(Application.StartupPath & "\UpdatorSettings.xml") = True Then
                File.Delete(Application.StartupPath & "\UpdatorSettings.xml")
            End If

            DS_ToSave.WriteXml(Application.StartupPath & "\UpdatorSettings.xml")

        Catch ex As Exception
            ' Any failure, such as a connection, query, missing column or I/O error, stops the
            ' loop and shows the message. The tracking XML is then not rewritten, because saving
            ' happens inside the Try.
            MsgBox(ex.Message)
        Finally
            cnn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Both paths are made absolute (relative ones against the current directory, "." when empty),
    ''' stripped of trailing separators and given exactly one. As a result, "C:\App" contains
    ''' "C:\App\x" and itself, but not "C:\AppX". The comparison ignores case.
    ''' </summary>
    Private Function IsInsideFolder(ByVal strFolder As String, ByVal strPath As String) As Boolean
        Dim strBase As String = Path.GetFullPath(If(strFolder = "", ".", strFolder)).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
        Dim strFull As String = Path.GetFullPath(If(strPath = "", ".", strPath)).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
        Return strFull.StartsWith(strBase, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Copies the first row of Config.xml's first table into the pv_ fields. A missing file leaves
    ''' them empty. A missing column raises an error that is shown, and the fields after it stay
    ''' unset.
    ''' </summary>
    Private Sub Sub_LoadSettings()
        Dim DS As New DataSet
        Dim DS_Data As New DataSet
        Try
            If File.Exists(Application.StartupPath & "\Config.xml") = False Then
                Exit Sub
            End If

            DS.ReadXml(Application.StartupPath & "\Config.xml")
            If DS.Tables.Count > 0 Then
                If DS.Tables(0).Rows.Count > 0 Then
                    pv_strSQLServer = DS.Tables(0).Rows(0)("SQL_SERVER")
                    pv_strDatabase = DS.Tables(0).Rows(0)("SQL_DATABASE")
                    pv_strSQLUserID = DS.Tables(0).Rows(0)("SQL_USERID")
                    pv_strSQLPassword = DS.Tables(0).Rows(0)("SQL_PASSWORD")
                    pv_strProjectCode = DS.Tables(0).Rows(0)("PROJECT_CODE")
                    pv_strProjectFolder = DS.Tables(0).Rows(0)("PROJECT_FOLDER")
                    pv_strProjectTarget = DS.Tables(0).Rows(0)("PROJECT_TARGET")
                End If
            End If


            If File.Exists(Application.StartupPath & "\Process.xml") = False Then
                Exit Sub
            End If

            DS_Data.ReadXml(Application.StartupPath & "\Process.xml")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


End Class
