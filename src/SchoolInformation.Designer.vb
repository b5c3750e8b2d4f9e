<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SchoolInformation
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
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.SchoolName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SchoolDisplayName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChairmanName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SchoolAddress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TextBoxSchoolDisplayName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxSchoolName = New System.Windows.Forms.TextBox()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.TextBoxSchoolAddress = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxChairmanName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TextboxSchoolAcademicClassWithSection = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxDepartmentDisplayName = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxDescription = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.DataGridViewSchoolDepartments = New System.Windows.Forms.DataGridView()
        Me.SchoolAcademicClassWithSection = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepartmentName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepartmentDisplayName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepartmentDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSaveDepartment = New System.Windows.Forms.Button()
        Me.TextBoxDepartmentName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TextBoxMinimumValue = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxMaximumValue = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DataGridViewSchoolGradingRule = New System.Windows.Forms.DataGridView()
        Me.GradeLetter = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MinimumValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MaximumValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonGradingRule = New System.Windows.Forms.Button()
        Me.TextBoxGradeLetter = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LabelExam1Title = New System.Windows.Forms.Label()
        Me.LabelExam2Title = New System.Windows.Forms.Label()
        Me.TextBoxExam2Title = New System.Windows.Forms.TextBox()
        Me.TextBoxExam1Title = New System.Windows.Forms.TextBox()
        Me.LabelExam4Title = New System.Windows.Forms.Label()
        Me.TextBoxExam4Title = New System.Windows.Forms.TextBox()
        Me.LabelExamMarks7 = New System.Windows.Forms.Label()
        Me.LabelExam3Title = New System.Windows.Forms.Label()
        Me.LabelExamMarks8 = New System.Windows.Forms.Label()
        Me.TextBoxExam3Title = New System.Windows.Forms.TextBox()
        Me.LabelExamMarks5 = New System.Windows.Forms.Label()
        Me.LabelExam6Title = New System.Windows.Forms.Label()
        Me.LabelExamMarks6 = New System.Windows.Forms.Label()
        Me.TextBoxExam6Title = New System.Windows.Forms.TextBox()
        Me.LabelExamMarks3 = New System.Windows.Forms.Label()
        Me.LabelExam5Title = New System.Windows.Forms.Label()
        Me.LabelExamMarks4 = New System.Windows.Forms.Label()
        Me.TextBoxExam5Title = New System.Windows.Forms.TextBox()
        Me.LabelExamMarks1 = New System.Windows.Forms.Label()
        Me.LabelExam8Title = New System.Windows.Forms.Label()
        Me.LabelExamMarks2 = New System.Windows.Forms.Label()
        Me.TextBoxExam8Title = New System.Windows.Forms.TextBox()
        Me.TextBoxExam7Marks = New System.Windows.Forms.TextBox()
        Me.LabelExam7Title = New System.Windows.Forms.Label()
        Me.TextBoxExam8Marks = New System.Windows.Forms.TextBox()
        Me.TextBoxExam7Title = New System.Windows.Forms.TextBox()
        Me.TextBoxExam5Marks = New System.Windows.Forms.TextBox()
        Me.TextBoxExam2Marks = New System.Windows.Forms.TextBox()
        Me.TextBoxExam6Marks = New System.Windows.Forms.TextBox()
        Me.TextBoxExam1Marks = New System.Windows.Forms.TextBox()
        Me.TextBoxExam3Marks = New System.Windows.Forms.TextBox()
        Me.TextBoxExam4Marks = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TextBoxTotalMarks = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ButtonMarksDistributionSave = New System.Windows.Forms.Button()
        Me.ComboBoxTotalExam = New System.Windows.Forms.ComboBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBoxSearch.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGridViewSchoolDepartments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.DataGridViewSchoolGradingRule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxSearch
        '
        Me.GroupBoxSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSearch.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxSearch.Location = New System.Drawing.Point(875, 9)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Size = New System.Drawing.Size(233, 43)
        Me.GroupBoxSearch.TabIndex = 323
        Me.GroupBoxSearch.TabStop = False
        Me.GroupBoxSearch.Text = "Filter"
        '
        'TextBoxSearchValue
        '
        Me.TextBoxSearchValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSearchValue.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBoxSearchValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSearchValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxSearchValue.ForeColor = System.Drawing.Color.Black
        Me.TextBoxSearchValue.Location = New System.Drawing.Point(7, 14)
        Me.TextBoxSearchValue.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.TextBoxSearchValue.Size = New System.Drawing.Size(220, 24)
        Me.TextBoxSearchValue.TabIndex = 15
        '
        'Label17
        '
        Me.Label17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(669, 22)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(199, 24)
        Me.Label17.TabIndex = 322
        Me.Label17.Text = "Institute List"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SchoolName, Me.SchoolDisplayName, Me.ChairmanName, Me.SchoolAddress})
        Me.DataGridView1.Location = New System.Drawing.Point(669, 56)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(439, 477)
        Me.DataGridView1.TabIndex = 321
        '
        'SchoolName
        '
        Me.SchoolName.HeaderText = "Institute Name"
        Me.SchoolName.Name = "SchoolName"
        Me.SchoolName.ReadOnly = True
        '
        'SchoolDisplayName
        '
        Me.SchoolDisplayName.HeaderText = "Institute Display Name"
        Me.SchoolDisplayName.Name = "SchoolDisplayName"
        Me.SchoolDisplayName.ReadOnly = True
        '
        'ChairmanName
        '
        Me.ChairmanName.HeaderText = "Chairman"
        Me.ChairmanName.Name = "ChairmanName"
        Me.ChairmanName.ReadOnly = True
        '
        'SchoolAddress
        '
        Me.SchoolAddress.HeaderText = "Address"
        Me.SchoolAddress.Name = "SchoolAddress"
        Me.SchoolAddress.ReadOnly = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(-4, 2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(667, 531)
        Me.TabControl1.TabIndex = 324
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TextBoxSchoolDisplayName)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.TextBoxSchoolName)
        Me.TabPage1.Controls.Add(Me.ButtonSave)
        Me.TabPage1.Controls.Add(Me.TextBoxSchoolAddress)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.TextBoxChairmanName)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(659, 505)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Institute"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TextBoxSchoolDisplayName
        '
        Me.TextBoxSchoolDisplayName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSchoolDisplayName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSchoolDisplayName.Location = New System.Drawing.Point(119, 43)
        Me.TextBoxSchoolDisplayName.Name = "TextBoxSchoolDisplayName"
        Me.TextBoxSchoolDisplayName.Size = New System.Drawing.Size(279, 26)
        Me.TextBoxSchoolDisplayName.TabIndex = 418
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 13)
        Me.Label5.TabIndex = 417
        Me.Label5.Text = "Display Name"
        '
        'TextBoxSchoolName
        '
        Me.TextBoxSchoolName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSchoolName.Location = New System.Drawing.Point(119, 17)
        Me.TextBoxSchoolName.Name = "TextBoxSchoolName"
        Me.TextBoxSchoolName.Size = New System.Drawing.Size(279, 20)
        Me.TextBoxSchoolName.TabIndex = 416
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSave.Location = New System.Drawing.Point(512, 470)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(137, 29)
        Me.ButtonSave.TabIndex = 415
        Me.ButtonSave.Text = "&Save"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'TextBoxSchoolAddress
        '
        Me.TextBoxSchoolAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSchoolAddress.Location = New System.Drawing.Point(119, 100)
        Me.TextBoxSchoolAddress.Multiline = True
        Me.TextBoxSchoolAddress.Name = "TextBoxSchoolAddress"
        Me.TextBoxSchoolAddress.Size = New System.Drawing.Size(279, 84)
        Me.TextBoxSchoolAddress.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Contact Address"
        '
        'TextBoxChairmanName
        '
        Me.TextBoxChairmanName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxChairmanName.Location = New System.Drawing.Point(119, 74)
        Me.TextBoxChairmanName.Name = "TextBoxChairmanName"
        Me.TextBoxChairmanName.Size = New System.Drawing.Size(279, 20)
        Me.TextBoxChairmanName.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Chairman/Principal"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Institute Name"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TextboxSchoolAcademicClassWithSection)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.TextBoxDepartmentDisplayName)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.TextBoxDescription)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.DataGridViewSchoolDepartments)
        Me.TabPage2.Controls.Add(Me.btnSaveDepartment)
        Me.TabPage2.Controls.Add(Me.TextBoxDepartmentName)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(659, 505)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Batch/Academic Classes"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TextboxSchoolAcademicClassWithSection
        '
        Me.TextboxSchoolAcademicClassWithSection.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextboxSchoolAcademicClassWithSection.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextboxSchoolAcademicClassWithSection.Location = New System.Drawing.Point(157, 363)
        Me.TextboxSchoolAcademicClassWithSection.MaxLength = 20
        Me.TextboxSchoolAcademicClassWithSection.Name = "TextboxSchoolAcademicClassWithSection"
        Me.TextboxSchoolAcademicClassWithSection.Size = New System.Drawing.Size(302, 20)
        Me.TextboxSchoolAcademicClassWithSection.TabIndex = 422
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 366)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(143, 13)
        Me.Label13.TabIndex = 421
        Me.Label13.Text = "Academic Class with Section"
        '
        'TextBoxDepartmentDisplayName
        '
        Me.TextBoxDepartmentDisplayName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxDepartmentDisplayName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxDepartmentDisplayName.Location = New System.Drawing.Point(157, 409)
        Me.TextBoxDepartmentDisplayName.Name = "TextBoxDepartmentDisplayName"
        Me.TextBoxDepartmentDisplayName.Size = New System.Drawing.Size(302, 20)
        Me.TextBoxDepartmentDisplayName.TabIndex = 420
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 413)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 13)
        Me.Label7.TabIndex = 419
        Me.Label7.Text = "Class Display Name"
        '
        'TextBoxDescription
        '
        Me.TextBoxDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxDescription.Location = New System.Drawing.Point(157, 431)
        Me.TextBoxDescription.Name = "TextBoxDescription"
        Me.TextBoxDescription.Size = New System.Drawing.Size(492, 20)
        Me.TextBoxDescription.TabIndex = 418
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 435)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(116, 13)
        Me.Label6.TabIndex = 417
        Me.Label6.Text = "Description Description"
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.Location = New System.Drawing.Point(3, 463)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(653, 2)
        Me.Label27.TabIndex = 416
        '
        'DataGridViewSchoolDepartments
        '
        Me.DataGridViewSchoolDepartments.AllowUserToAddRows = False
        Me.DataGridViewSchoolDepartments.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewSchoolDepartments.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewSchoolDepartments.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SchoolAcademicClassWithSection, Me.DepartmentName, Me.DepartmentDisplayName, Me.DepartmentDescription})
        Me.DataGridViewSchoolDepartments.Location = New System.Drawing.Point(3, 3)
        Me.DataGridViewSchoolDepartments.Name = "DataGridViewSchoolDepartments"
        Me.DataGridViewSchoolDepartments.Size = New System.Drawing.Size(646, 344)
        Me.DataGridViewSchoolDepartments.TabIndex = 415
        '
        'SchoolAcademicClassWithSection
        '
        Me.SchoolAcademicClassWithSection.HeaderText = "Academic Class With Section"
        Me.SchoolAcademicClassWithSection.Name = "SchoolAcademicClassWithSection"
        Me.SchoolAcademicClassWithSection.Width = 200
        '
        'DepartmentName
        '
        Me.DepartmentName.HeaderText = "Department Name"
        Me.DepartmentName.Name = "DepartmentName"
        Me.DepartmentName.Width = 200
        '
        'DepartmentDisplayName
        '
        Me.DepartmentDisplayName.HeaderText = "Class Display Name"
        Me.DepartmentDisplayName.Name = "DepartmentDisplayName"
        Me.DepartmentDisplayName.Width = 200
        '
        'DepartmentDescription
        '
        Me.DepartmentDescription.HeaderText = "Description"
        Me.DepartmentDescription.Name = "DepartmentDescription"
        Me.DepartmentDescription.Width = 200
        '
        'btnSaveDepartment
        '
        Me.btnSaveDepartment.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSaveDepartment.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveDepartment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveDepartment.Location = New System.Drawing.Point(512, 470)
        Me.btnSaveDepartment.Name = "btnSaveDepartment"
        Me.btnSaveDepartment.Size = New System.Drawing.Size(137, 29)
        Me.btnSaveDepartment.TabIndex = 414
        Me.btnSaveDepartment.Text = "&Save"
        Me.btnSaveDepartment.UseVisualStyleBackColor = True
        '
        'TextBoxDepartmentName
        '
        Me.TextBoxDepartmentName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxDepartmentName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxDepartmentName.Location = New System.Drawing.Point(157, 386)
        Me.TextBoxDepartmentName.MaxLength = 20
        Me.TextBoxDepartmentName.Name = "TextBoxDepartmentName"
        Me.TextBoxDepartmentName.Size = New System.Drawing.Size(302, 20)
        Me.TextBoxDepartmentName.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 390)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Department Name"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TextBoxMinimumValue)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.TextBoxMaximumValue)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.DataGridViewSchoolGradingRule)
        Me.TabPage3.Controls.Add(Me.ButtonGradingRule)
        Me.TabPage3.Controls.Add(Me.TextBoxGradeLetter)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(659, 505)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Grading Rule"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TextBoxMinimumValue
        '
        Me.TextBoxMinimumValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxMinimumValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxMinimumValue.Location = New System.Drawing.Point(142, 398)
        Me.TextBoxMinimumValue.Name = "TextBoxMinimumValue"
        Me.TextBoxMinimumValue.Size = New System.Drawing.Size(55, 20)
        Me.TextBoxMinimumValue.TabIndex = 429
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 401)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 13)
        Me.Label8.TabIndex = 428
        Me.Label8.Text = "Minimum Value"
        '
        'TextBoxMaximumValue
        '
        Me.TextBoxMaximumValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxMaximumValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxMaximumValue.Location = New System.Drawing.Point(142, 424)
        Me.TextBoxMaximumValue.Name = "TextBoxMaximumValue"
        Me.TextBoxMaximumValue.Size = New System.Drawing.Size(55, 20)
        Me.TextBoxMaximumValue.TabIndex = 427
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 427)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(81, 13)
        Me.Label9.TabIndex = 426
        Me.Label9.Text = "Maximum Value"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Location = New System.Drawing.Point(3, 464)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(653, 2)
        Me.Label10.TabIndex = 425
        '
        'DataGridViewSchoolGradingRule
        '
        Me.DataGridViewSchoolGradingRule.AllowUserToAddRows = False
        Me.DataGridViewSchoolGradingRule.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewSchoolGradingRule.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewSchoolGradingRule.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GradeLetter, Me.MinimumValue, Me.MaximumValue})
        Me.DataGridViewSchoolGradingRule.Location = New System.Drawing.Point(3, 4)
        Me.DataGridViewSchoolGradingRule.Name = "DataGridViewSchoolGradingRule"
        Me.DataGridViewSchoolGradingRule.Size = New System.Drawing.Size(646, 357)
        Me.DataGridViewSchoolGradingRule.TabIndex = 424
        '
        'GradeLetter
        '
        Me.GradeLetter.HeaderText = "Grade Letter"
        Me.GradeLetter.Name = "GradeLetter"
        Me.GradeLetter.Width = 200
        '
        'MinimumValue
        '
        Me.MinimumValue.HeaderText = "Minimum Value"
        Me.MinimumValue.Name = "MinimumValue"
        Me.MinimumValue.Width = 200
        '
        'MaximumValue
        '
        Me.MaximumValue.HeaderText = "Maximum Value"
        Me.MaximumValue.Name = "MaximumValue"
        Me.MaximumValue.Width = 200
        '
        'ButtonGradingRule
        '
        Me.ButtonGradingRule.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonGradingRule.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonGradingRule.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonGradingRule.Location = New System.Drawing.Point(512, 471)
        Me.ButtonGradingRule.Name = "ButtonGradingRule"
        Me.ButtonGradingRule.Size = New System.Drawing.Size(137, 29)
        Me.ButtonGradingRule.TabIndex = 423
        Me.ButtonGradingRule.Text = "&Save"
        Me.ButtonGradingRule.UseVisualStyleBackColor = True
        '
        'TextBoxGradeLetter
        '
        Me.TextBoxGradeLetter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxGradeLetter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxGradeLetter.Location = New System.Drawing.Point(142, 372)
        Me.TextBoxGradeLetter.MaxLength = 20
        Me.TextBoxGradeLetter.Name = "TextBoxGradeLetter"
        Me.TextBoxGradeLetter.Size = New System.Drawing.Size(55, 20)
        Me.TextBoxGradeLetter.TabIndex = 422
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 375)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(66, 13)
        Me.Label11.TabIndex = 421
        Me.Label11.Text = "Grade Letter"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label12)
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Controls.Add(Me.Label33)
        Me.TabPage4.Controls.Add(Me.TextBoxTotalMarks)
        Me.TabPage4.Controls.Add(Me.Label32)
        Me.TabPage4.Controls.Add(Me.Label31)
        Me.TabPage4.Controls.Add(Me.ButtonMarksDistributionSave)
        Me.TabPage4.Controls.Add(Me.ComboBoxTotalExam)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(659, 505)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Marks Distribution"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(13, 14)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 13)
        Me.Label12.TabIndex = 471
        Me.Label12.Text = "Total Exam"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LabelExam1Title)
        Me.GroupBox1.Controls.Add(Me.LabelExam2Title)
        Me.GroupBox1.Controls.Add(Me.TextBoxExam2Title)
        Me.GroupBox1.Controls.Add(Me.TextBoxExam1Title)
        Me.GroupBox1.Controls.Add(Me.LabelExam4Title)
        Me.GroupBox1.Controls.Add(Me.TextBoxExam4Title)
        Me.GroupBox1.Controls.Add(Me.LabelExamMarks7)
        Me.GroupBox1.Controls.Add(Me.LabelExam3Title)
        Me.GroupBox1.Controls.Add(Me.LabelExamMarks8)
        Me.GroupBox1.Controls.Add(Me.TextBoxExam3Title)
        Me.GroupBox1.Controls.Add(Me.LabelExamMarks5)
        Me.GroupBox1.Controls.Add(Me.LabelExam6Title)
        Me.GroupBox1.Controls.Add(Me.LabelExamMarks6)
        Me.GroupBox1.Controls.Add(Me.TextBoxExam6Title)
        Me.GroupBox1.Controls.Add(Me.LabelExamMarks3)
        Me.GroupBox1.Controls.Add(Me.LabelExam5Title)
        Me.GroupBox1.Controls.Add(Me.LabelExamMarks4)
        Me.GroupBox1.Controls.Add(Me.TextBoxExam5Title)
        Me.GroupBox1.Controls.Add(Me.LabelExamMarks1)
        Me.GroupBox1.Controls.Add(Me.LabelExam8Title)
        Me.GroupBox1.Controls.Add(Me.LabelExamMarks2)
        Me.GroupBox1.Controls.Add(Me.TextBoxExam8Title)
        Me.GroupBox1.Controls.Add(Me.TextBoxExam7Marks)
        Me.GroupBox1.Controls.Add(Me.LabelExam7Title)
        Me.GroupBox1.Controls.Add(Me.TextBoxExam8Marks)
        Me.GroupBox1.Controls.Add(Me.TextBoxExam7Title)
        Me.GroupBox1.Controls.Add(Me.TextBoxExam5Marks)
        Me.GroupBox1.Controls.Add(Me.TextBoxExam2Marks)
        Me.GroupBox1.Controls.Add(Me.TextBoxExam6Marks)
        Me.GroupBox1.Controls.Add(Me.TextBoxExam1Marks)
        Me.GroupBox1.Controls.Add(Me.TextBoxExam3Marks)
        Me.GroupBox1.Controls.Add(Me.TextBoxExam4Marks)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(364, 237)
        Me.GroupBox1.TabIndex = 470
        Me.GroupBox1.TabStop = False
        '
        'LabelExam1Title
        '
        Me.LabelExam1Title.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelExam1Title.AutoSize = True
        Me.LabelExam1Title.Location = New System.Drawing.Point(6, 25)
        Me.LabelExam1Title.Name = "LabelExam1Title"
        Me.LabelExam1Title.Size = New System.Drawing.Size(65, 13)
        Me.LabelExam1Title.TabIndex = 434
        Me.LabelExam1Title.Tag = "1"
        Me.LabelExam1Title.Text = "Exam 1 Title"
        '
        'LabelExam2Title
        '
        Me.LabelExam2Title.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelExam2Title.AutoSize = True
        Me.LabelExam2Title.Location = New System.Drawing.Point(6, 51)
        Me.LabelExam2Title.Name = "LabelExam2Title"
        Me.LabelExam2Title.Size = New System.Drawing.Size(65, 13)
        Me.LabelExam2Title.TabIndex = 432
        Me.LabelExam2Title.Tag = "2"
        Me.LabelExam2Title.Text = "Exam 2 Title"
        '
        'TextBoxExam2Title
        '
        Me.TextBoxExam2Title.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxExam2Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxExam2Title.Location = New System.Drawing.Point(86, 47)
        Me.TextBoxExam2Title.Name = "TextBoxExam2Title"
        Me.TextBoxExam2Title.Size = New System.Drawing.Size(158, 20)
        Me.TextBoxExam2Title.TabIndex = 433
        Me.TextBoxExam2Title.Tag = "2"
        '
        'TextBoxExam1Title
        '
        Me.TextBoxExam1Title.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxExam1Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxExam1Title.Location = New System.Drawing.Point(86, 21)
        Me.TextBoxExam1Title.Name = "TextBoxExam1Title"
        Me.TextBoxExam1Title.Size = New System.Drawing.Size(158, 20)
        Me.TextBoxExam1Title.TabIndex = 435
        Me.TextBoxExam1Title.Tag = "1"
        '
        'LabelExam4Title
        '
        Me.LabelExam4Title.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelExam4Title.AutoSize = True
        Me.LabelExam4Title.Location = New System.Drawing.Point(6, 103)
        Me.LabelExam4Title.Name = "LabelExam4Title"
        Me.LabelExam4Title.Size = New System.Drawing.Size(65, 13)
        Me.LabelExam4Title.TabIndex = 436
        Me.LabelExam4Title.Tag = "4"
        Me.LabelExam4Title.Text = "Exam 4 Title"
        '
        'TextBoxExam4Title
        '
        Me.TextBoxExam4Title.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxExam4Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxExam4Title.Location = New System.Drawing.Point(86, 99)
        Me.TextBoxExam4Title.Name = "TextBoxExam4Title"
        Me.TextBoxExam4Title.Size = New System.Drawing.Size(158, 20)
        Me.TextBoxExam4Title.TabIndex = 437
        Me.TextBoxExam4Title.Tag = "4"
        '
        'LabelExamMarks7
        '
        Me.LabelExamMarks7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelExamMarks7.AutoSize = True
        Me.LabelExamMarks7.Location = New System.Drawing.Point(250, 181)
        Me.LabelExamMarks7.Name = "LabelExamMarks7"
        Me.LabelExamMarks7.Size = New System.Drawing.Size(36, 13)
        Me.LabelExamMarks7.TabIndex = 464
        Me.LabelExamMarks7.Tag = "7"
        Me.LabelExamMarks7.Text = "Marks"
        '
        'LabelExam3Title
        '
        Me.LabelExam3Title.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelExam3Title.AutoSize = True
        Me.LabelExam3Title.Location = New System.Drawing.Point(6, 77)
        Me.LabelExam3Title.Name = "LabelExam3Title"
        Me.LabelExam3Title.Size = New System.Drawing.Size(65, 13)
        Me.LabelExam3Title.TabIndex = 438
        Me.LabelExam3Title.Tag = "3"
        Me.LabelExam3Title.Text = "Exam 3 Title"
        '
        'LabelExamMarks8
        '
        Me.LabelExamMarks8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelExamMarks8.AutoSize = True
        Me.LabelExamMarks8.Location = New System.Drawing.Point(250, 207)
        Me.LabelExamMarks8.Name = "LabelExamMarks8"
        Me.LabelExamMarks8.Size = New System.Drawing.Size(36, 13)
        Me.LabelExamMarks8.TabIndex = 463
        Me.LabelExamMarks8.Tag = "8"
        Me.LabelExamMarks8.Text = "Marks"
        '
        'TextBoxExam3Title
        '
        Me.TextBoxExam3Title.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxExam3Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxExam3Title.Location = New System.Drawing.Point(86, 73)
        Me.TextBoxExam3Title.Name = "TextBoxExam3Title"
        Me.TextBoxExam3Title.Size = New System.Drawing.Size(158, 20)
        Me.TextBoxExam3Title.TabIndex = 439
        Me.TextBoxExam3Title.Tag = "3"
        '
        'LabelExamMarks5
        '
        Me.LabelExamMarks5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelExamMarks5.AutoSize = True
        Me.LabelExamMarks5.Location = New System.Drawing.Point(250, 129)
        Me.LabelExamMarks5.Name = "LabelExamMarks5"
        Me.LabelExamMarks5.Size = New System.Drawing.Size(36, 13)
        Me.LabelExamMarks5.TabIndex = 462
        Me.LabelExamMarks5.Tag = "5"
        Me.LabelExamMarks5.Text = "Marks"
        '
        'LabelExam6Title
        '
        Me.LabelExam6Title.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelExam6Title.AutoSize = True
        Me.LabelExam6Title.Location = New System.Drawing.Point(6, 155)
        Me.LabelExam6Title.Name = "LabelExam6Title"
        Me.LabelExam6Title.Size = New System.Drawing.Size(65, 13)
        Me.LabelExam6Title.TabIndex = 440
        Me.LabelExam6Title.Tag = "6"
        Me.LabelExam6Title.Text = "Exam 6 Title"
        '
        'LabelExamMarks6
        '
        Me.LabelExamMarks6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelExamMarks6.AutoSize = True
        Me.LabelExamMarks6.Location = New System.Drawing.Point(250, 155)
        Me.LabelExamMarks6.Name = "LabelExamMarks6"
        Me.LabelExamMarks6.Size = New System.Drawing.Size(36, 13)
        Me.LabelExamMarks6.TabIndex = 461
        Me.LabelExamMarks6.Tag = "6"
        Me.LabelExamMarks6.Text = "Marks"
        '
        'TextBoxExam6Title
        '
        Me.TextBoxExam6Title.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxExam6Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxExam6Title.Location = New System.Drawing.Point(86, 151)
        Me.TextBoxExam6Title.Name = "TextBoxExam6Title"
        Me.TextBoxExam6Title.Size = New System.Drawing.Size(158, 20)
        Me.TextBoxExam6Title.TabIndex = 441
        Me.TextBoxExam6Title.Tag = "6"
        '
        'LabelExamMarks3
        '
        Me.LabelExamMarks3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelExamMarks3.AutoSize = True
        Me.LabelExamMarks3.Location = New System.Drawing.Point(250, 77)
        Me.LabelExamMarks3.Name = "LabelExamMarks3"
        Me.LabelExamMarks3.Size = New System.Drawing.Size(36, 13)
        Me.LabelExamMarks3.TabIndex = 460
        Me.LabelExamMarks3.Tag = "3"
        Me.LabelExamMarks3.Text = "Marks"
        '
        'LabelExam5Title
        '
        Me.LabelExam5Title.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelExam5Title.AutoSize = True
        Me.LabelExam5Title.Location = New System.Drawing.Point(6, 129)
        Me.LabelExam5Title.Name = "LabelExam5Title"
        Me.LabelExam5Title.Size = New System.Drawing.Size(65, 13)
        Me.LabelExam5Title.TabIndex = 442
        Me.LabelExam5Title.Tag = "5"
        Me.LabelExam5Title.Text = "Exam 5 Title"
        '
        'LabelExamMarks4
        '
        Me.LabelExamMarks4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelExamMarks4.AutoSize = True
        Me.LabelExamMarks4.Location = New System.Drawing.Point(250, 103)
        Me.LabelExamMarks4.Name = "LabelExamMarks4"
        Me.LabelExamMarks4.Size = New System.Drawing.Size(36, 13)
        Me.LabelExamMarks4.TabIndex = 459
        Me.LabelExamMarks4.Tag = "4"
        Me.LabelExamMarks4.Text = "Marks"
        '
        'TextBoxExam5Title
        '
        Me.TextBoxExam5Title.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxExam5Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxExam5Title.Location = New System.Drawing.Point(86, 125)
        Me.TextBoxExam5Title.Name = "TextBoxExam5Title"
        Me.TextBoxExam5Title.Size = New System.Drawing.Size(158, 20)
        Me.TextBoxExam5Title.TabIndex = 443
        Me.TextBoxExam5Title.Tag = "5"
        '
        'LabelExamMarks1
        '
        Me.LabelExamMarks1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelExamMarks1.AutoSize = True
        Me.LabelExamMarks1.Location = New System.Drawing.Point(250, 25)
        Me.LabelExamMarks1.Name = "LabelExamMarks1"
        Me.LabelExamMarks1.Size = New System.Drawing.Size(36, 13)
        Me.LabelExamMarks1.TabIndex = 458
        Me.LabelExamMarks1.Tag = "1"
        Me.LabelExamMarks1.Text = "Marks"
        '
        'LabelExam8Title
        '
        Me.LabelExam8Title.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelExam8Title.AutoSize = True
        Me.LabelExam8Title.Location = New System.Drawing.Point(6, 207)
        Me.LabelExam8Title.Name = "LabelExam8Title"
        Me.LabelExam8Title.Size = New System.Drawing.Size(65, 13)
        Me.LabelExam8Title.TabIndex = 444
        Me.LabelExam8Title.Tag = "8"
        Me.LabelExam8Title.Text = "Exam 8 Title"
        '
        'LabelExamMarks2
        '
        Me.LabelExamMarks2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelExamMarks2.AutoSize = True
        Me.LabelExamMarks2.Location = New System.Drawing.Point(250, 51)
        Me.LabelExamMarks2.Name = "LabelExamMarks2"
        Me.LabelExamMarks2.Size = New System.Drawing.Size(36, 13)
        Me.LabelExamMarks2.TabIndex = 457
        Me.LabelExamMarks2.Tag = "2"
        Me.LabelExamMarks2.Text = "Marks"
        '
        'TextBoxExam8Title
        '
        Me.TextBoxExam8Title.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxExam8Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxExam8Title.Location = New System.Drawing.Point(86, 203)
        Me.TextBoxExam8Title.Name = "TextBoxExam8Title"
        Me.TextBoxExam8Title.Size = New System.Drawing.Size(158, 20)
        Me.TextBoxExam8Title.TabIndex = 445
        Me.TextBoxExam8Title.Tag = "8"
        '
        'TextBoxExam7Marks
        '
        Me.TextBoxExam7Marks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxExam7Marks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxExam7Marks.Location = New System.Drawing.Point(294, 177)
        Me.TextBoxExam7Marks.Name = "TextBoxExam7Marks"
        Me.TextBoxExam7Marks.Size = New System.Drawing.Size(55, 20)
        Me.TextBoxExam7Marks.TabIndex = 456
        Me.TextBoxExam7Marks.Tag = "7"
        '
        'LabelExam7Title
        '
        Me.LabelExam7Title.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelExam7Title.AutoSize = True
        Me.LabelExam7Title.Location = New System.Drawing.Point(6, 181)
        Me.LabelExam7Title.Name = "LabelExam7Title"
        Me.LabelExam7Title.Size = New System.Drawing.Size(65, 13)
        Me.LabelExam7Title.TabIndex = 446
        Me.LabelExam7Title.Tag = "7"
        Me.LabelExam7Title.Text = "Exam 7 Title"
        '
        'TextBoxExam8Marks
        '
        Me.TextBoxExam8Marks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxExam8Marks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxExam8Marks.Location = New System.Drawing.Point(294, 203)
        Me.TextBoxExam8Marks.Name = "TextBoxExam8Marks"
        Me.TextBoxExam8Marks.Size = New System.Drawing.Size(55, 20)
        Me.TextBoxExam8Marks.TabIndex = 455
        Me.TextBoxExam8Marks.Tag = "8"
        '
        'TextBoxExam7Title
        '
        Me.TextBoxExam7Title.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxExam7Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxExam7Title.Location = New System.Drawing.Point(86, 177)
        Me.TextBoxExam7Title.Name = "TextBoxExam7Title"
        Me.TextBoxExam7Title.Size = New System.Drawing.Size(158, 20)
        Me.TextBoxExam7Title.TabIndex = 447
        Me.TextBoxExam7Title.Tag = "7"
        '
        'TextBoxExam5Marks
        '
        Me.TextBoxExam5Marks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxExam5Marks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxExam5Marks.Location = New System.Drawing.Point(294, 125)
        Me.TextBoxExam5Marks.Name = "TextBoxExam5Marks"
        Me.TextBoxExam5Marks.Size = New System.Drawing.Size(55, 20)
        Me.TextBoxExam5Marks.TabIndex = 454
        Me.TextBoxExam5Marks.Tag = "5"
        '
        'TextBoxExam2Marks
        '
        Me.TextBoxExam2Marks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxExam2Marks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxExam2Marks.Location = New System.Drawing.Point(294, 47)
        Me.TextBoxExam2Marks.Name = "TextBoxExam2Marks"
        Me.TextBoxExam2Marks.Size = New System.Drawing.Size(55, 20)
        Me.TextBoxExam2Marks.TabIndex = 449
        Me.TextBoxExam2Marks.Tag = "2"
        '
        'TextBoxExam6Marks
        '
        Me.TextBoxExam6Marks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxExam6Marks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxExam6Marks.Location = New System.Drawing.Point(294, 151)
        Me.TextBoxExam6Marks.Name = "TextBoxExam6Marks"
        Me.TextBoxExam6Marks.Size = New System.Drawing.Size(55, 20)
        Me.TextBoxExam6Marks.TabIndex = 453
        Me.TextBoxExam6Marks.Tag = "6"
        '
        'TextBoxExam1Marks
        '
        Me.TextBoxExam1Marks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxExam1Marks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxExam1Marks.Location = New System.Drawing.Point(294, 21)
        Me.TextBoxExam1Marks.Name = "TextBoxExam1Marks"
        Me.TextBoxExam1Marks.Size = New System.Drawing.Size(55, 20)
        Me.TextBoxExam1Marks.TabIndex = 450
        Me.TextBoxExam1Marks.Tag = "1"
        '
        'TextBoxExam3Marks
        '
        Me.TextBoxExam3Marks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxExam3Marks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxExam3Marks.Location = New System.Drawing.Point(294, 73)
        Me.TextBoxExam3Marks.Name = "TextBoxExam3Marks"
        Me.TextBoxExam3Marks.Size = New System.Drawing.Size(55, 20)
        Me.TextBoxExam3Marks.TabIndex = 452
        Me.TextBoxExam3Marks.Tag = "3"
        '
        'TextBoxExam4Marks
        '
        Me.TextBoxExam4Marks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxExam4Marks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxExam4Marks.Location = New System.Drawing.Point(294, 99)
        Me.TextBoxExam4Marks.Name = "TextBoxExam4Marks"
        Me.TextBoxExam4Marks.Size = New System.Drawing.Size(55, 20)
        Me.TextBoxExam4Marks.TabIndex = 451
        Me.TextBoxExam4Marks.Tag = "4"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(228, 284)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(63, 13)
        Me.Label33.TabIndex = 469
        Me.Label33.Text = "Total Marks"
        '
        'TextBoxTotalMarks
        '
        Me.TextBoxTotalMarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTotalMarks.Enabled = False
        Me.TextBoxTotalMarks.Location = New System.Drawing.Point(300, 281)
        Me.TextBoxTotalMarks.Name = "TextBoxTotalMarks"
        Me.TextBoxTotalMarks.Size = New System.Drawing.Size(55, 20)
        Me.TextBoxTotalMarks.TabIndex = 468
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label32.Location = New System.Drawing.Point(3, 272)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(653, 2)
        Me.Label32.TabIndex = 467
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label31.Location = New System.Drawing.Point(3, 461)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(653, 2)
        Me.Label31.TabIndex = 466
        '
        'ButtonMarksDistributionSave
        '
        Me.ButtonMarksDistributionSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonMarksDistributionSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonMarksDistributionSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMarksDistributionSave.Location = New System.Drawing.Point(512, 468)
        Me.ButtonMarksDistributionSave.Name = "ButtonMarksDistributionSave"
        Me.ButtonMarksDistributionSave.Size = New System.Drawing.Size(137, 29)
        Me.ButtonMarksDistributionSave.TabIndex = 465
        Me.ButtonMarksDistributionSave.Text = "&Save"
        Me.ButtonMarksDistributionSave.UseVisualStyleBackColor = True
        '
        'ComboBoxTotalExam
        '
        Me.ComboBoxTotalExam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTotalExam.FormattingEnabled = True
        Me.ComboBoxTotalExam.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxTotalExam.Location = New System.Drawing.Point(92, 11)
        Me.ComboBoxTotalExam.Name = "ComboBoxTotalExam"
        Me.ComboBoxTotalExam.Size = New System.Drawing.Size(55, 21)
        Me.ComboBoxTotalExam.TabIndex = 448
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "School/Faculty Name"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Chairman"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Address"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'SchoolInformation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1108, 534)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBoxSearch)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "SchoolInformation"
        Me.Text = "School/Faculty"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.DataGridViewSchoolDepartments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.DataGridViewSchoolGradingRule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBoxSearch As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxSchoolAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxChairmanName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDepartmentName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnSaveDepartment As System.Windows.Forms.Button
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents TextBoxSchoolName As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextBoxSchoolDisplayName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewSchoolDepartments As System.Windows.Forms.DataGridView
    Friend WithEvents TextBoxDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDepartmentDisplayName As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxMinimumValue As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMaximumValue As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewSchoolGradingRule As System.Windows.Forms.DataGridView
    Friend WithEvents GradeLetter As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MinimumValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaximumValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonGradingRule As System.Windows.Forms.Button
    Friend WithEvents TextBoxGradeLetter As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents LabelExamMarks7 As System.Windows.Forms.Label
    Friend WithEvents LabelExamMarks8 As System.Windows.Forms.Label
    Friend WithEvents LabelExamMarks5 As System.Windows.Forms.Label
    Friend WithEvents LabelExamMarks6 As System.Windows.Forms.Label
    Friend WithEvents LabelExamMarks3 As System.Windows.Forms.Label
    Friend WithEvents LabelExamMarks4 As System.Windows.Forms.Label
    Friend WithEvents LabelExamMarks1 As System.Windows.Forms.Label
    Friend WithEvents LabelExamMarks2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxExam7Marks As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxExam8Marks As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxExam5Marks As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxExam6Marks As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxExam3Marks As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxExam4Marks As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxExam1Marks As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxExam2Marks As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxTotalExam As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxExam7Title As System.Windows.Forms.TextBox
    Friend WithEvents LabelExam7Title As System.Windows.Forms.Label
    Friend WithEvents TextBoxExam8Title As System.Windows.Forms.TextBox
    Friend WithEvents LabelExam8Title As System.Windows.Forms.Label
    Friend WithEvents TextBoxExam5Title As System.Windows.Forms.TextBox
    Friend WithEvents LabelExam5Title As System.Windows.Forms.Label
    Friend WithEvents TextBoxExam6Title As System.Windows.Forms.TextBox
    Friend WithEvents LabelExam6Title As System.Windows.Forms.Label
    Friend WithEvents TextBoxExam3Title As System.Windows.Forms.TextBox
    Friend WithEvents LabelExam3Title As System.Windows.Forms.Label
    Friend WithEvents TextBoxExam4Title As System.Windows.Forms.TextBox
    Friend WithEvents LabelExam4Title As System.Windows.Forms.Label
    Friend WithEvents TextBoxExam1Title As System.Windows.Forms.TextBox
    Friend WithEvents LabelExam1Title As System.Windows.Forms.Label
    Friend WithEvents TextBoxExam2Title As System.Windows.Forms.TextBox
    Friend WithEvents LabelExam2Title As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTotalMarks As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents ButtonMarksDistributionSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents SchoolName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SchoolDisplayName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChairmanName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SchoolAddress As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextboxSchoolAcademicClassWithSection As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents SchoolAcademicClassWithSection As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DepartmentName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DepartmentDisplayName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DepartmentDescription As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
