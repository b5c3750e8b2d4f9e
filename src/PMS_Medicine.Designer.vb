<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PMS_Medicine
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TextBoxDose = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CheckBoxActive = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxType = New System.Windows.Forms.TextBox()
        Me.TextBoxRoute = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Active = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.TextBoxMedicineName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxGuidance = New System.Windows.Forms.TextBox()
        Me.TextBoxDuration = New System.Windows.Forms.TextBox()
        Me.TextBoxCompany = New System.Windows.Forms.TextBox()
        Me.TextBoxGenericName = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxSearchByMedicineName = New System.Windows.Forms.TextBox()
        Me.ButtonSearch = New System.Windows.Forms.Button()
        Me.TextBoxSearchByGenericName = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxSearchByCompany = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ButtonUpdateByGenericName = New System.Windows.Forms.Button()
        Me.DataGridViewTreatments = New System.Windows.Forms.DataGridView()
        Me.ButtonDiagnosis = New System.Windows.Forms.Button()
        Me.ButtonRemoveDiagnosis = New System.Windows.Forms.Button()
        Me.TextBoxTreatment = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.IsSelected = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Treatment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MedicineName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GenericName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MedicineType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dose = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Route = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Guidance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Duration = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Company = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewTreatments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBoxDose
        '
        Me.TextBoxDose.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxDose.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDose.Location = New System.Drawing.Point(121, 78)
        Me.TextBoxDose.MaxLength = 100
        Me.TextBoxDose.Name = "TextBoxDose"
        Me.TextBoxDose.Size = New System.Drawing.Size(194, 23)
        Me.TextBoxDose.TabIndex = 290
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 140)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 17)
        Me.Label3.TabIndex = 288
        Me.Label3.Text = "Guidance"
        '
        'CheckBoxActive
        '
        Me.CheckBoxActive.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxActive.AutoSize = True
        Me.CheckBoxActive.Location = New System.Drawing.Point(465, 467)
        Me.CheckBoxActive.Name = "CheckBoxActive"
        Me.CheckBoxActive.Size = New System.Drawing.Size(56, 17)
        Me.CheckBoxActive.TabIndex = 287
        Me.CheckBoxActive.Text = "Active"
        Me.CheckBoxActive.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 17)
        Me.Label5.TabIndex = 291
        Me.Label5.Text = "Dose"
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(582, 37)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(203, 24)
        Me.Label17.TabIndex = 286
        Me.Label17.Text = "Medicine Name"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label15.Location = New System.Drawing.Point(532, 5)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(3, 497)
        Me.Label15.TabIndex = 284
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label14.Location = New System.Drawing.Point(4, 499)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(528, 3)
        Me.Label14.TabIndex = 283
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 17)
        Me.Label1.TabIndex = 282
        Me.Label1.Text = "Type"
        '
        'TextBoxType
        '
        Me.TextBoxType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxType.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxType.Location = New System.Drawing.Point(121, 49)
        Me.TextBoxType.MaxLength = 100
        Me.TextBoxType.Name = "TextBoxType"
        Me.TextBoxType.Size = New System.Drawing.Size(194, 23)
        Me.TextBoxType.TabIndex = 276
        '
        'TextBoxRoute
        '
        Me.TextBoxRoute.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxRoute.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRoute.Location = New System.Drawing.Point(121, 108)
        Me.TextBoxRoute.MaxLength = 100
        Me.TextBoxRoute.Name = "TextBoxRoute"
        Me.TextBoxRoute.Size = New System.Drawing.Size(194, 23)
        Me.TextBoxRoute.TabIndex = 277
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 110)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 17)
        Me.Label2.TabIndex = 281
        Me.Label2.Text = "Route"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MedicineName, Me.GenericName, Me.MedicineType, Me.Dose, Me.Route, Me.Guidance, Me.Duration, Me.Company, Me.Active})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(540, 91)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(745, 409)
        Me.DataGridView1.TabIndex = 279
        '
        'Active
        '
        Me.Active.HeaderText = "Active"
        Me.Active.Name = "Active"
        Me.Active.ReadOnly = True
        Me.Active.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(105, 17)
        Me.Label8.TabIndex = 280
        Me.Label8.Text = "Medicine Name"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(404, 505)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(125, 34)
        Me.btnSave.TabIndex = 278
        Me.btnSave.Text = "&Save"
        '
        'TextBoxMedicineName
        '
        Me.TextBoxMedicineName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxMedicineName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMedicineName.Location = New System.Drawing.Point(121, 20)
        Me.TextBoxMedicineName.MaxLength = 100
        Me.TextBoxMedicineName.Name = "TextBoxMedicineName"
        Me.TextBoxMedicineName.Size = New System.Drawing.Size(349, 23)
        Me.TextBoxMedicineName.TabIndex = 275
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 170)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 17)
        Me.Label4.TabIndex = 292
        Me.Label4.Text = "Duration"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 203)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 17)
        Me.Label6.TabIndex = 293
        Me.Label6.Text = "Company"
        '
        'TextBoxGuidance
        '
        Me.TextBoxGuidance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxGuidance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxGuidance.Location = New System.Drawing.Point(121, 137)
        Me.TextBoxGuidance.MaxLength = 100
        Me.TextBoxGuidance.Name = "TextBoxGuidance"
        Me.TextBoxGuidance.Size = New System.Drawing.Size(194, 23)
        Me.TextBoxGuidance.TabIndex = 294
        '
        'TextBoxDuration
        '
        Me.TextBoxDuration.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxDuration.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDuration.Location = New System.Drawing.Point(121, 167)
        Me.TextBoxDuration.MaxLength = 100
        Me.TextBoxDuration.Name = "TextBoxDuration"
        Me.TextBoxDuration.Size = New System.Drawing.Size(194, 23)
        Me.TextBoxDuration.TabIndex = 295
        '
        'TextBoxCompany
        '
        Me.TextBoxCompany.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCompany.Location = New System.Drawing.Point(121, 197)
        Me.TextBoxCompany.MaxLength = 100
        Me.TextBoxCompany.Name = "TextBoxCompany"
        Me.TextBoxCompany.Size = New System.Drawing.Size(287, 23)
        Me.TextBoxCompany.TabIndex = 296
        '
        'TextBoxGenericName
        '
        Me.TextBoxGenericName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxGenericName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxGenericName.Location = New System.Drawing.Point(121, 226)
        Me.TextBoxGenericName.MaxLength = 100
        Me.TextBoxGenericName.Name = "TextBoxGenericName"
        Me.TextBoxGenericName.Size = New System.Drawing.Size(287, 23)
        Me.TextBoxGenericName.TabIndex = 298
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 229)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(99, 17)
        Me.Label7.TabIndex = 297
        Me.Label7.Text = "Generic Name"
        '
        'TextBoxSearchByMedicineName
        '
        Me.TextBoxSearchByMedicineName.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBoxSearchByMedicineName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSearchByMedicineName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxSearchByMedicineName.ForeColor = System.Drawing.Color.Black
        Me.TextBoxSearchByMedicineName.Location = New System.Drawing.Point(582, 64)
        Me.TextBoxSearchByMedicineName.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchByMedicineName.Name = "TextBoxSearchByMedicineName"
        Me.TextBoxSearchByMedicineName.Size = New System.Drawing.Size(203, 24)
        Me.TextBoxSearchByMedicineName.TabIndex = 598
        '
        'ButtonSearch
        '
        Me.ButtonSearch.BackgroundImage = My.Resources.Resources.Search
        Me.ButtonSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonSearch.Location = New System.Drawing.Point(1208, 62)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Size = New System.Drawing.Size(32, 27)
        Me.ButtonSearch.TabIndex = 599
        Me.ButtonSearch.UseVisualStyleBackColor = True
        '
        'TextBoxSearchByGenericName
        '
        Me.TextBoxSearchByGenericName.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBoxSearchByGenericName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSearchByGenericName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxSearchByGenericName.ForeColor = System.Drawing.Color.Black
        Me.TextBoxSearchByGenericName.Location = New System.Drawing.Point(791, 64)
        Me.TextBoxSearchByGenericName.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchByGenericName.Name = "TextBoxSearchByGenericName"
        Me.TextBoxSearchByGenericName.Size = New System.Drawing.Size(203, 24)
        Me.TextBoxSearchByGenericName.TabIndex = 601
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(791, 37)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(203, 24)
        Me.Label9.TabIndex = 600
        Me.Label9.Text = "Generic Name"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBoxSearchByCompany
        '
        Me.TextBoxSearchByCompany.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBoxSearchByCompany.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSearchByCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxSearchByCompany.ForeColor = System.Drawing.Color.Black
        Me.TextBoxSearchByCompany.Location = New System.Drawing.Point(1000, 64)
        Me.TextBoxSearchByCompany.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchByCompany.Name = "TextBoxSearchByCompany"
        Me.TextBoxSearchByCompany.Size = New System.Drawing.Size(203, 24)
        Me.TextBoxSearchByCompany.TabIndex = 603
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(1000, 37)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(203, 24)
        Me.Label10.TabIndex = 602
        Me.Label10.Text = "Company"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonUpdateByGenericName
        '
        Me.ButtonUpdateByGenericName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonUpdateByGenericName.Location = New System.Drawing.Point(537, 505)
        Me.ButtonUpdateByGenericName.Name = "ButtonUpdateByGenericName"
        Me.ButtonUpdateByGenericName.Size = New System.Drawing.Size(184, 34)
        Me.ButtonUpdateByGenericName.TabIndex = 604
        Me.ButtonUpdateByGenericName.Text = "&Update by generic name"
        '
        'DataGridViewTreatments
        '
        Me.DataGridViewTreatments.AllowUserToAddRows = False
        Me.DataGridViewTreatments.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewTreatments.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewTreatments.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IsSelected, Me.Treatment})
        Me.DataGridViewTreatments.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewTreatments.Location = New System.Drawing.Point(15, 310)
        Me.DataGridViewTreatments.Name = "DataGridViewTreatments"
        Me.DataGridViewTreatments.RowHeadersVisible = False
        Me.DataGridViewTreatments.Size = New System.Drawing.Size(506, 151)
        Me.DataGridViewTreatments.TabIndex = 605
        '
        'ButtonDiagnosis
        '
        Me.ButtonDiagnosis.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonDiagnosis.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonDiagnosis.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDiagnosis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonDiagnosis.Location = New System.Drawing.Point(473, 282)
        Me.ButtonDiagnosis.Name = "ButtonDiagnosis"
        Me.ButtonDiagnosis.Size = New System.Drawing.Size(25, 22)
        Me.ButtonDiagnosis.TabIndex = 848
        Me.ButtonDiagnosis.Text = "+"
        Me.ButtonDiagnosis.UseVisualStyleBackColor = True
        '
        'ButtonRemoveDiagnosis
        '
        Me.ButtonRemoveDiagnosis.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonRemoveDiagnosis.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonRemoveDiagnosis.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRemoveDiagnosis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonRemoveDiagnosis.Location = New System.Drawing.Point(496, 282)
        Me.ButtonRemoveDiagnosis.Name = "ButtonRemoveDiagnosis"
        Me.ButtonRemoveDiagnosis.Size = New System.Drawing.Size(25, 22)
        Me.ButtonRemoveDiagnosis.TabIndex = 847
        Me.ButtonRemoveDiagnosis.Text = "-"
        Me.ButtonRemoveDiagnosis.UseVisualStyleBackColor = True
        '
        'TextBoxTreatment
        '
        Me.TextBoxTreatment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTreatment.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTreatment.Location = New System.Drawing.Point(183, 281)
        Me.TextBoxTreatment.MaxLength = 100
        Me.TextBoxTreatment.Name = "TextBoxTreatment"
        Me.TextBoxTreatment.Size = New System.Drawing.Size(287, 23)
        Me.TextBoxTreatment.TabIndex = 850
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(105, 284)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 17)
        Me.Label11.TabIndex = 849
        Me.Label11.Text = "Treatment"
        '
        'IsSelected
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.Format = "D"
        DataGridViewCellStyle1.NullValue = False
        Me.IsSelected.DefaultCellStyle = DataGridViewCellStyle1
        Me.IsSelected.HeaderText = ""
        Me.IsSelected.Name = "IsSelected"
        Me.IsSelected.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IsSelected.Width = 30
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Medicine Name"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 200
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Type"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 140
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Dose"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Route"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Guidance"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Duration"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Company"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Generic Name"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Treatments"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Width = 400
        '
        'Treatment
        '
        Me.Treatment.HeaderText = "Treatments"
        Me.Treatment.Name = "Treatment"
        Me.Treatment.ReadOnly = True
        Me.Treatment.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Treatment.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Treatment.Width = 400
        '
        'MedicineName
        '
        Me.MedicineName.HeaderText = "Medicine Name"
        Me.MedicineName.Name = "MedicineName"
        Me.MedicineName.ReadOnly = True
        Me.MedicineName.Width = 200
        '
        'GenericName
        '
        Me.GenericName.HeaderText = "Generic Name"
        Me.GenericName.Name = "GenericName"
        Me.GenericName.ReadOnly = True
        Me.GenericName.Width = 140
        '
        'MedicineType
        '
        Me.MedicineType.HeaderText = "Type"
        Me.MedicineType.Name = "MedicineType"
        Me.MedicineType.ReadOnly = True
        '
        'Dose
        '
        Me.Dose.HeaderText = "Dose"
        Me.Dose.Name = "Dose"
        Me.Dose.ReadOnly = True
        '
        'Route
        '
        Me.Route.HeaderText = "Route"
        Me.Route.Name = "Route"
        Me.Route.ReadOnly = True
        '
        'Guidance
        '
        Me.Guidance.HeaderText = "Guidance"
        Me.Guidance.Name = "Guidance"
        Me.Guidance.ReadOnly = True
        '
        'Duration
        '
        Me.Duration.HeaderText = "Duration"
        Me.Duration.Name = "Duration"
        Me.Duration.ReadOnly = True
        '
        'Company
        '
        Me.Company.HeaderText = "Company"
        Me.Company.Name = "Company"
        Me.Company.ReadOnly = True
        '
        'PMS_Medicine
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1289, 545)
        Me.Controls.Add(Me.TextBoxTreatment)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.ButtonDiagnosis)
        Me.Controls.Add(Me.ButtonRemoveDiagnosis)
        Me.Controls.Add(Me.DataGridViewTreatments)
        Me.Controls.Add(Me.ButtonUpdateByGenericName)
        Me.Controls.Add(Me.TextBoxSearchByCompany)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TextBoxSearchByGenericName)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.ButtonSearch)
        Me.Controls.Add(Me.TextBoxSearchByMedicineName)
        Me.Controls.Add(Me.TextBoxGenericName)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBoxCompany)
        Me.Controls.Add(Me.TextBoxDuration)
        Me.Controls.Add(Me.TextBoxGuidance)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBoxDose)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CheckBoxActive)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxType)
        Me.Controls.Add(Me.TextBoxRoute)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.TextBoxMedicineName)
        Me.Name = "PMS_Medicine"
        Me.Text = "PMS_Medicine"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewTreatments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TextBoxDose As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents CheckBoxActive As CheckBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBoxType As TextBox
    Friend WithEvents TextBoxRoute As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Label8 As Label
    Friend WithEvents btnSave As Button
    Friend WithEvents TextBoxMedicineName As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents TextBoxGuidance As TextBox
    Friend WithEvents TextBoxDuration As TextBox
    Friend WithEvents TextBoxCompany As TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents TextBoxGenericName As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents TextBoxSearchByMedicineName As TextBox
    Friend WithEvents ButtonSearch As Button
    Friend WithEvents TextBoxSearchByGenericName As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents TextBoxSearchByCompany As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents MedicineName As DataGridViewTextBoxColumn
    Friend WithEvents GenericName As DataGridViewTextBoxColumn
    Friend WithEvents MedicineType As DataGridViewTextBoxColumn
    Friend WithEvents Dose As DataGridViewTextBoxColumn
    Friend WithEvents Route As DataGridViewTextBoxColumn
    Friend WithEvents Guidance As DataGridViewTextBoxColumn
    Friend WithEvents Duration As DataGridViewTextBoxColumn
    Friend WithEvents Company As DataGridViewTextBoxColumn
    Friend WithEvents Active As DataGridViewCheckBoxColumn
    Friend WithEvents ButtonUpdateByGenericName As Button
    Friend WithEvents DataGridViewTreatments As DataGridView
    Friend WithEvents ButtonDiagnosis As Button
    Friend WithEvents ButtonRemoveDiagnosis As Button
    Friend WithEvents TextBoxTreatment As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents IsSelected As DataGridViewCheckBoxColumn
    Friend WithEvents Treatment As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
End Class
