''' <summary>
''' Checks what frmMain's menus, function keys and menu links open for an ordinary user and for an
''' administrator, and that Exit ends the process. StartMain writes working connection settings to
''' AppSettings.xml so frmMain starts without prompting, then deletes the file. It asserts which
''' menus are closed before anyone logs in, sets the user globals and calls Sub_CheckAccess to apply
''' them. Raise invokes a protected event method by reflection, then calls Ui.Pump(100) so that any
''' form it opens is shown before the assertions.
''' </summary>
Public Class MenuTests

    ''' <summary>Starts frmMain with saved, working settings and someone logged in.</summary>
    Private Function StartMain(ByVal strIsAdmin As String) As frmMain
        Ui.Start()
        Ui.Connect()
        Dim ds As New DataSet("Settings")
        Dim dt As DataTable = ds.Tables.Add("Connection")
        For Each c As String In {"SERVER", "DATABASE", "USERID", "PWD"}
            dt.Columns.Add(c)
        Next
        ' Values come from the gv_ connection globals, in the same order as the four column names
        ' above.
        dt.Rows.Add(gv_strServer, gv_strDatabase, gv_strSQLUserID, gv_strSQLPassword)
        ds.WriteXml(Application.StartupPath & "/AppSettings.xml")
        gv_intUserID = 0
        Dim f As New frmMain
        f.Show()
        Ui.Pump()
        ' The file is removed right after start-up, so no settings file stays behind.
        IO.File.Delete(Application.StartupPath & "/AppSettings.xml")
        ' Before anyone logs in, Load itself leaves Setup, Features, Reporting and Help > Backup closed.
        Assert.False(f.mnuSetup.Enabled)
        Assert.False(f.mnuFeatures.Enabled)
        Assert.False(f.mnuReporting.Enabled)
        Assert.False(f.mnuBackup.Enabled)
        gv_intUserID = 1
        gv_strIsAdmin = strIsAdmin
        ' Called directly so that the login globals set just above take effect.
        f.Sub_CheckAccess()
        Return f
    End Function

    Private Sub Raise(ByVal c As Control, ByVal strMethod As String, ByVal e As EventArgs)
        ' The On… methods are protected, so reflection is needed, and the event args must match
        ' the method's parameter type.
        c.GetType().GetMethod(strMethod, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {e})
        Ui.Pump(100)
    End Sub

    <Fact>
    Public Sub ShortcutKeysAndMenu_ForAUser_LeaveSetupClosed()
        Dim f As frmMain = StartMain("N")
        Try
            Assert.False(f.mnuSetup.Enabled)
            Assert.True(f.mnuFeatures.Enabled)
            ' Customer details (F3) and backup are for administrators, in the menus as by key.
            Assert.True(f.mnuReporting.Enabled)
            Assert.False(f.mnuViewCustomerDetails.Enabled)
            Assert.False(f.mnuBackup.Enabled)
            ' F1 opens frmMenu as an MDI child; its links are enabled or disabled like the
            ' matching menus.
            Raise(f, "OnKeyDown", New KeyEventArgs(Keys.F1))
            Dim m As frmMenu = f.MdiChildren.OfType(Of frmMenu).Single()
            Assert.False(m.llblSetupAgent.Enabled)
            Assert.False(m.llblSetupResponse.Enabled)
            Assert.False(m.llblSetupSystemUser.Enabled)
            Assert.False(m.llblViewCustomerDetails.Enabled)

            ' For an ordinary user, F4 opens no agent screen.
            Raise(f, "OnKeyDown", New KeyEventArgs(Keys.F4))
            Assert.Empty(f.MdiChildren.OfType(Of frmAgent))

            Raise(m.llblCustomerService, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(m.llblCustomerService.Links(0)))
            Assert.Single(f.MdiChildren.OfType(Of frmCustomerService))

            Dim blnReport As Boolean = False
            ' The handler records that the report opened and closes it at once so the test can
            ' continue.
            Ui.OnShown(Of frmRptAgentAppointment)(Sub(r)
                                                     blnReport = True
                                                     r.Close()
                                                 End Sub)
            Raise(f, "OnKeyDown", New KeyEventArgs(Keys.F10))
            Assert.True(blnReport)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ShortcutKeysAndMenu_ForAnAdministrator_OpenSetupScreens()
        Dim f As frmMain = StartMain("Y")
        Try
            ' Data migration is reached through Setup alone, which only administrators get.
            Assert.True(f.mnuSetup.Enabled)
            Assert.Contains(f.mnuDataMigration, f.mnuSetup.DropDownItems.Cast(Of ToolStripItem)())
            Assert.True(f.mnuViewCustomerDetails.Enabled)
            Assert.True(f.mnuBackup.Enabled)
            Raise(f, "OnKeyDown", New KeyEventArgs(Keys.F1))
            Dim m As frmMenu = f.MdiChildren.OfType(Of frmMenu).Single()
            Assert.True(m.llblSetupAgent.Enabled)
            Assert.True(m.llblViewCustomerDetails.Enabled)

            ' Clicking the link opens the response setup screen; F4 and F6 then open the agent and
            ' user screens.
            Raise(m.llblSetupResponse, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(m.llblSetupResponse.Links(0)))
            Assert.Single(f.MdiChildren.OfType(Of frmResponse))
            Raise(f, "OnKeyDown", New KeyEventArgs(Keys.F4))
            Assert.Single(f.MdiChildren.OfType(Of frmAgent))
            Raise(f, "OnKeyDown", New KeyEventArgs(Keys.F6))
            Assert.Single(f.MdiChildren.OfType(Of frmUser))
        Finally
            f.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Help > Exit ends the whole process, so it runs in a child test run: that run ends at once
    ''' with code 0 and never reaches its summary.
    ''' </summary>
    <Fact>
    Public Sub Exit_EndsTheProgram()
        ' In the child run, Exit must end the process before the throw; reaching the throw fails
        ' the test.
        If Environment.GetEnvironmentVariable("RENRILOR_EXIT_CHILD") = "1" Then
            Dim f As New frmMain
            f.mnuExit.PerformClick()
            Throw New Exception("still running")
        End If
        ' Runs only this test in a child xUnit console process under mono without app domains, so
        ' Exit ends the child and not this run.
        Dim psi As New ProcessStartInfo("mono", "xunit.console.exe RenriLor.Tests.dll -noappdomain -method RenriLor.Tests.MenuTests.Exit_EndsTheProgram") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = Application.StartupPath}
        ' The variable sends the child down the exit branch instead of launching another child.
        psi.EnvironmentVariables("RENRILOR_EXIT_CHILD") = "1"
        Dim p As Process = Process.Start(psi)
        ' Output is read to the end before WaitForExit, so a full pipe cannot block the child.
        Dim strOut As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Assert.Equal(0, p.ExitCode)
        ' A missing Finished line means the runner stopped before printing its summary, so Exit
        ' ended it.
        Assert.DoesNotContain("Finished:", strOut)
    End Sub

End Class
