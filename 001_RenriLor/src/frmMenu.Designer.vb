<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenu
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMenu))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlMenu = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.llblViewCustomerDetails = New System.Windows.Forms.LinkLabel()
        Me.llblRptAgentAppointment = New System.Windows.Forms.LinkLabel()
        Me.llblCustomerService = New System.Windows.Forms.LinkLabel()
        Me.llblSetupSystemUser = New System.Windows.Forms.LinkLabel()
        Me.llblSetupResponse = New System.Windows.Forms.LinkLabel()
        Me.llblSetupAgent = New System.Windows.Forms.LinkLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pnlMenu.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Add.png")
        Me.ImageList1.Images.SetKeyName(1, "Recycle.png")
        Me.ImageList1.Images.SetKeyName(2, "Edit.png")
        Me.ImageList1.Images.SetKeyName(3, "Modify.png")
        Me.ImageList1.Images.SetKeyName(4, "RecycleBin.png")
        Me.ImageList1.Images.SetKeyName(5, "AddNew.png")
        '
        'pnlMenu
        '
        Me.pnlMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlMenu.Controls.Add(Me.Label4)
        Me.pnlMenu.Controls.Add(Me.Panel2)
        Me.pnlMenu.Controls.Add(Me.Panel1)
        Me.pnlMenu.Controls.Add(Me.PictureBox1)
        Me.pnlMenu.Location = New System.Drawing.Point(124, 163)
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.Size = New System.Drawing.Size(648, 335)
        Me.pnlMenu.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(361, 264)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(261, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Copyright (c) 2016, AlsaRa Water Sdn Bhd"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.llblViewCustomerDetails)
        Me.Panel2.Controls.Add(Me.llblRptAgentAppointment)
        Me.Panel2.Controls.Add(Me.llblCustomerService)
        Me.Panel2.Controls.Add(Me.llblSetupSystemUser)
        Me.Panel2.Controls.Add(Me.llblSetupResponse)
        Me.Panel2.Controls.Add(Me.llblSetupAgent)
        Me.Panel2.Location = New System.Drawing.Point(335, 55)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(287, 191)
        Me.Panel2.TabIndex = 3
        '
        'llblViewCustomerDetails
        '
        Me.llblViewCustomerDetails.AutoSize = True
        Me.llblViewCustomerDetails.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llblViewCustomerDetails.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.llblViewCustomerDetails.Location = New System.Drawing.Point(6, 119)
        Me.llblViewCustomerDetails.Name = "llblViewCustomerDetails"
        Me.llblViewCustomerDetails.Size = New System.Drawing.Size(188, 16)
        Me.llblViewCustomerDetails.TabIndex = 6
        Me.llblViewCustomerDetails.TabStop = True
        Me.llblViewCustomerDetails.Text = ":: View - Customer Details (F3)"
        Me.llblViewCustomerDetails.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'llblRptAgentAppointment
        '
        Me.llblRptAgentAppointment.AutoSize = True
        Me.llblRptAgentAppointment.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llblRptAgentAppointment.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.llblRptAgentAppointment.Location = New System.Drawing.Point(6, 139)
        Me.llblRptAgentAppointment.Name = "llblRptAgentAppointment"
        Me.llblRptAgentAppointment.Size = New System.Drawing.Size(234, 16)
        Me.llblRptAgentAppointment.TabIndex = 5
        Me.llblRptAgentAppointment.TabStop = True
        Me.llblRptAgentAppointment.Text = ":: Reporting - Agent Appointment (F10)"
        Me.llblRptAgentAppointment.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'llblCustomerService
        '
        Me.llblCustomerService.AutoSize = True
        Me.llblCustomerService.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llblCustomerService.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.llblCustomerService.Location = New System.Drawing.Point(6, 83)
        Me.llblCustomerService.Name = "llblCustomerService"
        Me.llblCustomerService.Size = New System.Drawing.Size(214, 16)
        Me.llblCustomerService.TabIndex = 4
        Me.llblCustomerService.TabStop = True
        Me.llblCustomerService.Text = ":: Features - Customer Service (F2)"
        Me.llblCustomerService.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'llblSetupSystemUser
        '
        Me.llblSetupSystemUser.AutoSize = True
        Me.llblSetupSystemUser.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llblSetupSystemUser.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.llblSetupSystemUser.Location = New System.Drawing.Point(6, 47)
        Me.llblSetupSystemUser.Name = "llblSetupSystemUser"
        Me.llblSetupSystemUser.Size = New System.Drawing.Size(168, 16)
        Me.llblSetupSystemUser.TabIndex = 3
        Me.llblSetupSystemUser.TabStop = True
        Me.llblSetupSystemUser.Text = ":: Setup - System User (F6)"
        Me.llblSetupSystemUser.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'llblSetupResponse
        '
        Me.llblSetupResponse.AutoSize = True
        Me.llblSetupResponse.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llblSetupResponse.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.llblSetupResponse.Location = New System.Drawing.Point(6, 27)
        Me.llblSetupResponse.Name = "llblSetupResponse"
        Me.llblSetupResponse.Size = New System.Drawing.Size(151, 16)
        Me.llblSetupResponse.TabIndex = 2
        Me.llblSetupResponse.TabStop = True
        Me.llblSetupResponse.Text = ":: Setup - Response (F5)"
        Me.llblSetupResponse.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'llblSetupAgent
        '
        Me.llblSetupAgent.AutoSize = True
        Me.llblSetupAgent.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llblSetupAgent.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.llblSetupAgent.Location = New System.Drawing.Point(6, 7)
        Me.llblSetupAgent.Name = "llblSetupAgent"
        Me.llblSetupAgent.Size = New System.Drawing.Size(129, 16)
        Me.llblSetupAgent.TabIndex = 1
        Me.llblSetupAgent.TabStop = True
        Me.llblSetupAgent.Text = ":: Setup - Agent (F4)"
        Me.llblSetupAgent.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(335, 27)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(287, 29)
        Me.Panel1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(148, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "AlsaRa CRM - Shortcut"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.customer_service
        Me.PictureBox1.Location = New System.Drawing.Point(27, 27)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(302, 253)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'frmMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(894, 671)
        Me.Controls.Add(Me.pnlMenu)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Main Menu"
        Me.pnlMenu.ResumeLayout(False)
        Me.pnlMenu.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents pnlMenu As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents llblSetupResponse As LinkLabel
    Friend WithEvents llblSetupAgent As LinkLabel
    Friend WithEvents llblCustomerService As LinkLabel
    Friend WithEvents llblSetupSystemUser As LinkLabel
    Friend WithEvents llblRptAgentAppointment As LinkLabel
    Friend WithEvents llblViewCustomerDetails As System.Windows.Forms.LinkLabel
End Class
