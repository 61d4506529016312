''' <summary>
''' Covers the start-up path. frmMain asks for connection settings through frmConnection, then shows
''' frmLogin as an MDI child, and a login sets the gv_ user globals that decide which menus are
''' enabled. The constructor clears those globals, and Dispose closes the main form and deletes
''' AppSettings.xml, so each test starts with no signed-in user and no saved connection. OpenMain
''' answers the connection prompt before showing frmMain. NewLogin opens a further login form on the
''' same main form. AddUser inserts a throwaway user with a known password.
''' </summary>
Public Class ConnectionLoginTests
    Implements IDisposable

    ''' <summary>
    ''' The settings file sits beside the executable; the connection test deletes it first so that
    ''' frmMain has to prompt for settings.
    ''' </summary>
    Private ReadOnly settingsFile As String = Application.StartupPath & "\AppSettings.xml"
    Private main As frmMain

    Public Sub New()
        Ui.Start()
        ' xUnit builds a new instance of the class for each test, so this reset runs before every
        ' test.
        gv_intUserID = 0
        gv_strLoginID = ""
        gv_strPassword = ""
        gv_strIsAdmin = ""
        gv_strUserGroup = ""
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' main stays Nothing in tests that never open frmMain.
        If main IsNot Nothing Then main.Close() : main.Dispose()
        If IO.File.Exists(settingsFile) Then IO.File.Delete(settingsFile)
    End Sub

    Private Sub FillConnection(ByVal f As frmConnection, ByVal password As String)
        ' Server, database and user come from Ui.Setting; only the password is passed in, so a
        ' caller can supply a wrong one.
        f.txtServer.Text = Ui.Setting("CSMS_SERVER", "localhost")
        f.txtDatabase.Text = Ui.Setting("CSMS_DATABASE", "CSMS")
        f.txtUserID.Text = Ui.Setting("CSMS_USER", "crm")
        f.txtPassword.Text = password
        f.btnSave.PerformClick()
    End Sub

    ''' <summary>Starts frmMain as the program does, answering frmConnection when it asks.</summary>
    Private Function OpenMain() As frmLogin
        ' The handler must be in place before Show, because frmMain opens the connection prompt
        ' while it starts.
        Ui.OnShown(Of frmConnection)(Sub(f) FillConnection(f, Ui.Setting("CSMS_PASSWORD", "Crm#2016")))
        main = New frmMain
        main.Show()
        Ui.Pump()
        ' Single fails the test unless exactly one login form is open among the MDI children.
        Return main.MdiChildren.OfType(Of frmLogin).Single()
    End Function

    Private Sub LogIn(ByVal f As frmLogin, ByVal loginID As String, ByVal password As String)
        f.txtLoginID.Text = loginID
        f.txtPassword.Text = password
        f.btnLogin.PerformClick()
    End Sub

    ''' <summary>A second login as frmMain's Sub_ShowLogin opens it.</summary>
    Private Function NewLogin() As frmLogin
        ' Cleared first, so the assertions after the next login reflect only that login.
        gv_intUserID = 0
        Dim f As New frmLogin With {.MdiParent = main}
        f.Show()
        Return f
    End Function

    Private Function AddUser(ByVal isAdmin As String) As String
        Dim loginID As String = "u" & Guid.NewGuid().ToString("N").Substring(0, 10)
        ' The random login ID keeps the user unique to this run; the fixed password pw1 lets the
        ' tests log in with it.
        SQL_ExecuteNonQuery("INSERT INTO Sys_UserTbl (varLoginID, varName, varPassword, varIsAdmin, varUserGroup, charStatus, intCreatedBy, dtCreatedDate) VALUES (@id, @name, @pwd, @adm, '', 'A', 0, GETDATE())",
                            New SqlClient.SqlParameter("@id", loginID), New SqlClient.SqlParameter("@name", "Name " & loginID),
                            New SqlClient.SqlParameter("@pwd", "pw1"), New SqlClient.SqlParameter("@adm", isAdmin))
        Return loginID
    End Function

    <Fact>
    Public Sub Connect_AsksAgainAfterWrongPassword_AndSavesGoodSettings()
        If IO.File.Exists(settingsFile) Then IO.File.Delete(settingsFile)
        Dim shown As Integer = 0
        ' The outer handler registers a handler for the next frmConnection before it submits a
        ' wrong password, so the prompt that reappears gets the right one; shown counts both
        ' prompts.
        Ui.OnShown(Of frmConnection)(Sub(f)
                                         shown += 1
                                         Ui.OnShown(Of frmConnection)(Sub(f2)
                                                                          shown += 1
                                                                          FillConnection(f2, Ui.Setting("CSMS_PASSWORD", "Crm#2016"))
                                                                      End Sub)
                                         FillConnection(f, "wrong-password")
                                     End Sub)
        main = New frmMain
        main.Show()

        ' Two prompts: the first is rejected and the second is accepted.
        Assert.Equal(2, shown)
        Dim ds As New DataSet
        ' The saved file is read as a DataSet whose first table's first row holds the four
        ' connection values.
        ds.ReadXml(settingsFile)
        Assert.Equal(Ui.Setting("CSMS_SERVER", "localhost"), ds.Tables(0).Rows(0)("SERVER"))
        Assert.Equal(Ui.Setting("CSMS_DATABASE", "CSMS"), ds.Tables(0).Rows(0)("DATABASE"))
        Assert.Equal(Ui.Setting("CSMS_USER", "crm"), ds.Tables(0).Rows(0)("USERID"))
        Assert.Equal(Ui.Setting("CSMS_PASSWORD", "Crm#2016"), ds.Tables(0).Rows(0)("PWD"))
    End Sub

    <Fact>
    Public Sub Login_AdminGetsSetupAndFeatures_UserGetsFeaturesOnly()
        Dim f As frmLogin = OpenMain()

        ' An empty login ID yields a prompt. A wrong password yields the invalid message and
        ' leaves gv_intUserID at zero.
        LogIn(f, "", "admin")
        Assert.Equal("Please key in Login ID.", Ui.Messages.Last())
        LogIn(f, "admin", "wrong")
        Assert.Equal("Invalid Login ID or Password.", Ui.Messages.Last())
        Assert.Equal(0L, gv_intUserID)

        ' A successful administrator login gets both the Setup and Features menus.
        LogIn(f, "admin", "admin")
        Assert.NotEqual(0L, gv_intUserID)
        Assert.Equal("Y", gv_strIsAdmin)
        Assert.True(main.mnuSetup.Enabled)
        Assert.True(main.mnuFeatures.Enabled)

        Dim loginID As String = AddUser("N")
        ' A login with an ordinary user on a fresh form replaces the globals and the status text,
        ' and closes Setup.
        LogIn(NewLogin(), loginID, "pw1")
        Assert.Equal(loginID, gv_strLoginID)
        Assert.Equal("User : Name " & loginID, main.TS_lblUser.Text)
        Assert.False(main.mnuSetup.Enabled)
        Assert.True(main.mnuFeatures.Enabled)
    End Sub

    <Fact>
    Public Sub ChangePassword_ChecksConfirm_SavesAndLogsInWithNewOne()
        Dim f As frmLogin = OpenMain()
        Dim loginID As String = AddUser("Y")
        LogIn(f, loginID, "pw1")
        Dim userID As Long = gv_intUserID
        Dim afterCheck As Object = Nothing
        ' Within one modal session, the handler first saves with a mismatched confirmation and
        ' reads the stored password, then corrects the confirmation and saves again.
        Ui.OnShown(Of frmChangePassword)(Sub(c)
                c.txtOldPassword.Text = "pw1"
                c.txtNewPassword.Text = "pw2"
                c.txtConfirmPassword.Text = "pw3"
                c.btnSave.PerformClick()
                afterCheck = SQL_ExecuteScalar("SELECT varPassword FROM Sys_UserTbl WHERE intID = @intID", New SqlClient.SqlParameter("@intID", userID))
                c.txtConfirmPassword.Text = "pw2"
                c.btnSave.PerformClick()
            End Sub)
        main.mnuChangePassword.PerformClick()

        ' The mismatched save must leave pw1 stored.
        Assert.Equal("pw1", afterCheck)
        Assert.Equal({"New Password and Confirm Password do not match.", "Password changed."}, Ui.Messages.ToArray())
        Assert.Equal("pw2", SQL_ExecuteScalar("SELECT varPassword FROM Sys_UserTbl WHERE intID = @intID", New SqlClient.SqlParameter("@intID", userID)))

        ' Logging in with the new password resolves to the same user ID.
        LogIn(NewLogin(), loginID, "pw2")
        Assert.Equal(userID, gv_intUserID)
    End Sub

    <Fact>
    Public Sub About_ShowsTitleVersionCopyright()
        Dim texts As String() = Nothing
        Ui.OnShown(Of frmAbout)(Sub(f)
                                    texts = {f.lblTitle.Text, f.lblVersion.Text, f.lblCopyright.Text}
                                    f.btnOK.PerformClick()
                                End Sub)
        Dim frm As New frmAbout
        frm.ShowDialog()
        ' My.Application.Info reads the entry assembly: RenriLor.exe in the program, the runner here.
        Dim info As New ApplicationServices.AssemblyInfo(Reflection.Assembly.GetEntryAssembly())
        ' The expected texts come from the entry assembly's metadata, so the test holds whatever
        ' those attributes contain.
        Assert.Equal({info.Title, "Version " & info.Version.ToString, info.Copyright}, texts)
    End Sub

End Class
