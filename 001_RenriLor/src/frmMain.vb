' Main MDI window of the application. On load it reads SQL connection settings from
' AppSettings.xml into global variables, then keeps showing the connection dialog until
' SQL_TestConnection succeeds, and only then sets menu access and opens the login window as a
' child. Menu items and function keys open the other windows: the ones held in fields are reused
' while alive, and the rest are created fresh each time. Menu availability is recomputed from the
' global user ID and admin flag on load and on every activation.
Option Explicit On

Public Class frmMain
    ''' <summary>
    ''' One field per reusable child window. Each is recreated only when it is Nothing or already
    ''' disposed, so repeated requests bring the existing window forward instead of opening a
    ''' duplicate.
    ''' </summary>
    Private f_Agent As frmAgent
    Private f_User As frmUser
    Private f_Response As frmResponse
    Private f_CustomerService As frmCustomerService
    Private f_Login As frmLogin
    Private f_Menu As frmMenu

    ''' <summary>
    ''' Re-running the access check on each activation lets the menus follow any change to the
    ''' global user ID or admin flag.
    ''' </summary>
    Private Sub frmMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Sub_CheckAccess()
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Settings are read before the test loop. If SQL_TestConnection never returns True, the
        ' connection dialog reopens indefinitely and loading never completes.
        Sub_LoadConnectionInfo()
        Do Until SQL_TestConnection() = True
            Dim f As New frmConnection
            f.ShowDialog()
            f.Dispose()
        Loop

        Me.MinimumSize = New Size(1200, 700)
        ' Still logged out here (user ID 0), so Setup, Features and Reporting start disabled.
        Call Sub_CheckAccess()

        ' Login opens as a non-modal MDI child, so Load returns while the login window is still
        ' open.
        Call Sub_ShowLogin()
    End Sub

    Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' No shortcut works until a user ID other than zero is set.
        If gv_intUserID = 0 Then Exit Sub

        If e.KeyCode = Keys.F1 Then
            Sub_ShowMenu()
        ElseIf e.KeyCode = Keys.F2 Then
            mnuCustomerService.PerformClick()
        ElseIf e.KeyCode = Keys.F3 And gv_strIsAdmin = "Y" Then
            mnuViewCustomerDetails.PerformClick()
        ElseIf e.KeyCode = Keys.F4 And gv_strIsAdmin = "Y" Then
            mnuAgent.PerformClick()
        ElseIf e.KeyCode = Keys.F5 And gv_strIsAdmin = "Y" Then
            mnuResponse.PerformClick()
        ElseIf e.KeyCode = Keys.F6 And gv_strIsAdmin = "Y" Then
            mnuSystemUser.PerformClick()
        ElseIf e.KeyCode = Keys.F10 Then
            ' F10 opens the appointment report modally, whereas the menu item below opens it
            ' modeless.
            Dim f As New frmRptAgentAppointment
            f.ShowDialog()
        End If
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        End
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        Dim f As New frmAbout
        f.ShowDialog()
    End Sub

    Private Sub mnuCompanyProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCompanyProfile.Click
        Dim f As New frmCompanyProfile
        f.ShowDialog()
    End Sub

    Private Sub mnuDataMigration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDataMigration.Click
        Dim f As New frmDataMigration
        f.ShowDialog()
    End Sub

    Private Sub mnuChangePassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChangePassword.Click
        Dim f As New frmChangePassword
        f.ShowDialog()
    End Sub

    Private Sub mnuAgent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAgent.Click
        ' Same reuse-or-recreate pattern as the other child windows: a closed child is disposed,
        ' so IsDisposed triggers a new instance.
        If IsNothing(f_Agent) Then
            f_Agent = New frmAgent
        ElseIf f_Agent.IsDisposed Then
            f_Agent = New frmAgent
        End If
        f_Agent.MdiParent = Me
        f_Agent.Show()
        f_Agent.BringToFront()
    End Sub

    Private Sub mnuSystemUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSystemUser.Click
        If IsNothing(f_User) Then
            f_User = New frmUser
        ElseIf f_User.IsDisposed Then
            f_User = New frmUser
        End If
        f_User.MdiParent = Me
        f_User.Show()
        f_User.BringToFront()
    End Sub

    Private Sub mnuResponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuResponse.Click
        If IsNothing(f_Response) Then
            f_Response = New frmResponse
        ElseIf f_Response.IsDisposed Then
            f_Response = New frmResponse
        End If
        f_Response.MdiParent = Me
        f_Response.Show()
        f_Response.BringToFront()
    End Sub

    Private Sub mnuCustomerService_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCustomerService.Click
        If IsNothing(f_CustomerService) Then
            f_CustomerService = New frmCustomerService
        ElseIf f_CustomerService.IsDisposed Then
            f_CustomerService = New frmCustomerService
        End If
        f_CustomerService.MdiParent = Me
        f_CustomerService.Show()
        f_CustomerService.BringToFront()
    End Sub

    Private Sub mnuBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBackup.Click
        Dim f As New frmBackup
        f.ShowDialog()
    End Sub

    Private Sub mnuRptAgentAppointment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRptAgentAppointment.Click
        Dim f As New frmRptAgentAppointment
        f.Show()
    End Sub

    Private Sub Sub_ShowLogin()
        If IsNothing(f_Login) Then
            f_Login = New frmLogin
        ElseIf f_Login.IsDisposed Then
            f_Login = New frmLogin
        End If
        f_Login.MdiParent = Me
        f_Login.Show()
        f_Login.BringToFront()
    End Sub

    Private Sub Sub_ShowMenu()
        If IsNothing(f_Menu) Then
            f_Menu = New frmMenu
        ElseIf f_Menu.IsDisposed Then
            f_Menu = New frmMenu
        End If
        f_Menu.MdiParent = Me
        f_Menu.Show()
        f_Menu.BringToFront()
    End Sub

    ''' <summary>
    ''' Only the first row of the first table is used, and it must contain the SERVER, DATABASE,
    ''' USERID and PWD columns. A missing column or unreadable XML raises an error, which is only
    ''' shown in a message box, leaving the globals as they were.
    ''' </summary>
    Private Sub Sub_LoadConnectionInfo()

        Dim ds As DataSet
        ds = New DataSet

        Try

            If System.IO.File.Exists(Application.StartupPath & "\AppSettings.xml") = True Then
                ds.ReadXml(Application.StartupPath & "\AppSettings.xml")

                If ds.Tables.Count > 0 Then
                    If ds.Tables(0).Rows.Count > 0 Then
                        gv_strServer = ds.Tables(0).Rows(0).Item("SERVER")
                        gv_strDatabase = ds.Tables(0).Rows(0).Item("DATABASE")
                        gv_strSQLUserID = ds.Tables(0).Rows(0).Item("USERID")
                        gv_strSQLPassword = ds.Tables(0).Rows(0).Item("PWD")
                    End If
                End If
            Else
                ' With no settings file, the globals are blanked and the connection dialog is
                ' shown once; the test loop in Load repeats it if needed.
                gv_strServer = ""
                gv_strDatabase = ""
                gv_strSQLUserID = ""
                gv_strSQLPassword = ""
                Dim frm As New frmConnection
                frm.ShowDialog()
                frm.Dispose()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ds = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Setup, customer details and backup need an administrator, as their keys do; Features and
    ''' Reporting need any login. Help itself is never changed here.
    ''' </summary>
    Sub Sub_CheckAccess()
        If gv_intUserID = 0 Then
            mnuSetup.Enabled = False
            mnuFeatures.Enabled = False
            mnuReporting.Enabled = False
        Else
            If gv_strIsAdmin = "Y" Then
                mnuSetup.Enabled = True
            Else
                mnuSetup.Enabled = False
            End If

            mnuFeatures.Enabled = True
            mnuReporting.Enabled = True
        End If
        ' Customer details and backup copy Setup's final state, so they follow both branches. For
        ' example, a logged-in non-admin gets Setup False, and so both of these are False too.
        mnuViewCustomerDetails.Enabled = mnuSetup.Enabled
        mnuBackup.Enabled = mnuSetup.Enabled
    End Sub

    Private Sub mnuViewCustomerDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewCustomerDetails.Click
        ' Opened modally and created anew each time, unlike the field-held child windows.
        Dim f As New frmCustomerDetails
        f.ShowDialog()
    End Sub

End Class
