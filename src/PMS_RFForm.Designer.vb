Partial Class PMS_RFForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBoxRF = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxTotalRF = New System.Windows.Forms.TextBox()
        Me.DateTimePickerPaymentDate = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LabelSelectAl = New System.Windows.Forms.Label()
        Me.LabelUnselectAll = New System.Windows.Forms.Label()
        Me.CheckBoxPaid = New System.Windows.Forms.CheckBox()
        Me.ComboBoxPersonName = New System.Windows.Forms.ComboBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.RadioButtonRFfromService = New System.Windows.Forms.RadioButton()
        Me.RadioButtonRFfromCardCalculation = New System.Windows.Forms.RadioButton()
        Me.ButtonPrintPreview = New System.Windows.Forms.Button()
        Me.TextBoxCode = New System.Windows.Forms.TextBox()
        Me.ButtonPreviewSummary = New System.Windows.Forms.Button()
        Me.CheckBoxDeductDiscount = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAriaCodeWise = New System.Windows.Forms.CheckBox()
        Me.RadioButtonRFfromServiceType = New System.Windows.Forms.RadioButton()
        Me.CheckBoxGroupWise = New System.Windows.Forms.CheckBox()
        Me.RadioButtonRFfromServiceCard = New System.Windows.Forms.RadioButton()
        Me.ButtonCommissionReport = New System.Windows.Forms.Button()
        Me.ButtonCommissionSummary = New System.Windows.Forms.Button()
        Me.ButtonRFPaymentsServiceType = New System.Windows.Forms.Button()
        Me.ButtonPaymentsSummarybyServiceType = New System.Windows.Forms.Button()
        Me.ButtonRFBill = New System.Windows.Forms.Button()
        Me.ButtonRFBillSummary = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxRFDiscountHospitalPortionPercent = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxRFDiscountCareofPortionPercent = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonRFSummarybyTrack = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DTPTo
        '
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(409, 27)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(104, 22)
        Me.DTPTo.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(348, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Date To"
        '
        'DTPFrom
        '
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(242, 27)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(103, 22)
        Me.DTPFrom.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(168, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Date From"
        '
        'ComboBoxRF
        '
        Me.ComboBoxRF.FormattingEnabled = True
        Me.ComboBoxRF.Items.AddRange(New Object() {"", "Doctor", "Careof"})
        Me.ComboBoxRF.Location = New System.Drawing.Point(541, 28)
        Me.ComboBoxRF.Name = "ComboBoxRF"
        Me.ComboBoxRF.Size = New System.Drawing.Size(97, 21)
        Me.ComboBoxRF.TabIndex = 252
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(515, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "RF"
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSave.Location = New System.Drawing.Point(1049, 203)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(100, 30)
        Me.ButtonSave.TabIndex = 253
        Me.ButtonSave.Text = "Save"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(971, 177)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 254
        Me.Label4.Text = "Total RF:"
        '
        'TextBoxTotalRF
        '
        Me.TextBoxTotalRF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalRF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTotalRF.Location = New System.Drawing.Point(1049, 175)
        Me.TextBoxTotalRF.Name = "TextBoxTotalRF"
        Me.TextBoxTotalRF.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxTotalRF.TabIndex = 256
        Me.TextBoxTotalRF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DateTimePickerPaymentDate
        '
        Me.DateTimePickerPaymentDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerPaymentDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerPaymentDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerPaymentDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerPaymentDate.Location = New System.Drawing.Point(884, 174)
        Me.DateTimePickerPaymentDate.Name = "DateTimePickerPaymentDate"
        Me.DateTimePickerPaymentDate.Size = New System.Drawing.Size(85, 22)
        Me.DateTimePickerPaymentDate.TabIndex = 258
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(808, 177)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 257
        Me.Label5.Text = "Payment:"
        '
        'LabelSelectAl
        '
        Me.LabelSelectAl.AutoSize = True
        Me.LabelSelectAl.BackColor = System.Drawing.SystemColors.Control
        Me.LabelSelectAl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelSelectAl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelSelectAl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSelectAl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelSelectAl.Location = New System.Drawing.Point(15, 29)
        Me.LabelSelectAl.Name = "LabelSelectAl"
        Me.LabelSelectAl.Size = New System.Drawing.Size(66, 18)
        Me.LabelSelectAl.TabIndex = 259
        Me.LabelSelectAl.Text = "Select All"
        '
        'LabelUnselectAll
        '
        Me.LabelUnselectAll.AutoSize = True
        Me.LabelUnselectAll.BackColor = System.Drawing.SystemColors.Control
        Me.LabelUnselectAll.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelUnselectAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelUnselectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUnselectAll.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelUnselectAll.Location = New System.Drawing.Point(85, 29)
        Me.LabelUnselectAll.Name = "LabelUnselectAll"
        Me.LabelUnselectAll.Size = New System.Drawing.Size(81, 18)
        Me.LabelUnselectAll.TabIndex = 260
        Me.LabelUnselectAll.Text = "Unselect All"
        '
        'CheckBoxPaid
        '
        Me.CheckBoxPaid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxPaid.AutoSize = True
        Me.CheckBoxPaid.Location = New System.Drawing.Point(1104, 30)
        Me.CheckBoxPaid.Name = "CheckBoxPaid"
        Me.CheckBoxPaid.Size = New System.Drawing.Size(47, 17)
        Me.CheckBoxPaid.TabIndex = 262
        Me.CheckBoxPaid.Text = "Paid"
        Me.CheckBoxPaid.UseVisualStyleBackColor = True
        '
        'ComboBoxPersonName
        '
        Me.ComboBoxPersonName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxPersonName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxPersonName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxPersonName.FormattingEnabled = True
        Me.ComboBoxPersonName.Items.AddRange(New Object() {"", "Care of", "Doctor"})
        Me.ComboBoxPersonName.Location = New System.Drawing.Point(641, 28)
        Me.ComboBoxPersonName.Name = "ComboBoxPersonName"
        Me.ComboBoxPersonName.Size = New System.Drawing.Size(401, 21)
        Me.ComboBoxPersonName.Sorted = True
        Me.ComboBoxPersonName.TabIndex = 263
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(15, 56)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(1134, 115)
        Me.DataGridView1.TabIndex = 264
        '
        'RadioButtonRFfromService
        '
        Me.RadioButtonRFfromService.AutoSize = True
        Me.RadioButtonRFfromService.Enabled = False
        Me.RadioButtonRFfromService.Location = New System.Drawing.Point(15, 5)
        Me.RadioButtonRFfromService.Name = "RadioButtonRFfromService"
        Me.RadioButtonRFfromService.Size = New System.Drawing.Size(99, 17)
        Me.RadioButtonRFfromService.TabIndex = 265
        Me.RadioButtonRFfromService.Text = "RF from service"
        Me.RadioButtonRFfromService.UseVisualStyleBackColor = True
        '
        'RadioButtonRFfromCardCalculation
        '
        Me.RadioButtonRFfromCardCalculation.AutoSize = True
        Me.RadioButtonRFfromCardCalculation.Checked = True
        Me.RadioButtonRFfromCardCalculation.Enabled = False
        Me.RadioButtonRFfromCardCalculation.Location = New System.Drawing.Point(124, 5)
        Me.RadioButtonRFfromCardCalculation.Name = "RadioButtonRFfromCardCalculation"
        Me.RadioButtonRFfromCardCalculation.Size = New System.Drawing.Size(140, 17)
        Me.RadioButtonRFfromCardCalculation.TabIndex = 266
        Me.RadioButtonRFfromCardCalculation.TabStop = True
        Me.RadioButtonRFfromCardCalculation.Text = "RF from card calculation"
        Me.RadioButtonRFfromCardCalculation.UseVisualStyleBackColor = True
        '
        'ButtonPrintPreview
        '
        Me.ButtonPrintPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrintPreview.Location = New System.Drawing.Point(827, 203)
        Me.ButtonPrintPreview.Name = "ButtonPrintPreview"
        Me.ButtonPrintPreview.Size = New System.Drawing.Size(109, 30)
        Me.ButtonPrintPreview.TabIndex = 253
        Me.ButtonPrintPreview.Text = "Preview (Details)"
        Me.ButtonPrintPreview.UseVisualStyleBackColor = True
        '
        'TextBoxCode
        '
        Me.TextBoxCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCode.BackColor = System.Drawing.Color.LightYellow
        Me.TextBoxCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCode.Location = New System.Drawing.Point(1045, 28)
        Me.TextBoxCode.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCode.Name = "TextBoxCode"
        Me.TextBoxCode.Size = New System.Drawing.Size(54, 21)
        Me.TextBoxCode.TabIndex = 640
        '
        'ButtonPreviewSummary
        '
        Me.ButtonPreviewSummary.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPreviewSummary.Location = New System.Drawing.Point(936, 203)
        Me.ButtonPreviewSummary.Name = "ButtonPreviewSummary"
        Me.ButtonPreviewSummary.Size = New System.Drawing.Size(109, 30)
        Me.ButtonPreviewSummary.TabIndex = 641
        Me.ButtonPreviewSummary.Text = "Preview (Summary)"
        Me.ButtonPreviewSummary.UseVisualStyleBackColor = True
        '
        'CheckBoxDeductDiscount
        '
        Me.CheckBoxDeductDiscount.AutoSize = True
        Me.CheckBoxDeductDiscount.Checked = True
        Me.CheckBoxDeductDiscount.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxDeductDiscount.Location = New System.Drawing.Point(547, 5)
        Me.CheckBoxDeductDiscount.Name = "CheckBoxDeductDiscount"
        Me.CheckBoxDeductDiscount.Size = New System.Drawing.Size(106, 17)
        Me.CheckBoxDeductDiscount.TabIndex = 642
        Me.CheckBoxDeductDiscount.Text = "Deduct Discount"
        Me.CheckBoxDeductDiscount.UseVisualStyleBackColor = True
        '
        'CheckBoxAriaCodeWise
        '
        Me.CheckBoxAriaCodeWise.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxAriaCodeWise.AutoSize = True
        Me.CheckBoxAriaCodeWise.Location = New System.Drawing.Point(696, 180)
        Me.CheckBoxAriaCodeWise.Name = "CheckBoxAriaCodeWise"
        Me.CheckBoxAriaCodeWise.Size = New System.Drawing.Size(103, 17)
        Me.CheckBoxAriaCodeWise.TabIndex = 643
        Me.CheckBoxAriaCodeWise.Text = "Area Code Wise"
        Me.CheckBoxAriaCodeWise.UseVisualStyleBackColor = True
        '
        'RadioButtonRFfromServiceType
        '
        Me.RadioButtonRFfromServiceType.AutoSize = True
        Me.RadioButtonRFfromServiceType.Enabled = False
        Me.RadioButtonRFfromServiceType.Location = New System.Drawing.Point(276, 5)
        Me.RadioButtonRFfromServiceType.Name = "RadioButtonRFfromServiceType"
        Me.RadioButtonRFfromServiceType.Size = New System.Drawing.Size(122, 17)
        Me.RadioButtonRFfromServiceType.TabIndex = 644
        Me.RadioButtonRFfromServiceType.Text = "RF from service type"
        Me.RadioButtonRFfromServiceType.UseVisualStyleBackColor = True
        '
        'CheckBoxGroupWise
        '
        Me.CheckBoxGroupWise.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxGroupWise.AutoSize = True
        Me.CheckBoxGroupWise.Location = New System.Drawing.Point(696, 207)
        Me.CheckBoxGroupWise.Name = "CheckBoxGroupWise"
        Me.CheckBoxGroupWise.Size = New System.Drawing.Size(121, 17)
        Me.CheckBoxGroupWise.TabIndex = 645
        Me.CheckBoxGroupWise.Text = "Service Group Wise"
        Me.CheckBoxGroupWise.UseVisualStyleBackColor = True
        '
        'RadioButtonRFfromServiceCard
        '
        Me.RadioButtonRFfromServiceCard.AutoSize = True
        Me.RadioButtonRFfromServiceCard.Enabled = False
        Me.RadioButtonRFfromServiceCard.Location = New System.Drawing.Point(409, 5)
        Me.RadioButtonRFfromServiceCard.Name = "RadioButtonRFfromServiceCard"
        Me.RadioButtonRFfromServiceCard.Size = New System.Drawing.Size(132, 17)
        Me.RadioButtonRFfromServiceCard.TabIndex = 646
        Me.RadioButtonRFfromServiceCard.Text = "RF from service + card"
        Me.RadioButtonRFfromServiceCard.UseVisualStyleBackColor = True
        '
        'ButtonCommissionReport
        '
        Me.ButtonCommissionReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonCommissionReport.Location = New System.Drawing.Point(15, 172)
        Me.ButtonCommissionReport.Name = "ButtonCommissionReport"
        Me.ButtonCommissionReport.Size = New System.Drawing.Size(83, 36)
        Me.ButtonCommissionReport.TabIndex = 647
        Me.ButtonCommissionReport.Text = "Commission"
        Me.ButtonCommissionReport.UseVisualStyleBackColor = True
        '
        'ButtonCommissionSummary
        '
        Me.ButtonCommissionSummary.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonCommissionSummary.Location = New System.Drawing.Point(98, 172)
        Me.ButtonCommissionSummary.Name = "ButtonCommissionSummary"
        Me.ButtonCommissionSummary.Size = New System.Drawing.Size(83, 36)
        Me.ButtonCommissionSummary.TabIndex = 648
        Me.ButtonCommissionSummary.Text = "Commission Summary"
        Me.ButtonCommissionSummary.UseVisualStyleBackColor = True
        '
        'ButtonRFPaymentsServiceType
        '
        Me.ButtonRFPaymentsServiceType.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonRFPaymentsServiceType.Location = New System.Drawing.Point(430, 172)
        Me.ButtonRFPaymentsServiceType.Name = "ButtonRFPaymentsServiceType"
        Me.ButtonRFPaymentsServiceType.Size = New System.Drawing.Size(83, 36)
        Me.ButtonRFPaymentsServiceType.TabIndex = 649
        Me.ButtonRFPaymentsServiceType.Text = "Payments by Service Type"
        Me.ButtonRFPaymentsServiceType.UseVisualStyleBackColor = True
        '
        'ButtonPaymentsSummarybyServiceType
        '
        Me.ButtonPaymentsSummarybyServiceType.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPaymentsSummarybyServiceType.Location = New System.Drawing.Point(513, 172)
        Me.ButtonPaymentsSummarybyServiceType.Name = "ButtonPaymentsSummarybyServiceType"
        Me.ButtonPaymentsSummarybyServiceType.Size = New System.Drawing.Size(83, 36)
        Me.ButtonPaymentsSummarybyServiceType.TabIndex = 650
        Me.ButtonPaymentsSummarybyServiceType.Text = "Payments Summary by Service Type"
        Me.ButtonPaymentsSummarybyServiceType.UseVisualStyleBackColor = True
        '
        'ButtonRFBill
        '
        Me.ButtonRFBill.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonRFBill.Location = New System.Drawing.Point(181, 172)
        Me.ButtonRFBill.Name = "ButtonRFBill"
        Me.ButtonRFBill.Size = New System.Drawing.Size(83, 36)
        Me.ButtonRFBill.TabIndex = 651
        Me.ButtonRFBill.Text = "RF Bill"
        Me.ButtonRFBill.UseVisualStyleBackColor = True
        '
        'ButtonRFBillSummary
        '
        Me.ButtonRFBillSummary.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonRFBillSummary.Location = New System.Drawing.Point(264, 172)
        Me.ButtonRFBillSummary.Name = "ButtonRFBillSummary"
        Me.ButtonRFBillSummary.Size = New System.Drawing.Size(83, 36)
        Me.ButtonRFBillSummary.TabIndex = 652
        Me.ButtonRFBillSummary.Text = "RF Bill Summary"
        Me.ButtonRFBillSummary.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(659, 7)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(88, 13)
        Me.Label19.TabIndex = 726
        Me.Label19.Text = "Discount Ratio %"
        '
        'TextBoxRFDiscountHospitalPortionPercent
        '
        Me.TextBoxRFDiscountHospitalPortionPercent.Location = New System.Drawing.Point(750, 3)
        Me.TextBoxRFDiscountHospitalPortionPercent.Name = "TextBoxRFDiscountHospitalPortionPercent"
        Me.TextBoxRFDiscountHospitalPortionPercent.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxRFDiscountHospitalPortionPercent.TabIndex = 725
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(806, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(12, 13)
        Me.Label6.TabIndex = 728
        Me.Label6.Text = "/"
        '
        'TextBoxRFDiscountCareofPortionPercent
        '
        Me.TextBoxRFDiscountCareofPortionPercent.Enabled = False
        Me.TextBoxRFDiscountCareofPortionPercent.Location = New System.Drawing.Point(824, 3)
        Me.TextBoxRFDiscountCareofPortionPercent.Name = "TextBoxRFDiscountCareofPortionPercent"
        Me.TextBoxRFDiscountCareofPortionPercent.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxRFDiscountCareofPortionPercent.TabIndex = 727
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Track Number"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'CalendarColumn1
        '
        Me.CalendarColumn1.HeaderText = "Date"
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalendarColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Patient ID"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "PatientName"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Patient Phone 1"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Patient Phone 2"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Total Charge"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn7.HeaderText = "Doctor Name"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 200
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn8.HeaderText = "Doctor Status"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Total Bill"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Discount"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Discount"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Discount"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'ButtonRFSummarybyTrack
        '
        Me.ButtonRFSummarybyTrack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonRFSummarybyTrack.Location = New System.Drawing.Point(347, 172)
        Me.ButtonRFSummarybyTrack.Name = "ButtonRFSummarybyTrack"
        Me.ButtonRFSummarybyTrack.Size = New System.Drawing.Size(83, 36)
        Me.ButtonRFSummarybyTrack.TabIndex = 729
        Me.ButtonRFSummarybyTrack.Text = "RF Summary by Track"
        Me.ButtonRFSummarybyTrack.UseVisualStyleBackColor = True
        '
        'PMS_RFForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1156, 244)
        Me.Controls.Add(Me.ButtonRFSummarybyTrack)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBoxRFDiscountCareofPortionPercent)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TextBoxRFDiscountHospitalPortionPercent)
        Me.Controls.Add(Me.ButtonRFBillSummary)
        Me.Controls.Add(Me.ButtonRFBill)
        Me.Controls.Add(Me.ButtonPaymentsSummarybyServiceType)
        Me.Controls.Add(Me.ButtonRFPaymentsServiceType)
        Me.Controls.Add(Me.ButtonCommissionSummary)
        Me.Controls.Add(Me.ButtonCommissionReport)
        Me.Controls.Add(Me.RadioButtonRFfromServiceCard)
        Me.Controls.Add(Me.CheckBoxGroupWise)
        Me.Controls.Add(Me.RadioButtonRFfromServiceType)
        Me.Controls.Add(Me.CheckBoxAriaCodeWise)
        Me.Controls.Add(Me.CheckBoxDeductDiscount)
        Me.Controls.Add(Me.ButtonPreviewSummary)
        Me.Controls.Add(Me.TextBoxCode)
        Me.Controls.Add(Me.RadioButtonRFfromCardCalculation)
        Me.Controls.Add(Me.RadioButtonRFfromService)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ComboBoxPersonName)
        Me.Controls.Add(Me.CheckBoxPaid)
        Me.Controls.Add(Me.LabelUnselectAll)
        Me.Controls.Add(Me.LabelSelectAl)
        Me.Controls.Add(Me.DateTimePickerPaymentDate)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBoxTotalRF)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ButtonPrintPreview)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ComboBoxRF)
        Me.Controls.Add(Me.DTPTo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DTPFrom)
        Me.Controls.Add(Me.Label1)
        Me.Name = "PMS_RFForm"
        Me.Text = "SearchForm"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
