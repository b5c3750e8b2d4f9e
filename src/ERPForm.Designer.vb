<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ERPForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents FlowLayoutPanelModules As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ButtonPatientManagement As System.Windows.Forms.Button
    Friend WithEvents ButtonInventoryManagement As System.Windows.Forms.Button
    Friend WithEvents ButtonOfficeManagement As System.Windows.Forms.Button
    Friend WithEvents ButtonStudentManagement As System.Windows.Forms.Button
    Friend WithEvents ButtonHotelManagement As System.Windows.Forms.Button
    Friend WithEvents ButtonAirlineManagement As System.Windows.Forms.Button
    Friend WithEvents ButtonSCM As System.Windows.Forms.Button
    Friend WithEvents ButtonAccountsManagement As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabelSoftwareVersion As System.Windows.Forms.ToolStripStatusLabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FlowLayoutPanelModules = New System.Windows.Forms.FlowLayoutPanel()
        Me.ButtonPatientManagement = New System.Windows.Forms.Button()
        Me.ButtonInventoryManagement = New System.Windows.Forms.Button()
        Me.ButtonOfficeManagement = New System.Windows.Forms.Button()
        Me.ButtonStudentManagement = New System.Windows.Forms.Button()
        Me.ButtonHotelManagement = New System.Windows.Forms.Button()
        Me.ButtonAirlineManagement = New System.Windows.Forms.Button()
        Me.ButtonSCM = New System.Windows.Forms.Button()
        Me.ButtonAccountsManagement = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabelSoftwareVersion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.FlowLayoutPanelModules.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FlowLayoutPanelModules
        '
        Me.FlowLayoutPanelModules.Controls.AddRange(New System.Windows.Forms.Control() {Me.ButtonPatientManagement, Me.ButtonInventoryManagement, Me.ButtonOfficeManagement, Me.ButtonStudentManagement, Me.ButtonHotelManagement, Me.ButtonAirlineManagement, Me.ButtonSCM, Me.ButtonAccountsManagement})
        Me.FlowLayoutPanelModules.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanelModules.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanelModules.Name = "FlowLayoutPanelModules"
        Me.FlowLayoutPanelModules.Padding = New System.Windows.Forms.Padding(20)
        '
        'ButtonPatientManagement
        '
        Me.ButtonPatientManagement.Name = "ButtonPatientManagement"
        Me.ButtonPatientManagement.Size = New System.Drawing.Size(240, 30)
        Me.ButtonPatientManagement.TabIndex = 0
        Me.ButtonPatientManagement.Text = "Patient Management"
        '
        'ButtonInventoryManagement
        '
        Me.ButtonInventoryManagement.Name = "ButtonInventoryManagement"
        Me.ButtonInventoryManagement.Size = New System.Drawing.Size(240, 30)
        Me.ButtonInventoryManagement.TabIndex = 1
        Me.ButtonInventoryManagement.Text = "Inventory Management"
        '
        'ButtonOfficeManagement
        '
        Me.ButtonOfficeManagement.Name = "ButtonOfficeManagement"
        Me.ButtonOfficeManagement.Size = New System.Drawing.Size(240, 30)
        Me.ButtonOfficeManagement.TabIndex = 2
        Me.ButtonOfficeManagement.Text = "Office Management"
        '
        'ButtonStudentManagement
        '
        Me.ButtonStudentManagement.Name = "ButtonStudentManagement"
        Me.ButtonStudentManagement.Size = New System.Drawing.Size(240, 30)
        Me.ButtonStudentManagement.TabIndex = 3
        Me.ButtonStudentManagement.Text = "Student Management"
        '
        'ButtonHotelManagement
        '
        Me.ButtonHotelManagement.Name = "ButtonHotelManagement"
        Me.ButtonHotelManagement.Size = New System.Drawing.Size(240, 30)
        Me.ButtonHotelManagement.TabIndex = 4
        Me.ButtonHotelManagement.Text = "Hotel Management"
        '
        'ButtonAirlineManagement
        '
        Me.ButtonAirlineManagement.Name = "ButtonAirlineManagement"
        Me.ButtonAirlineManagement.Size = New System.Drawing.Size(240, 30)
        Me.ButtonAirlineManagement.TabIndex = 5
        Me.ButtonAirlineManagement.Text = "Airline Management"
        '
        'ButtonSCM
        '
        Me.ButtonSCM.Name = "ButtonSCM"
        Me.ButtonSCM.Size = New System.Drawing.Size(240, 30)
        Me.ButtonSCM.TabIndex = 6
        Me.ButtonSCM.Text = "SCM"
        '
        'ButtonAccountsManagement
        '
        Me.ButtonAccountsManagement.Name = "ButtonAccountsManagement"
        Me.ButtonAccountsManagement.Size = New System.Drawing.Size(240, 30)
        Me.ButtonAccountsManagement.TabIndex = 7
        Me.ButtonAccountsManagement.Text = "Accounts Management"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabelSoftwareVersion})
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'ToolStripStatusLabelSoftwareVersion
        '
        Me.ToolStripStatusLabelSoftwareVersion.Name = "ToolStripStatusLabelSoftwareVersion"
        '
        'ERPForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 361)
        Me.Controls.Add(Me.FlowLayoutPanelModules)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "ERPForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AlnoLia"
        Me.FlowLayoutPanelModules.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
