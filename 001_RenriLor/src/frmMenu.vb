' Main menu form: it enables the admin-only links from the shared gv_strIsAdmin flag, stays
' maximized and keeps its menu panel near the centre. The agent, response, user and customer
' service links each keep one window instance in a field, rebuild it once closed, and attach it to
' the menu's MDI parent. Customer details and the agent appointment report open as new modal
' dialogs on each click.
Imports RenriLor.mod_General

Public Class frmMenu
    Private Sub frmMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Only the exact value "Y" enables setup and customer details (F3); any other value,
        ' including empty, disables these links.
        If gv_strIsAdmin = "Y" Then
            llblSetupAgent.Enabled = True
            llblSetupResponse.Enabled = True
            llblSetupSystemUser.Enabled = True
            llblViewCustomerDetails.Enabled = True
        Else
            llblSetupAgent.Enabled = False
            llblSetupResponse.Enabled = False
            llblSetupSystemUser.Enabled = False
            llblViewCustomerDetails.Enabled = False
        End If

    End Sub

    Private Sub frmMenu_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' Activated fires whenever the form regains focus, so restoring it is undone the next time
        ' it is activated.
        Me.WindowState = FormWindowState.Maximized

    End Sub

    Private Sub frmMenu_Resize(sender As Object, e As EventArgs) Handles Me.Resize

        ' Fixed offsets are used, not pnlMenu's size: an 800 by 1000 form puts the panel at Top
        ' 200, Left 170.
        pnlMenu.Top = Me.Height / 2 - 200
        pnlMenu.Left = Me.Width / 2 - 330
    End Sub

#Region "NAVIGATION"
    Private Sub llblViewCustomerDetails_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llblViewCustomerDetails.LinkClicked
        ' Opens a fresh modal instance each click; ShowDialog blocks the menu until it closes.
        Dim frm As frmCustomerDetails
        frm = New frmCustomerDetails
        frm.ShowDialog()
    End Sub


    Dim openedFrmAgent As frmAgent
    Private Sub llblSetupAgent_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llblSetupAgent.LinkClicked
        ' This check must come before IsDisposed, which would throw on Nothing.
        If IsNothing(openedFrmAgent) Then
            openedFrmAgent = New frmAgent
        End If

        ' A closed form is disposed and cannot be shown again, so it is rebuilt.
        If openedFrmAgent.IsDisposed Then
            openedFrmAgent = New frmAgent
        End If

        ' The window becomes a sibling under the menu's MDI parent; if the menu has none, the
        ' window opens top-level.
        openedFrmAgent.MdiParent = Me.MdiParent
        openedFrmAgent.Show()
        ' A second click on an open window only brings it forward instead of opening another.
        openedFrmAgent.BringToFront()

    End Sub


    Dim openedFrmResponse As frmResponse
    Private Sub llblSetupResponse_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llblSetupResponse.LinkClicked
        If IsNothing(openedFrmResponse) Then
            openedFrmResponse = New frmResponse
        End If

        If openedFrmResponse.IsDisposed Then
            openedFrmResponse = New frmResponse
        End If

        openedFrmResponse.MdiParent = Me.MdiParent
        openedFrmResponse.Show()
        openedFrmResponse.BringToFront()

    End Sub

    Dim openedFrmUser As frmUser
    Private Sub llblSetupSystemUser_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llblSetupSystemUser.LinkClicked
        If IsNothing(openedFrmUser) Then
            openedFrmUser = New frmUser
        End If
        If openedFrmUser.IsDisposed Then
            openedFrmUser = New frmUser
        End If

        openedFrmUser.MdiParent = Me.MdiParent

        openedFrmUser.Show()

        openedFrmUser.BringToFront()
    End Sub

    Dim openedFrmCustomerService As frmCustomerService

    ''' <summary>
    ''' This link is not gated by the admin flag and reuses one instance like the setup links.
    ''' </summary>
    Private Sub llblCustomerService_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llblCustomerService.LinkClicked

        If IsNothing(openedFrmCustomerService) Then
            openedFrmCustomerService = New frmCustomerService
        End If

        If openedFrmCustomerService.IsDisposed Then
            openedFrmCustomerService = New frmCustomerService
        End If

        openedFrmCustomerService.MdiParent = Me.MdiParent
        openedFrmCustomerService.Show()
        openedFrmCustomerService.BringToFront()

    End Sub

    Private Sub llblRptAgentAppointment_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llblRptAgentAppointment.LinkClicked

        ' The report has no admin check and, like customer details, is a new modal dialog each
        ' time.
        Dim frm As New frmRptAgentAppointment
        frm.ShowDialog()

    End Sub

#End Region

End Class
