<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDataMigration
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDataMigration))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.pbProcess = New System.Windows.Forms.ProgressBar()
        Me.btnMigrateNow = New System.Windows.Forms.Button()
        Me.lblProcess = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.gvAgent = New System.Windows.Forms.DataGridView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.gvAgentStock = New System.Windows.Forms.DataGridView()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.gvArea = New System.Windows.Forms.DataGridView()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.gvCustomer = New System.Windows.Forms.DataGridView()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.gvModel = New System.Windows.Forms.DataGridView()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.gvServiceLog = New System.Windows.Forms.DataGridView()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.gvState = New System.Windows.Forms.DataGridView()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.gvStatus = New System.Windows.Forms.DataGridView()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.gvUser = New System.Windows.Forms.DataGridView()
        Me.lblRecords = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.gvAgent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.gvAgentStock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.gvArea, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.gvCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.gvModel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.gvServiceLog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.gvState, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        CType(Me.gvStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        CType(Me.gvUser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(998, 634)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 14
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.lblRecords)
        Me.TabPage10.Controls.Add(Me.pbProcess)
        Me.TabPage10.Controls.Add(Me.btnMigrateNow)
        Me.TabPage10.Controls.Add(Me.lblProcess)
        Me.TabPage10.Location = New System.Drawing.Point(4, 25)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(990, 605)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "Migration"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'pbProcess
        '
        Me.pbProcess.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbProcess.Location = New System.Drawing.Point(12, 88)
        Me.pbProcess.Name = "pbProcess"
        Me.pbProcess.Size = New System.Drawing.Size(959, 23)
        Me.pbProcess.TabIndex = 18
        '
        'btnMigrateNow
        '
        Me.btnMigrateNow.Location = New System.Drawing.Point(12, 15)
        Me.btnMigrateNow.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnMigrateNow.Name = "btnMigrateNow"
        Me.btnMigrateNow.Size = New System.Drawing.Size(162, 28)
        Me.btnMigrateNow.TabIndex = 16
        Me.btnMigrateNow.Text = "Migrate Now"
        Me.btnMigrateNow.UseVisualStyleBackColor = True
        '
        'lblProcess
        '
        Me.lblProcess.AutoSize = True
        Me.lblProcess.Location = New System.Drawing.Point(18, 114)
        Me.lblProcess.Name = "lblProcess"
        Me.lblProcess.Size = New System.Drawing.Size(13, 16)
        Me.lblProcess.TabIndex = 17
        Me.lblProcess.Text = "-"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.gvAgent)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1163, 403)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Agent"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'gvAgent
        '
        Me.gvAgent.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gvAgent.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gvAgent.Location = New System.Drawing.Point(6, 6)
        Me.gvAgent.Name = "gvAgent"
        Me.gvAgent.Size = New System.Drawing.Size(1154, 391)
        Me.gvAgent.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.gvAgentStock)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1163, 403)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Agent Stock"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'gvAgentStock
        '
        Me.gvAgentStock.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gvAgentStock.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gvAgentStock.Location = New System.Drawing.Point(6, 6)
        Me.gvAgentStock.Name = "gvAgentStock"
        Me.gvAgentStock.Size = New System.Drawing.Size(1151, 391)
        Me.gvAgentStock.TabIndex = 1
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.gvArea)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1163, 403)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Area"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'gvArea
        '
        Me.gvArea.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gvArea.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gvArea.Location = New System.Drawing.Point(6, 6)
        Me.gvArea.Name = "gvArea"
        Me.gvArea.Size = New System.Drawing.Size(1152, 394)
        Me.gvArea.TabIndex = 1
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.gvCustomer)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1163, 403)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Customer"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'gvCustomer
        '
        Me.gvCustomer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gvCustomer.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gvCustomer.Location = New System.Drawing.Point(6, 6)
        Me.gvCustomer.Name = "gvCustomer"
        Me.gvCustomer.Size = New System.Drawing.Size(1152, 394)
        Me.gvCustomer.TabIndex = 1
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.gvModel)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1163, 403)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Model"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'gvModel
        '
        Me.gvModel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gvModel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gvModel.Location = New System.Drawing.Point(6, 6)
        Me.gvModel.Name = "gvModel"
        Me.gvModel.Size = New System.Drawing.Size(1152, 385)
        Me.gvModel.TabIndex = 1
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.gvServiceLog)
        Me.TabPage6.Location = New System.Drawing.Point(4, 25)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(1163, 403)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Service Log"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'gvServiceLog
        '
        Me.gvServiceLog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gvServiceLog.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gvServiceLog.Location = New System.Drawing.Point(6, 6)
        Me.gvServiceLog.Name = "gvServiceLog"
        Me.gvServiceLog.Size = New System.Drawing.Size(1152, 394)
        Me.gvServiceLog.TabIndex = 1
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.gvState)
        Me.TabPage7.Location = New System.Drawing.Point(4, 25)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(1163, 403)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "State"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'gvState
        '
        Me.gvState.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gvState.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gvState.Location = New System.Drawing.Point(6, 6)
        Me.gvState.Name = "gvState"
        Me.gvState.Size = New System.Drawing.Size(1152, 394)
        Me.gvState.TabIndex = 1
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.gvStatus)
        Me.TabPage8.Location = New System.Drawing.Point(4, 25)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(1163, 403)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Status"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'gvStatus
        '
        Me.gvStatus.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gvStatus.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gvStatus.Location = New System.Drawing.Point(6, 6)
        Me.gvStatus.Name = "gvStatus"
        Me.gvStatus.Size = New System.Drawing.Size(1152, 394)
        Me.gvStatus.TabIndex = 1
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.gvUser)
        Me.TabPage9.Location = New System.Drawing.Point(4, 25)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(1163, 403)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "User"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'gvUser
        '
        Me.gvUser.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gvUser.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gvUser.Location = New System.Drawing.Point(6, 6)
        Me.gvUser.Name = "gvUser"
        Me.gvUser.Size = New System.Drawing.Size(1152, 394)
        Me.gvUser.TabIndex = 1
        '
        'lblRecords
        '
        Me.lblRecords.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRecords.Location = New System.Drawing.Point(782, 67)
        Me.lblRecords.Name = "lblRecords"
        Me.lblRecords.Size = New System.Drawing.Size(185, 18)
        Me.lblRecords.TabIndex = 19
        Me.lblRecords.Text = "-"
        Me.lblRecords.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frmDataMigration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1013, 651)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmDataMigration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmDataMigration"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.gvAgent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.gvAgentStock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.gvArea, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.gvCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.gvModel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        CType(Me.gvServiceLog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        CType(Me.gvState, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        CType(Me.gvStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        CType(Me.gvUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents gvAgent As System.Windows.Forms.DataGridView
    Friend WithEvents gvAgentStock As System.Windows.Forms.DataGridView
    Friend WithEvents gvArea As System.Windows.Forms.DataGridView
    Friend WithEvents gvCustomer As System.Windows.Forms.DataGridView
    Friend WithEvents gvModel As System.Windows.Forms.DataGridView
    Friend WithEvents gvServiceLog As System.Windows.Forms.DataGridView
    Friend WithEvents gvState As System.Windows.Forms.DataGridView
    Friend WithEvents gvStatus As System.Windows.Forms.DataGridView
    Friend WithEvents gvUser As System.Windows.Forms.DataGridView
    Friend WithEvents btnMigrateNow As System.Windows.Forms.Button
    Friend WithEvents lblProcess As System.Windows.Forms.Label
    Friend WithEvents pbProcess As System.Windows.Forms.ProgressBar
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents lblRecords As System.Windows.Forms.Label
End Class
