Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.ToolStripMenuItemOthers.Name = "ToolStripMenuItemOthers"
        Me.ToolStripMenuItemOthers.Size = New System.Drawing.Size(54, 20)
        Me.ToolStripMenuItemOthers.Text = "&Others"
        '
        'ToolStripMenuItem101
        '
        Me.ToolStripMenuItem101.Name = "ToolStripMenuItem101"
        Me.ToolStripMenuItem101.Size = New System.Drawing.Size(176, 6)
        '
        'ChangePasswordToolStripMenuItem1
        '
        Me.ChangePasswordToolStripMenuItem1.Name = "ChangePasswordToolStripMenuItem1"
        Me.ChangePasswordToolStripMenuItem1.Size = New System.Drawing.Size(179, 22)
        Me.ChangePasswordToolStripMenuItem1.Text = "Change Password"
        '
        'ToolStripMenuItem102
        '
        Me.ToolStripMenuItem102.Name = "ToolStripMenuItem102"
        Me.ToolStripMenuItem102.Size = New System.Drawing.Size(176, 6)
        '
        'MembershipToolStripMenuItem
        '
        Me.MembershipToolStripMenuItem.Name = "MembershipToolStripMenuItem"
        Me.MembershipToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.MembershipToolStripMenuItem.Text = "Membership"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(176, 6)
        '
        'MembersPaymentsToolStripMenuItem
        '
        Me.MembersPaymentsToolStripMenuItem.Name = "MembersPaymentsToolStripMenuItem"
        Me.MembersPaymentsToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.MembersPaymentsToolStripMenuItem.Text = "Members Payments"
        '
        'ToolStripMenuItem35
        '
        Me.ToolStripMenuItem35.Name = "ToolStripMenuItem35"
        Me.ToolStripMenuItem35.Size = New System.Drawing.Size(176, 6)
        '
        'CompanyFundInToolStripMenuItem
        '
        Me.CompanyFundInToolStripMenuItem.Name = "CompanyFundInToolStripMenuItem"
        Me.CompanyFundInToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.CompanyFundInToolStripMenuItem.Text = "Company Fund In"
        '
        'ToolStripMenuItem106
        '
        Me.ToolStripMenuItem106.Name = "ToolStripMenuItem106"
        Me.ToolStripMenuItem106.Size = New System.Drawing.Size(176, 6)
        '
        'ReportsToolStripMenuItem4
        '
        Me.ReportsToolStripMenuItem4.Name = "ReportsToolStripMenuItem4"
        Me.ReportsToolStripMenuItem4.Size = New System.Drawing.Size(179, 22)
        Me.ReportsToolStripMenuItem4.Text = "Reports"
        '
        'ToolStripMenuItem36
        '
        Me.ToolStripMenuItem36.Name = "ToolStripMenuItem36"
        Me.ToolStripMenuItem36.Size = New System.Drawing.Size(176, 6)
        '
        'DataBackupToolStripMenuItem
        '
        Me.DataBackupToolStripMenuItem.Name = "DataBackupToolStripMenuItem"
        Me.DataBackupToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.DataBackupToolStripMenuItem.Text = "Data Backup"
        '
        'ToolStripMenuItem185
        '
        Me.ToolStripMenuItem185.Name = "ToolStripMenuItem185"
        Me.ToolStripMenuItem185.Size = New System.Drawing.Size(176, 6)
        '
        'UpdateSoftwareToolStripMenuItem1
        '
        Me.UpdateSoftwareToolStripMenuItem1.Name = "UpdateSoftwareToolStripMenuItem1"
        Me.UpdateSoftwareToolStripMenuItem1.Size = New System.Drawing.Size(106, 20)
        Me.UpdateSoftwareToolStripMenuItem1.Text = "&Update Software"
        '
        'ToolStripMenuItemHelp
        '
        Me.ToolStripMenuItemHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem32, Me.ForTechnicalSupportToolStripMenuItem, Me.ToolStripMenuItem31, Me.UpdateSoftwareToolStripMenuItem, Me.ToolStripMenuItem88})
        Me.ToolStripMenuItemHelp.Name = "ToolStripMenuItemHelp"
        Me.ToolStripMenuItemHelp.Size = New System.Drawing.Size(44, 20)
        Me.ToolStripMenuItemHelp.Text = "&Help"
        '
        'ToolStripMenuItem32
        '
        Me.ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        Me.ToolStripMenuItem32.Size = New System.Drawing.Size(185, 6)
        '
        'ForTechnicalSupportToolStripMenuItem
        '
        Me.ForTechnicalSupportToolStripMenuItem.Name = "ForTechnicalSupportToolStripMenuItem"
        Me.ForTechnicalSupportToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ForTechnicalSupportToolStripMenuItem.Text = "For Technical Support"
        '
        'ToolStripMenuItem31
        '
        Me.ToolStripMenuItem31.Name = "ToolStripMenuItem31"
        Me.ToolStripMenuItem31.Size = New System.Drawing.Size(185, 6)
        '
        'UpdateSoftwareToolStripMenuItem
        '
        Me.UpdateSoftwareToolStripMenuItem.Name = "UpdateSoftwareToolStripMenuItem"
        Me.UpdateSoftwareToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.UpdateSoftwareToolStripMenuItem.Text = "Update Software"
        '
        'ToolStripMenuItem88
        '
        Me.ToolStripMenuItem88.Name = "ToolStripMenuItem88"
        Me.ToolStripMenuItem88.Size = New System.Drawing.Size(185, 6)
        '
        'ToolStripMenuItemLock
        '
        Me.ToolStripMenuItemLock.Name = "ToolStripMenuItemLock"
        Me.ToolStripMenuItemLock.Size = New System.Drawing.Size(44, 20)
        Me.ToolStripMenuItemLock.Text = "Lock"
        '
        'ToolStripMenuItemBackup
        '
        Me.ToolStripMenuItemBackup.Name = "ToolStripMenuItemBackup"
        Me.ToolStripMenuItemBackup.Size = New System.Drawing.Size(58, 20)
        Me.ToolStripMenuItemBackup.Text = "Backup"
        '
        'ToolStripMenuItemLanguage
        '
        Me.ToolStripMenuItemLanguage.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem121, Me.BanglaToolStripMenuItem, Me.ToolStripMenuItem122, Me.EnglishToolStripMenuItem, Me.ToolStripMenuItem126})
        Me.ToolStripMenuItemLanguage.Name = "ToolStripMenuItemLanguage"
        Me.ToolStripMenuItemLanguage.Size = New System.Drawing.Size(71, 20)
        Me.ToolStripMenuItemLanguage.Text = "Language"
        '
        'ToolStripMenuItem121
        '
        Me.ToolStripMenuItem121.Name = "ToolStripMenuItem121"
        Me.ToolStripMenuItem121.Size = New System.Drawing.Size(109, 6)
        '
        'BanglaToolStripMenuItem
        '
        Me.BanglaToolStripMenuItem.Name = "BanglaToolStripMenuItem"
        Me.BanglaToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.BanglaToolStripMenuItem.Text = "বাংলা"
        '
        'ToolStripMenuItem122
        '
        Me.ToolStripMenuItem122.Name = "ToolStripMenuItem122"
        Me.ToolStripMenuItem122.Size = New System.Drawing.Size(109, 6)
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.EnglishToolStripMenuItem.Text = "English"
        '
        'ToolStripMenuItem126
        '
        Me.ToolStripMenuItem126.Name = "ToolStripMenuItem126"
        Me.ToolStripMenuItem126.Size = New System.Drawing.Size(109, 6)
        '
        'InstallReportViewerToolStripMenuItem
        '
        Me.InstallReportViewerToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.InstallReportViewerToolStripMenuItem.Enabled = False
        Me.InstallReportViewerToolStripMenuItem.Name = "InstallReportViewerToolStripMenuItem"
        Me.InstallReportViewerToolStripMenuItem.Size = New System.Drawing.Size(126, 20)
        Me.InstallReportViewerToolStripMenuItem.Text = "Install &Report Viewer"
        Me.InstallReportViewerToolStripMenuItem.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabelPatientMessage, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabelMessage})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 376)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1097, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(128, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabelPatientMessage
        '
        Me.ToolStripStatusLabelPatientMessage.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabelPatientMessage.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripStatusLabelPatientMessage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripStatusLabelPatientMessage.IsLink = True
        Me.ToolStripStatusLabelPatientMessage.Name = "ToolStripStatusLabelPatientMessage"
        Me.ToolStripStatusLabelPatientMessage.Size = New System.Drawing.Size(59, 19)
        Me.ToolStripStatusLabelPatientMessage.Text = "Message"
        Me.ToolStripStatusLabelPatientMessage.Visible = False
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(803, 17)
        Me.ToolStripStatusLabel2.Spring = True
        Me.ToolStripStatusLabel2.Text = "Developed By: Contoso Ltd. Contact For Support: 555-0100 For Billing: 555-0101" &
    " Email: support@contoso.example"
        Me.ToolStripStatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripStatusLabel3.IsLink = True
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(135, 17)
        Me.ToolStripStatusLabel3.Text = "www.contoso.example"
        '
        'ToolStripStatusLabelMessage
        '
        Me.ToolStripStatusLabelMessage.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripStatusLabelMessage.ForeColor = System.Drawing.Color.Maroon
        Me.ToolStripStatusLabelMessage.Name = "ToolStripStatusLabelMessage"
        Me.ToolStripStatusLabelMessage.Size = New System.Drawing.Size(16, 17)
        Me.ToolStripStatusLabelMessage.Tag = ""
        Me.ToolStripStatusLabelMessage.Text = "..."
        '
        'PictureBoxPatientManagement
        '
        Me.PictureBoxPatientManagement.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PictureBoxPatientManagement.BackgroundImage = My.Resources.Resources.PMSPro
        Me.PictureBoxPatientManagement.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxPatientManagement.Location = New System.Drawing.Point(3, 274)
        Me.PictureBoxPatientManagement.Name = "PictureBoxPatientManagement"
        Me.PictureBoxPatientManagement.Size = New System.Drawing.Size(0, 31)
        Me.PictureBoxPatientManagement.TabIndex = 5
        Me.PictureBoxPatientManagement.TabStop = False
        Me.PictureBoxPatientManagement.Visible = False
        '
        'PictureBoxInventoryManagement
        '
        Me.PictureBoxInventoryManagement.BackgroundImage = My.Resources.Resources.RetailPro
        Me.PictureBoxInventoryManagement.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxInventoryManagement.Location = New System.Drawing.Point(67, 274)
        Me.PictureBoxInventoryManagement.Name = "PictureBoxInventoryManagement"
        Me.PictureBoxInventoryManagement.Size = New System.Drawing.Size(48, 31)
        Me.PictureBoxInventoryManagement.TabIndex = 6
        Me.PictureBoxInventoryManagement.TabStop = False
        Me.PictureBoxInventoryManagement.Visible = False
        '
        'LabelSystemWorning
        '
        Me.LabelSystemWorning.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelSystemWorning.AutoSize = True
        Me.LabelSystemWorning.BackColor = System.Drawing.Color.AliceBlue
        Me.LabelSystemWorning.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSystemWorning.ForeColor = System.Drawing.Color.Red
        Me.LabelSystemWorning.Location = New System.Drawing.Point(7, 306)
        Me.LabelSystemWorning.Name = "LabelSystemWorning"
        Me.LabelSystemWorning.Size = New System.Drawing.Size(28, 24)
        Me.LabelSystemWorning.TabIndex = 32
        Me.LabelSystemWorning.Text = "..."
        Me.LabelSystemWorning.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxOfficeManagement
        '
        Me.PictureBoxOfficeManagement.BackgroundImage = CType(resources.GetObject("PictureBoxOfficeManagement.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxOfficeManagement.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxOfficeManagement.Location = New System.Drawing.Point(140, 274)
        Me.PictureBoxOfficeManagement.Name = "PictureBoxOfficeManagement"
        Me.PictureBoxOfficeManagement.Size = New System.Drawing.Size(48, 31)
        Me.PictureBoxOfficeManagement.TabIndex = 34
        Me.PictureBoxOfficeManagement.TabStop = False
        Me.PictureBoxOfficeManagement.Visible = False
        '
        'PictureBoxStudentManagement
        '
        Me.PictureBoxStudentManagement.BackgroundImage = My.Resources.Resources.StudentManagementBackground
        Me.PictureBoxStudentManagement.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxStudentManagement.Location = New System.Drawing.Point(209, 274)
        Me.PictureBoxStudentManagement.Name = "PictureBoxStudentManagement"
        Me.PictureBoxStudentManagement.Size = New System.Drawing.Size(48, 31)
        Me.PictureBoxStudentManagement.TabIndex = 35
        Me.PictureBoxStudentManagement.TabStop = False
        Me.PictureBoxStudentManagement.Visible = False
        '
        'PictureBoxHotelManagement
        '
        Me.PictureBoxHotelManagement.BackgroundImage = My.Resources.Resources.HotelManagementBackgraound
        Me.PictureBoxHotelManagement.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxHotelManagement.Location = New System.Drawing.Point(283, 274)
        Me.PictureBoxHotelManagement.Name = "PictureBoxHotelManagement"
        Me.PictureBoxHotelManagement.Size = New System.Drawing.Size(48, 31)
        Me.PictureBoxHotelManagement.TabIndex = 37
        Me.PictureBoxHotelManagement.TabStop = False
        Me.PictureBoxHotelManagement.Visible = False
        '
        'PictureBoxCompanyLogo
        '
        Me.PictureBoxCompanyLogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxCompanyLogo.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxCompanyLogo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxCompanyLogo.Location = New System.Drawing.Point(6, 334)
        Me.PictureBoxCompanyLogo.Name = "PictureBoxCompanyLogo"
        Me.PictureBoxCompanyLogo.Size = New System.Drawing.Size(41, 39)
        Me.PictureBoxCompanyLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxCompanyLogo.TabIndex = 568
        Me.PictureBoxCompanyLogo.TabStop = False
        '
        'LabelCompany
        '
        Me.LabelCompany.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelCompany.AutoSize = True
        Me.LabelCompany.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCompany.ForeColor = System.Drawing.Color.White
        Me.LabelCompany.Location = New System.Drawing.Point(53, 355)
        Me.LabelCompany.Name = "LabelCompany"
        Me.LabelCompany.Size = New System.Drawing.Size(57, 17)
        Me.LabelCompany.TabIndex = 569
        Me.LabelCompany.Text = "Label1"
        '
        'TreeView1
        '
        Me.TreeView1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.TreeView1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TreeView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeView1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeView1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TreeView1.HotTracking = True
        Me.TreeView1.Location = New System.Drawing.Point(277, 26)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Scrollable = False
        Me.TreeView1.Size = New System.Drawing.Size(350, 291)
        Me.TreeView1.TabIndex = 571
        Me.TreeView1.Visible = False
        '
        'TreeView2
        '
        Me.TreeView2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.TreeView2.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TreeView2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeView2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeView2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TreeView2.HotTracking = True
        Me.TreeView2.Location = New System.Drawing.Point(626, 26)
        Me.TreeView2.Name = "TreeView2"
        Me.TreeView2.Scrollable = False
        Me.TreeView2.Size = New System.Drawing.Size(350, 291)
        Me.TreeView2.TabIndex = 576
        Me.TreeView2.Visible = False
        '
        'PictureBoxAirLineManagement
        '
        Me.PictureBoxAirLineManagement.BackgroundImage = My.Resources.Resources.Airline_Background
        Me.PictureBoxAirLineManagement.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxAirLineManagement.Location = New System.Drawing.Point(365, 274)
        Me.PictureBoxAirLineManagement.Name = "PictureBoxAirLineManagement"
        Me.PictureBoxAirLineManagement.Size = New System.Drawing.Size(48, 31)
        Me.PictureBoxAirLineManagement.TabIndex = 578
        Me.PictureBoxAirLineManagement.TabStop = False
        Me.PictureBoxAirLineManagement.Visible = False
        '
        'TimerUserScheduleCheck
        '
        Me.TimerUserScheduleCheck.Interval = 60000
        '
        'LabelUserSchedule
        '
        Me.LabelUserSchedule.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelUserSchedule.AutoSize = True
        Me.LabelUserSchedule.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelUserSchedule.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUserSchedule.ForeColor = System.Drawing.Color.White
        Me.LabelUserSchedule.Location = New System.Drawing.Point(903, 6)
        Me.LabelUserSchedule.Name = "LabelUserSchedule"
        Me.LabelUserSchedule.Size = New System.Drawing.Size(14, 17)
        Me.LabelUserSchedule.TabIndex = 580
        Me.LabelUserSchedule.Text = "-"
        Me.LabelUserSchedule.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TimerPatientMessageNo
        '
        Me.TimerPatientMessageNo.Enabled = True
        Me.TimerPatientMessageNo.Interval = 300000
        '
        'PictureBoxSCM
        '
        Me.PictureBoxSCM.BackgroundImage = My.Resources.Resources.scm_Background
        Me.PictureBoxSCM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxSCM.Location = New System.Drawing.Point(429, 274)
        Me.PictureBoxSCM.Name = "PictureBoxSCM"
        Me.PictureBoxSCM.Size = New System.Drawing.Size(48, 31)
        Me.PictureBoxSCM.TabIndex = 582
        Me.PictureBoxSCM.TabStop = False
        Me.PictureBoxSCM.Visible = False
        '
        'PictureBoxAccountsManagement
        '
        Me.PictureBoxAccountsManagement.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxAccountsManagement.Location = New System.Drawing.Point(508, 274)
        Me.PictureBoxAccountsManagement.Name = "PictureBoxAccountsManagement"
        Me.PictureBoxAccountsManagement.Size = New System.Drawing.Size(48, 31)
        Me.PictureBoxAccountsManagement.TabIndex = 584
        Me.PictureBoxAccountsManagement.TabStop = False
        Me.PictureBoxAccountsManagement.Visible = False
        '
        'TimerUserCheck
        '
        Me.TimerUserCheck.Enabled = True
        Me.TimerUserCheck.Interval = 120000
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1097, 398)
        Me.Controls.Add(Me.PictureBoxAccountsManagement)
        Me.Controls.Add(Me.PictureBoxSCM)
        Me.Controls.Add(Me.LabelUserSchedule)
        Me.Controls.Add(Me.TreeView2)
        Me.Controls.Add(Me.PictureBoxAirLineManagement)
        Me.Controls.Add(Me.PictureBoxHotelManagement)
        Me.Controls.Add(Me.PictureBoxStudentManagement)
        Me.Controls.Add(Me.PictureBoxOfficeManagement)
        Me.Controls.Add(Me.LabelSystemWorning)
        Me.Controls.Add(Me.PictureBoxInventoryManagement)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PictureBoxPatientManagement)
        Me.Controls.Add(Me.LabelCompany)
        Me.Controls.Add(Me.PictureBoxCompanyLogo)
        Me.Controls.Add(Me.TreeView1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Main"
        Me.Text = "AlnoLia "
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.PictureBoxPatientManagement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxInventoryManagement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOfficeManagement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxStudentManagement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxHotelManagement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCompanyLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxAirLineManagement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSCM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxAccountsManagement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
