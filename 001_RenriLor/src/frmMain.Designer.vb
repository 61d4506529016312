<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnuSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAgent = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuResponse = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSystemUser = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCompanyProfile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDataMigration = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuChangePassword = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFeatures = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCustomerService = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReporting = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRptAgentAppointment = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBackup = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.TS_lblUser = New System.Windows.Forms.ToolStripStatusLabel
        Me.mnuViewCustomerDetails = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSetup, Me.mnuFeatures, Me.mnuReporting, Me.mnuHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1184, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuSetup
        '
        Me.mnuSetup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAgent, Me.mnuResponse, Me.ToolStripMenuItem2, Me.mnuSystemUser, Me.mnuCompanyProfile, Me.mnuDataMigration, Me.ToolStripMenuItem3, Me.mnuChangePassword})
        Me.mnuSetup.Name = "mnuSetup"
        Me.mnuSetup.Size = New System.Drawing.Size(49, 20)
        Me.mnuSetup.Text = "Setup"
        '
        'mnuAgent
        '
        Me.mnuAgent.Name = "mnuAgent"
        Me.mnuAgent.Size = New System.Drawing.Size(168, 22)
        Me.mnuAgent.Text = "Agent (F4)"
        '
        'mnuResponse
        '
        Me.mnuResponse.Name = "mnuResponse"
        Me.mnuResponse.Size = New System.Drawing.Size(168, 22)
        Me.mnuResponse.Text = "Response (F5)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(165, 6)
        '
        'mnuSystemUser
        '
        Me.mnuSystemUser.Name = "mnuSystemUser"
        Me.mnuSystemUser.Size = New System.Drawing.Size(168, 22)
        Me.mnuSystemUser.Text = "System User (F6)"
        '
        'mnuCompanyProfile
        '
        Me.mnuCompanyProfile.Name = "mnuCompanyProfile"
        Me.mnuCompanyProfile.Size = New System.Drawing.Size(168, 22)
        Me.mnuCompanyProfile.Text = "Company Profile"
        '
        'mnuDataMigration
        '
        Me.mnuDataMigration.Name = "mnuDataMigration"
        Me.mnuDataMigration.Size = New System.Drawing.Size(168, 22)
        Me.mnuDataMigration.Text = "Data Migration"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(165, 6)
        '
        'mnuChangePassword
        '
        Me.mnuChangePassword.Name = "mnuChangePassword"
        Me.mnuChangePassword.Size = New System.Drawing.Size(168, 22)
        Me.mnuChangePassword.Text = "Change Password"
        '
        'mnuFeatures
        '
        Me.mnuFeatures.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCustomerService})
        Me.mnuFeatures.Name = "mnuFeatures"
        Me.mnuFeatures.Size = New System.Drawing.Size(63, 20)
        Me.mnuFeatures.Text = "Features"
        '
        'mnuCustomerService
        '
        Me.mnuCustomerService.Name = "mnuCustomerService"
        Me.mnuCustomerService.Size = New System.Drawing.Size(189, 22)
        Me.mnuCustomerService.Text = "Customer Service (F2)"
        '
        'mnuReporting
        '
        Me.mnuReporting.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuViewCustomerDetails, Me.ToolStripMenuItem5, Me.mnuRptAgentAppointment})
        Me.mnuReporting.Name = "mnuReporting"
        Me.mnuReporting.Size = New System.Drawing.Size(71, 20)
        Me.mnuReporting.Text = "Reporting"
        '
        'mnuRptAgentAppointment
        '
        Me.mnuRptAgentAppointment.Name = "mnuRptAgentAppointment"
        Me.mnuRptAgentAppointment.Size = New System.Drawing.Size(215, 22)
        Me.mnuRptAgentAppointment.Text = "Agent Appointment (F10)"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBackup, Me.ToolStripMenuItem4, Me.mnuAbout, Me.ToolStripMenuItem1, Me.mnuExit})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(44, 20)
        Me.mnuHelp.Text = "Help"
        '
        'mnuBackup
        '
        Me.mnuBackup.Name = "mnuBackup"
        Me.mnuBackup.Size = New System.Drawing.Size(141, 22)
        Me.mnuBackup.Text = "Backup"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(138, 6)
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(141, 22)
        Me.mnuAbout.Text = "About"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(138, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(141, 22)
        Me.mnuExit.Text = "Exit Program"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TS_lblUser})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 639)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1184, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TS_lblUser
        '
        Me.TS_lblUser.Name = "TS_lblUser"
        Me.TS_lblUser.Size = New System.Drawing.Size(185, 17)
        Me.TS_lblUser.Text = "Powered By SelneNia Team.   "
        '
        'mnuViewCustomerDetails
        '
        Me.mnuViewCustomerDetails.Name = "mnuViewCustomerDetails"
        Me.mnuViewCustomerDetails.Size = New System.Drawing.Size(215, 22)
        Me.mnuViewCustomerDetails.Text = "View Customer Details (F3)"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(212, 6)
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1184, 661)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AlsaRa CRM"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAgent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSystemUser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCompanyProfile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDataMigration As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFeatures As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCustomerService As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents TS_lblUser As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuChangePassword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuResponse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReporting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRptAgentAppointment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBackup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuViewCustomerDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator

End Class
