<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PatientCaseCollectionForward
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
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonLoadRecord = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        Me.ButtonClearForm = New System.Windows.Forms.Button()
        Me.ComboBoxReceiveFrom = New System.Windows.Forms.ComboBox()
        Me.ComboBoxForwardingTo = New System.Windows.Forms.ComboBox()
        Me.ComboBoxReceiveStatus = New System.Windows.Forms.ComboBox()
        Me.Save = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.CaseNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CaseDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Patients = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiveStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiveDate = New AlnoLia.CalendarColumn()
        Me.ReceiveFrom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiveBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ForwardingTo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ForwardingDate = New AlnoLia.CalendarColumn()
        Me.SendToDocket = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DocketDate = New AlnoLia.CalendarColumn()
        Me.DocketNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ForwardingRemarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBoxSearch.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBoxSearchValue
        '
        Me.TextBoxSearchValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSearchValue.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBoxSearchValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSearchValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxSearchValue.ForeColor = System.Drawing.Color.Black
        Me.TextBoxSearchValue.Location = New System.Drawing.Point(3, 14)
        Me.TextBoxSearchValue.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.TextBoxSearchValue.Size = New System.Drawing.Size(254, 24)
        Me.TextBoxSearchValue.TabIndex = 15
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "JobType"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 150
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 250
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Payment On"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Amount Paid"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 250
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Discount"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "District"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "NID"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'GroupBoxSearch
        '
        Me.GroupBoxSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSearch.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxSearch.Location = New System.Drawing.Point(890, 14)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Size = New System.Drawing.Size(261, 43)
        Me.GroupBoxSearch.TabIndex = 816
        Me.GroupBoxSearch.TabStop = False
        Me.GroupBoxSearch.Text = "Search"
        '
        'ButtonShow
        '
        Me.ButtonShow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonShow.Location = New System.Drawing.Point(178, 17)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Size = New System.Drawing.Size(48, 49)
        Me.ButtonShow.TabIndex = 830
        Me.ButtonShow.Text = "&Show"
        '
        'DTPTo
        '
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(91, 43)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(84, 22)
        Me.DTPTo.TabIndex = 829
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(15, 47)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 16)
        Me.Label12.TabIndex = 828
        Me.Label12.Text = "Date To"
        '
        'DTPFrom
        '
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(91, 17)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(84, 22)
        Me.DTPFrom.TabIndex = 827
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(15, 23)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 16)
        Me.Label13.TabIndex = 826
        Me.Label13.Text = "Date From"
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Entry By"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Remarks"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Entry By"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 250
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Court Details"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 250
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Remarks"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Police Station"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Cabin"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Bed"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Ward"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Address"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Received By"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Entry By"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'ButtonLoadRecord
        '
        Me.ButtonLoadRecord.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonLoadRecord.Location = New System.Drawing.Point(228, 17)
        Me.ButtonLoadRecord.Name = "ButtonLoadRecord"
        Me.ButtonLoadRecord.Size = New System.Drawing.Size(68, 49)
        Me.ButtonLoadRecord.TabIndex = 842
        Me.ButtonLoadRecord.Text = "Load Record"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Save, Me.CaseNo, Me.CaseDate, Me.Patients, Me.ReceiveStatus, Me.ReceiveDate, Me.ReceiveFrom, Me.ReceiveBy, Me.ForwardingTo, Me.ForwardingDate, Me.SendToDocket, Me.DocketDate, Me.DocketNo, Me.ForwardingRemarks})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(1, 71)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(1146, 428)
        Me.DataGridView1.TabIndex = 815
        '
        'CalendarColumn1
        '
        Me.CalendarColumn1.HeaderText = "Payment On"
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.ReadOnly = True
        Me.CalendarColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalendarColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CalendarColumn1.Width = 120
        '
        'ButtonClearForm
        '
        Me.ButtonClearForm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonClearForm.Location = New System.Drawing.Point(836, 17)
        Me.ButtonClearForm.Name = "ButtonClearForm"
        Me.ButtonClearForm.Size = New System.Drawing.Size(48, 49)
        Me.ButtonClearForm.TabIndex = 863
        Me.ButtonClearForm.Text = "&Clear"
        '
        'ComboBoxReceiveFrom
        '
        Me.ComboBoxReceiveFrom.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxReceiveFrom.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxReceiveFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ComboBoxReceiveFrom.FormattingEnabled = True
        Me.ComboBoxReceiveFrom.Location = New System.Drawing.Point(492, 280)
        Me.ComboBoxReceiveFrom.Name = "ComboBoxReceiveFrom"
        Me.ComboBoxReceiveFrom.Size = New System.Drawing.Size(166, 23)
        Me.ComboBoxReceiveFrom.Sorted = True
        Me.ComboBoxReceiveFrom.TabIndex = 864
        Me.ComboBoxReceiveFrom.Visible = False
        '
        'ComboBoxForwardingTo
        '
        Me.ComboBoxForwardingTo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxForwardingTo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxForwardingTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ComboBoxForwardingTo.FormattingEnabled = True
        Me.ComboBoxForwardingTo.Location = New System.Drawing.Point(492, 310)
        Me.ComboBoxForwardingTo.Name = "ComboBoxForwardingTo"
        Me.ComboBoxForwardingTo.Size = New System.Drawing.Size(166, 23)
        Me.ComboBoxForwardingTo.Sorted = True
        Me.ComboBoxForwardingTo.TabIndex = 865
        Me.ComboBoxForwardingTo.Visible = False
        '
        'ComboBoxReceiveStatus
        '
        Me.ComboBoxReceiveStatus.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxReceiveStatus.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxReceiveStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ComboBoxReceiveStatus.FormattingEnabled = True
        Me.ComboBoxReceiveStatus.Items.AddRange(New Object() {"", "Pending", "Received"})
        Me.ComboBoxReceiveStatus.Location = New System.Drawing.Point(492, 250)
        Me.ComboBoxReceiveStatus.Name = "ComboBoxReceiveStatus"
        Me.ComboBoxReceiveStatus.Size = New System.Drawing.Size(166, 23)
        Me.ComboBoxReceiveStatus.Sorted = True
        Me.ComboBoxReceiveStatus.TabIndex = 866
        Me.ComboBoxReceiveStatus.Visible = False
        '
        'Save
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        Me.Save.DefaultCellStyle = DataGridViewCellStyle1
        Me.Save.Frozen = True
        Me.Save.HeaderText = "Save"
        Me.Save.Name = "Save"
        Me.Save.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Save.Text = "Save"
        Me.Save.Width = 60
        '
        'CaseNo
        '
        Me.CaseNo.Frozen = True
        Me.CaseNo.HeaderText = "Case No"
        Me.CaseNo.Name = "CaseNo"
        Me.CaseNo.ReadOnly = True
        '
        'CaseDate
        '
        Me.CaseDate.HeaderText = "Case Date"
        Me.CaseDate.Name = "CaseDate"
        Me.CaseDate.ReadOnly = True
        Me.CaseDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Patients
        '
        Me.Patients.HeaderText = "Patients"
        Me.Patients.Name = "Patients"
        Me.Patients.ReadOnly = True
        Me.Patients.Width = 150
        '
        'ReceiveStatus
        '
        Me.ReceiveStatus.HeaderText = "Receive Status"
        Me.ReceiveStatus.Name = "ReceiveStatus"
        Me.ReceiveStatus.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ReceiveStatus.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ReceiveStatus.Width = 80
        '
        'ReceiveDate
        '
        Me.ReceiveDate.HeaderText = "ReceiveDate"
        Me.ReceiveDate.Name = "ReceiveDate"
        Me.ReceiveDate.Width = 80
        '
        'ReceiveFrom
        '
        Me.ReceiveFrom.HeaderText = "ReceiveFrom"
        Me.ReceiveFrom.Name = "ReceiveFrom"
        Me.ReceiveFrom.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ReceiveFrom.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ReceiveFrom.Width = 200
        '
        'ReceiveBy
        '
        Me.ReceiveBy.HeaderText = "Receive By"
        Me.ReceiveBy.Name = "ReceiveBy"
        '
        'ForwardingTo
        '
        Me.ForwardingTo.HeaderText = "ForwardingTo"
        Me.ForwardingTo.Name = "ForwardingTo"
        Me.ForwardingTo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ForwardingTo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ForwardingTo.Width = 200
        '
        'ForwardingDate
        '
        Me.ForwardingDate.HeaderText = "ForwardingDate"
        Me.ForwardingDate.Name = "ForwardingDate"
        '
        'SendToDocket
        '
        Me.SendToDocket.HeaderText = "Send To Docket"
        Me.SendToDocket.Items.AddRange(New Object() {"", "NORLELOR Docket"})
        Me.SendToDocket.Name = "SendToDocket"
        '
        'DocketDate
        '
        Me.DocketDate.HeaderText = "Docket Date"
        Me.DocketDate.Name = "DocketDate"
        '
        'DocketNo
        '
        Me.DocketNo.HeaderText = "DocketNo"
        Me.DocketNo.Name = "DocketNo"
        '
        'ForwardingRemarks
        '
        Me.ForwardingRemarks.HeaderText = "Remarks"
        Me.ForwardingRemarks.Name = "ForwardingRemarks"
        '
        'PatientCaseCollectionForward
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1150, 584)
        Me.Controls.Add(Me.ComboBoxReceiveStatus)
        Me.Controls.Add(Me.ComboBoxForwardingTo)
        Me.Controls.Add(Me.ComboBoxReceiveFrom)
        Me.Controls.Add(Me.ButtonClearForm)
        Me.Controls.Add(Me.GroupBoxSearch)
        Me.Controls.Add(Me.ButtonShow)
        Me.Controls.Add(Me.DTPTo)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.DTPFrom)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.ButtonLoadRecord)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "PatientCaseCollectionForward"
        Me.Text = "PatientCaseCollectionForward"
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBoxSearch As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonShow As System.Windows.Forms.Button
    Friend WithEvents DTPTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents DTPFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonLoadRecord As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents CalendarColumn1 As AlnoLia.CalendarColumn
    Friend WithEvents ButtonClearForm As System.Windows.Forms.Button
    Friend WithEvents ComboBoxReceiveFrom As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxForwardingTo As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxReceiveStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Save As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents CaseNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CaseDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Patients As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReceiveStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReceiveDate As AlnoLia.CalendarColumn
    Friend WithEvents ReceiveFrom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReceiveBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ForwardingTo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ForwardingDate As AlnoLia.CalendarColumn
    Friend WithEvents SendToDocket As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DocketDate As AlnoLia.CalendarColumn
    Friend WithEvents DocketNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ForwardingRemarks As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
