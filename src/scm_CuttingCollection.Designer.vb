<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class scm_CuttingCollection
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxNote = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonShowCollectionRecords = New System.Windows.Forms.Button()
        Me.DateTimePickerDateTo = New System.Windows.Forms.DateTimePicker()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.DateTimePickerDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.CuttingDistributionID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Note = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonShowCuttingEntry = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBoxCuttingDistributionID = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.TextBoxDistributionID = New System.Windows.Forms.TextBox()
        Me.ButtonDistributionID = New System.Windows.Forms.Button()
        Me.TextBoxEmployeeName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxEmployeeID = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ButtonStatus = New System.Windows.Forms.Button()
        Me.dgvStyleNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BuyerProposedDeliveryDate = New AlnoLia.CalendarColumn()
        Me.StyleQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StyleQtyReceive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvWorkType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvWorkBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvInstrumentUsed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvChallanNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Thikness = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemGrade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DistributionDate = New AlnoLia.CalendarColumn()
        Me.ItemDistributionQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemReceiveQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemReturnQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemWastageQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemDistributionWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemReceiveWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemReturnWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemWastageWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemDistributionSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemReceiveSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemReturnSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemWastageSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "VAT"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "TotalBill"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "ParcelReceiver"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "ParcelSender"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Discount"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'TextBoxNote
        '
        Me.TextBoxNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNote.Location = New System.Drawing.Point(356, 450)
        Me.TextBoxNote.MaxLength = 30
        Me.TextBoxNote.Multiline = True
        Me.TextBoxNote.Name = "TextBoxNote"
        Me.TextBoxNote.Size = New System.Drawing.Size(233, 39)
        Me.TextBoxNote.TabIndex = 1000
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "NetBill"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "InvoiceNo"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Year"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "CustomerID"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Update On"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "InvoiceTo"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "InvoiceDate"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "CashPayment"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'CalendarColumn1
        '
        Me.CalendarColumn1.HeaderText = "Date"
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalendarColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "EntryOn"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "EntryBy"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Remarks"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "NetAmount"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "VAT"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "TotalAmount"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Period"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Update For"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Update By"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Active"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "FlightNo"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "ChalanIssueAddress"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Sector"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle1.Format = "dd/MM/yyyy HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn10.HeaderText = "EntryOn"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "DueDate"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "EntryBy"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'ButtonShowCollectionRecords
        '
        Me.ButtonShowCollectionRecords.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonShowCollectionRecords.Location = New System.Drawing.Point(45, 76)
        Me.ButtonShowCollectionRecords.Name = "ButtonShowCollectionRecords"
        Me.ButtonShowCollectionRecords.Size = New System.Drawing.Size(193, 29)
        Me.ButtonShowCollectionRecords.TabIndex = 278
        Me.ButtonShowCollectionRecords.Text = "Show Collection Records"
        Me.ButtonShowCollectionRecords.UseVisualStyleBackColor = True
        '
        'DateTimePickerDateTo
        '
        Me.DateTimePickerDateTo.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateTo.Location = New System.Drawing.Point(45, 42)
        Me.DateTimePickerDateTo.Name = "DateTimePickerDateTo"
        Me.DateTimePickerDateTo.Size = New System.Drawing.Size(102, 22)
        Me.DateTimePickerDateTo.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(6, 43)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(25, 16)
        Me.Label18.TabIndex = 238
        Me.Label18.Text = "To"
        '
        'DateTimePickerDateFrom
        '
        Me.DateTimePickerDateFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateFrom.Location = New System.Drawing.Point(45, 14)
        Me.DateTimePickerDateFrom.Name = "DateTimePickerDateFrom"
        Me.DateTimePickerDateFrom.Size = New System.Drawing.Size(102, 22)
        Me.DateTimePickerDateFrom.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(6, 18)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(39, 16)
        Me.Label19.TabIndex = 232
        Me.Label19.Text = "From"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CuttingDistributionID, Me.EntryBy, Me.EntryOn, Me.Note})
        Me.DataGridView2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView2.Location = New System.Drawing.Point(5, 128)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.Size = New System.Drawing.Size(247, 303)
        Me.DataGridView2.TabIndex = 876
        '
        'CuttingDistributionID
        '
        Me.CuttingDistributionID.HeaderText = "Distribution ID"
        Me.CuttingDistributionID.Name = "CuttingDistributionID"
        Me.CuttingDistributionID.ReadOnly = True
        '
        'EntryBy
        '
        Me.EntryBy.HeaderText = "Entry By"
        Me.EntryBy.Name = "EntryBy"
        Me.EntryBy.ReadOnly = True
        '
        'EntryOn
        '
        Me.EntryOn.HeaderText = "EntryOn"
        Me.EntryOn.Name = "EntryOn"
        Me.EntryOn.ReadOnly = True
        '
        'Note
        '
        Me.Note.HeaderText = "Note"
        Me.Note.Name = "Note"
        Me.Note.ReadOnly = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Orange
        Me.GroupBox1.Controls.Add(Me.ButtonShowCollectionRecords)
        Me.GroupBox1.Controls.Add(Me.DateTimePickerDateTo)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.DateTimePickerDateFrom)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(246, 111)
        Me.GroupBox1.TabIndex = 877
        Me.GroupBox1.TabStop = False
        '
        'ButtonShowCuttingEntry
        '
        Me.ButtonShowCuttingEntry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonShowCuttingEntry.Location = New System.Drawing.Point(963, 451)
        Me.ButtonShowCuttingEntry.Name = "ButtonShowCuttingEntry"
        Me.ButtonShowCuttingEntry.Size = New System.Drawing.Size(107, 35)
        Me.ButtonShowCuttingEntry.TabIndex = 995
        Me.ButtonShowCuttingEntry.Text = "Show Collection"
        Me.ButtonShowCuttingEntry.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.Color.Orange
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Controls.Add(Me.DataGridView2)
        Me.GroupBox3.Location = New System.Drawing.Point(818, 1)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(256, 443)
        Me.GroupBox3.TabIndex = 999
        Me.GroupBox3.TabStop = False
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSave.Location = New System.Drawing.Point(614, 450)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(202, 39)
        Me.btnSave.TabIndex = 996
        Me.btnSave.Text = "Save Collection Entry"
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(819, 447)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(21, 16)
        Me.Label25.TabIndex = 1001
        Me.Label25.Text = "ID"
        '
        'TextBoxCuttingDistributionID
        '
        Me.TextBoxCuttingDistributionID.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCuttingDistributionID.Enabled = False
        Me.TextBoxCuttingDistributionID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCuttingDistributionID.Location = New System.Drawing.Point(819, 465)
        Me.TextBoxCuttingDistributionID.Name = "TextBoxCuttingDistributionID"
        Me.TextBoxCuttingDistributionID.Size = New System.Drawing.Size(131, 20)
        Me.TextBoxCuttingDistributionID.TabIndex = 1000
        Me.TextBoxCuttingDistributionID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.SystemColors.Control
        Me.Label40.Location = New System.Drawing.Point(14, 40)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(46, 13)
        Me.Label40.TabIndex = 1010
        Me.Label40.Text = "Date To"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.SystemColors.Control
        Me.Label39.Location = New System.Drawing.Point(14, 19)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(56, 13)
        Me.Label39.TabIndex = 1009
        Me.Label39.Text = "Date From"
        '
        'DTPTo
        '
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(89, 37)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(86, 22)
        Me.DTPTo.TabIndex = 1008
        '
        'DTPFrom
        '
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(89, 13)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(86, 22)
        Me.DTPFrom.TabIndex = 1007
        '
        'TextBoxDistributionID
        '
        Me.TextBoxDistributionID.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxDistributionID.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDistributionID.Location = New System.Drawing.Point(311, 27)
        Me.TextBoxDistributionID.Name = "TextBoxDistributionID"
        Me.TextBoxDistributionID.Size = New System.Drawing.Size(116, 23)
        Me.TextBoxDistributionID.TabIndex = 1006
        '
        'ButtonDistributionID
        '
        Me.ButtonDistributionID.Location = New System.Drawing.Point(189, 26)
        Me.ButtonDistributionID.Name = "ButtonDistributionID"
        Me.ButtonDistributionID.Size = New System.Drawing.Size(116, 26)
        Me.ButtonDistributionID.TabIndex = 1005
        Me.ButtonDistributionID.Text = "Distribution ID"
        Me.ButtonDistributionID.UseVisualStyleBackColor = False
        '
        'TextBoxEmployeeName
        '
        Me.TextBoxEmployeeName.Enabled = False
        Me.TextBoxEmployeeName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxEmployeeName.Location = New System.Drawing.Point(89, 76)
        Me.TextBoxEmployeeName.Name = "TextBoxEmployeeName"
        Me.TextBoxEmployeeName.Size = New System.Drawing.Size(408, 20)
        Me.TextBoxEmployeeName.TabIndex = 1019
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Location = New System.Drawing.Point(14, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 1017
        Me.Label2.Text = "Name:"
        '
        'TextBoxEmployeeID
        '
        Me.TextBoxEmployeeID.Enabled = False
        Me.TextBoxEmployeeID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxEmployeeID.Location = New System.Drawing.Point(549, 76)
        Me.TextBoxEmployeeID.Name = "TextBoxEmployeeID"
        Me.TextBoxEmployeeID.Size = New System.Drawing.Size(78, 20)
        Me.TextBoxEmployeeID.TabIndex = 1016
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Location = New System.Drawing.Point(502, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(21, 13)
        Me.Label1.TabIndex = 1015
        Me.Label1.Text = "ID:"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Location = New System.Drawing.Point(304, 450)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 1022
        Me.Label3.Text = "Note:"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvStyleNo, Me.BuyerProposedDeliveryDate, Me.StyleQty, Me.StyleQtyReceive, Me.dgvWorkType, Me.dgvWorkBy, Me.dgvInstrumentUsed, Me.ItemName, Me.dgvChallanNo, Me.ItemType, Me.ItemUnit, Me.Thikness, Me.ItemGrade, Me.DistributionDate, Me.ItemDistributionQuantity, Me.ItemReceiveQuantity, Me.ItemReturnQuantity, Me.ItemWastageQuantity, Me.ItemDistributionWeight, Me.ItemReceiveWeight, Me.ItemReturnWeight, Me.ItemWastageWeight, Me.ItemDistributionSize, Me.ItemReceiveSize, Me.ItemReturnSize, Me.ItemWastageSize, Me.ItemID})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(12, 129)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 30
        Me.DataGridView1.Size = New System.Drawing.Size(805, 315)
        Me.DataGridView1.TabIndex = 1023
        '
        'ButtonStatus
        '
        Me.ButtonStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonStatus.ForeColor = System.Drawing.Color.Green
        Me.ButtonStatus.Location = New System.Drawing.Point(454, 25)
        Me.ButtonStatus.Name = "ButtonStatus"
        Me.ButtonStatus.Size = New System.Drawing.Size(69, 26)
        Me.ButtonStatus.TabIndex = 1089
        Me.ButtonStatus.Text = "Status"
        Me.ButtonStatus.UseVisualStyleBackColor = False
        '
        'dgvStyleNo
        '
        Me.dgvStyleNo.HeaderText = "StyleNo"
        Me.dgvStyleNo.Name = "dgvStyleNo"
        Me.dgvStyleNo.ReadOnly = True
        '
        'BuyerProposedDeliveryDate
        '
        Me.BuyerProposedDeliveryDate.HeaderText = "BPDDate"
        Me.BuyerProposedDeliveryDate.Name = "BuyerProposedDeliveryDate"
        Me.BuyerProposedDeliveryDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.BuyerProposedDeliveryDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'StyleQty
        '
        Me.StyleQty.HeaderText = "Style Qty"
        Me.StyleQty.Name = "StyleQty"
        Me.StyleQty.ReadOnly = True
        Me.StyleQty.Width = 60
        '
        'StyleQtyReceive
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StyleQtyReceive.DefaultCellStyle = DataGridViewCellStyle4
        Me.StyleQtyReceive.HeaderText = "Style Qty Receive"
        Me.StyleQtyReceive.Name = "StyleQtyReceive"
        Me.StyleQtyReceive.Width = 80
        '
        'dgvWorkType
        '
        Me.dgvWorkType.HeaderText = "Work Type"
        Me.dgvWorkType.Name = "dgvWorkType"
        Me.dgvWorkType.ReadOnly = True
        Me.dgvWorkType.Width = 80
        '
        'dgvWorkBy
        '
        Me.dgvWorkBy.HeaderText = "Work By"
        Me.dgvWorkBy.Name = "dgvWorkBy"
        Me.dgvWorkBy.ReadOnly = True
        Me.dgvWorkBy.Width = 80
        '
        'dgvInstrumentUsed
        '
        Me.dgvInstrumentUsed.HeaderText = "Istrument"
        Me.dgvInstrumentUsed.Name = "dgvInstrumentUsed"
        Me.dgvInstrumentUsed.ReadOnly = True
        Me.dgvInstrumentUsed.Width = 60
        '
        'ItemName
        '
        Me.ItemName.HeaderText = "Item Name"
        Me.ItemName.Name = "ItemName"
        Me.ItemName.ReadOnly = True
        Me.ItemName.Width = 120
        '
        'dgvChallanNo
        '
        Me.dgvChallanNo.HeaderText = "Challan"
        Me.dgvChallanNo.Name = "dgvChallanNo"
        '
        'ItemType
        '
        Me.ItemType.HeaderText = "Item Type"
        Me.ItemType.Name = "ItemType"
        Me.ItemType.ReadOnly = True
        Me.ItemType.Visible = False
        Me.ItemType.Width = 80
        '
        'ItemUnit
        '
        Me.ItemUnit.HeaderText = "Unit"
        Me.ItemUnit.Name = "ItemUnit"
        Me.ItemUnit.ReadOnly = True
        Me.ItemUnit.Width = 60
        '
        'Thikness
        '
        Me.Thikness.HeaderText = "Thikness"
        Me.Thikness.Name = "Thikness"
        Me.Thikness.ReadOnly = True
        Me.Thikness.Width = 80
        '
        'ItemGrade
        '
        Me.ItemGrade.HeaderText = "Grade"
        Me.ItemGrade.Name = "ItemGrade"
        Me.ItemGrade.ReadOnly = True
        Me.ItemGrade.Width = 60
        '
        'DistributionDate
        '
        Me.DistributionDate.HeaderText = "Date"
        Me.DistributionDate.Name = "DistributionDate"
        Me.DistributionDate.Width = 80
        '
        'ItemDistributionQuantity
        '
        Me.ItemDistributionQuantity.HeaderText = "Quantity"
        Me.ItemDistributionQuantity.Name = "ItemDistributionQuantity"
        Me.ItemDistributionQuantity.ReadOnly = True
        Me.ItemDistributionQuantity.Width = 70
        '
        'ItemReceiveQuantity
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ItemReceiveQuantity.DefaultCellStyle = DataGridViewCellStyle5
        Me.ItemReceiveQuantity.HeaderText = "Rec. Qty."
        Me.ItemReceiveQuantity.Name = "ItemReceiveQuantity"
        Me.ItemReceiveQuantity.Width = 70
        '
        'ItemReturnQuantity
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ItemReturnQuantity.DefaultCellStyle = DataGridViewCellStyle6
        Me.ItemReturnQuantity.HeaderText = "Return Qty"
        Me.ItemReturnQuantity.Name = "ItemReturnQuantity"
        Me.ItemReturnQuantity.Width = 70
        '
        'ItemWastageQuantity
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ItemWastageQuantity.DefaultCellStyle = DataGridViewCellStyle7
        Me.ItemWastageQuantity.HeaderText = "Wastage Qty"
        Me.ItemWastageQuantity.Name = "ItemWastageQuantity"
        Me.ItemWastageQuantity.Width = 70
        '
        'ItemDistributionWeight
        '
        Me.ItemDistributionWeight.HeaderText = "Weight"
        Me.ItemDistributionWeight.Name = "ItemDistributionWeight"
        Me.ItemDistributionWeight.ReadOnly = True
        Me.ItemDistributionWeight.Width = 70
        '
        'ItemReceiveWeight
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ItemReceiveWeight.DefaultCellStyle = DataGridViewCellStyle8
        Me.ItemReceiveWeight.HeaderText = "Rec. Wt."
        Me.ItemReceiveWeight.Name = "ItemReceiveWeight"
        Me.ItemReceiveWeight.Width = 70
        '
        'ItemReturnWeight
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ItemReturnWeight.DefaultCellStyle = DataGridViewCellStyle9
        Me.ItemReturnWeight.HeaderText = "Return Wt."
        Me.ItemReturnWeight.Name = "ItemReturnWeight"
        Me.ItemReturnWeight.Width = 70
        '
        'ItemWastageWeight
        '
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ItemWastageWeight.DefaultCellStyle = DataGridViewCellStyle10
        Me.ItemWastageWeight.HeaderText = "Wastage Wt."
        Me.ItemWastageWeight.Name = "ItemWastageWeight"
        Me.ItemWastageWeight.Width = 70
        '
        'ItemDistributionSize
        '
        Me.ItemDistributionSize.HeaderText = "Size"
        Me.ItemDistributionSize.Name = "ItemDistributionSize"
        Me.ItemDistributionSize.Width = 70
        '
        'ItemReceiveSize
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ItemReceiveSize.DefaultCellStyle = DataGridViewCellStyle11
        Me.ItemReceiveSize.HeaderText = "Rec. Size"
        Me.ItemReceiveSize.Name = "ItemReceiveSize"
        Me.ItemReceiveSize.Width = 70
        '
        'ItemReturnSize
        '
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ItemReturnSize.DefaultCellStyle = DataGridViewCellStyle12
        Me.ItemReturnSize.HeaderText = "Return Size"
        Me.ItemReturnSize.Name = "ItemReturnSize"
        Me.ItemReturnSize.Width = 70
        '
        'ItemWastageSize
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ItemWastageSize.DefaultCellStyle = DataGridViewCellStyle2
        Me.ItemWastageSize.HeaderText = "Wastage Size"
        Me.ItemWastageSize.Name = "ItemWastageSize"
        Me.ItemWastageSize.Width = 70
        '
        'ItemID
        '
        Me.ItemID.HeaderText = "ItemID"
        Me.ItemID.Name = "ItemID"
        Me.ItemID.ReadOnly = True
        Me.ItemID.Visible = False
        '
        'scm_CuttingCollection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1074, 495)
        Me.Controls.Add(Me.ButtonStatus)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxNote)
        Me.Controls.Add(Me.TextBoxEmployeeName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxEmployeeID)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.DTPTo)
        Me.Controls.Add(Me.DTPFrom)
        Me.Controls.Add(Me.TextBoxDistributionID)
        Me.Controls.Add(Me.ButtonDistributionID)
        Me.Controls.Add(Me.ButtonShowCuttingEntry)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.TextBoxCuttingDistributionID)
        Me.Name = "scm_CuttingCollection"
        Me.Text = "Cutting Collection"
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CalendarColumn1 As AlnoLia.CalendarColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonShowCollectionRecords As System.Windows.Forms.Button
    Friend WithEvents DateTimePickerDateTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerDateFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonShowCuttingEntry As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCuttingDistributionID As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNote As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents DTPTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBoxDistributionID As System.Windows.Forms.TextBox
    Friend WithEvents ButtonDistributionID As System.Windows.Forms.Button
    Friend WithEvents TextBoxEmployeeName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEmployeeID As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents CuttingDistributionID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EntryBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EntryOn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Note As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonStatus As System.Windows.Forms.Button
    Friend WithEvents dgvStyleNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BuyerProposedDeliveryDate As AlnoLia.CalendarColumn
    Friend WithEvents StyleQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StyleQtyReceive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvWorkType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvWorkBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvInstrumentUsed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvChallanNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Thikness As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemGrade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DistributionDate As AlnoLia.CalendarColumn
    Friend WithEvents ItemDistributionQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemReceiveQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemReturnQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemWastageQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemDistributionWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemReceiveWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemReturnWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemWastageWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemDistributionSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemReceiveSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemReturnSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemWastageSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemID As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
