<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PMS_NetIncomeCalculation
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.IncomeUser = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IncomeHead = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IncomeAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.ExpenseUser = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpenseHead = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpenseAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxIncome = New System.Windows.Forms.TextBox()
        Me.TextBoxExpense = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DateTimePickerTimeTo = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerTimeFrom = New System.Windows.Forms.DateTimePicker()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxNetIncome = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonIPD = New System.Windows.Forms.RadioButton()
        Me.RadioButtonDiagnostic = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAllHead = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonCurrentUser = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAllUser = New System.Windows.Forms.RadioButton()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonPrint = New System.Windows.Forms.Button()
        Me.RadioButtonOPD = New System.Windows.Forms.RadioButton()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IncomeUser, Me.IncomeHead, Me.IncomeAmount})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(8, 62)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(715, 261)
        Me.DataGridView1.TabIndex = 0
        '
        'IncomeUser
        '
        Me.IncomeUser.HeaderText = "User"
        Me.IncomeUser.Name = "IncomeUser"
        Me.IncomeUser.ReadOnly = True
        Me.IncomeUser.Width = 200
        '
        'IncomeHead
        '
        Me.IncomeHead.HeaderText = "Head"
        Me.IncomeHead.Name = "IncomeHead"
        Me.IncomeHead.ReadOnly = True
        Me.IncomeHead.Width = 300
        '
        'IncomeAmount
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.IncomeAmount.DefaultCellStyle = DataGridViewCellStyle3
        Me.IncomeAmount.HeaderText = "Amount"
        Me.IncomeAmount.Name = "IncomeAmount"
        Me.IncomeAmount.Width = 150
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Income"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 360)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Expense"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ExpenseUser, Me.ExpenseHead, Me.ExpenseAmount})
        Me.DataGridView2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView2.Location = New System.Drawing.Point(8, 376)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(715, 88)
        Me.DataGridView2.TabIndex = 2
        '
        'ExpenseUser
        '
        Me.ExpenseUser.HeaderText = "User"
        Me.ExpenseUser.Name = "ExpenseUser"
        Me.ExpenseUser.ReadOnly = True
        Me.ExpenseUser.Width = 200
        '
        'ExpenseHead
        '
        Me.ExpenseHead.HeaderText = "Head"
        Me.ExpenseHead.Name = "ExpenseHead"
        Me.ExpenseHead.ReadOnly = True
        Me.ExpenseHead.Width = 300
        '
        'ExpenseAmount
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ExpenseAmount.DefaultCellStyle = DataGridViewCellStyle14
        Me.ExpenseAmount.HeaderText = "ExpenseAmount"
        Me.ExpenseAmount.Name = "ExpenseAmount"
        Me.ExpenseAmount.Width = 150
        '
        'TextBoxIncome
        '
        Me.TextBoxIncome.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBoxIncome.Location = New System.Drawing.Point(579, 329)
        Me.TextBoxIncome.Name = "TextBoxIncome"
        Me.TextBoxIncome.Size = New System.Drawing.Size(146, 20)
        Me.TextBoxIncome.TabIndex = 4
        Me.TextBoxIncome.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxExpense
        '
        Me.TextBoxExpense.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.TextBoxExpense.Location = New System.Drawing.Point(577, 470)
        Me.TextBoxExpense.Name = "TextBoxExpense"
        Me.TextBoxExpense.Size = New System.Drawing.Size(146, 20)
        Me.TextBoxExpense.TabIndex = 5
        Me.TextBoxExpense.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(485, 332)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Total Income"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(483, 473)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Total Expense"
        '
        'DateTimePickerTimeTo
        '
        Me.DateTimePickerTimeTo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.DateTimePickerTimeTo.CustomFormat = "hh:mm tt"
        Me.DateTimePickerTimeTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerTimeTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerTimeTo.Location = New System.Drawing.Point(527, 16)
        Me.DateTimePickerTimeTo.Name = "DateTimePickerTimeTo"
        Me.DateTimePickerTimeTo.ShowUpDown = True
        Me.DateTimePickerTimeTo.Size = New System.Drawing.Size(89, 22)
        Me.DateTimePickerTimeTo.TabIndex = 14
        '
        'DateTimePickerTimeFrom
        '
        Me.DateTimePickerTimeFrom.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.DateTimePickerTimeFrom.CustomFormat = "hh:mm tt"
        Me.DateTimePickerTimeFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerTimeFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerTimeFrom.Location = New System.Drawing.Point(257, 16)
        Me.DateTimePickerTimeFrom.Name = "DateTimePickerTimeFrom"
        Me.DateTimePickerTimeFrom.ShowUpDown = True
        Me.DateTimePickerTimeFrom.Size = New System.Drawing.Size(91, 22)
        Me.DateTimePickerTimeFrom.TabIndex = 13
        '
        'DTPTo
        '
        Me.DTPTo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(421, 16)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(101, 22)
        Me.DTPTo.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(357, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 16)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Date To"
        '
        'DTPFrom
        '
        Me.DTPFrom.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(150, 16)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(102, 22)
        Me.DTPFrom.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(71, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 16)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Date From"
        '
        'ButtonShow
        '
        Me.ButtonShow.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ButtonShow.Location = New System.Drawing.Point(639, 16)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Size = New System.Drawing.Size(75, 23)
        Me.ButtonShow.TabIndex = 15
        Me.ButtonShow.Text = "Show"
        Me.ButtonShow.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(496, 499)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 13)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Net Income"
        '
        'TextBoxNetIncome
        '
        Me.TextBoxNetIncome.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.TextBoxNetIncome.Location = New System.Drawing.Point(577, 496)
        Me.TextBoxNetIncome.Name = "TextBoxNetIncome"
        Me.TextBoxNetIncome.Size = New System.Drawing.Size(146, 20)
        Me.TextBoxNetIncome.TabIndex = 16
        Me.TextBoxNetIncome.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox1.Controls.Add(Me.RadioButtonOPD)
        Me.GroupBox1.Controls.Add(Me.RadioButtonIPD)
        Me.GroupBox1.Controls.Add(Me.RadioButtonDiagnostic)
        Me.GroupBox1.Controls.Add(Me.RadioButtonAllHead)
        Me.GroupBox1.Location = New System.Drawing.Point(729, 55)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(110, 268)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        '
        'RadioButtonIPD
        '
        Me.RadioButtonIPD.AutoSize = True
        Me.RadioButtonIPD.Location = New System.Drawing.Point(6, 142)
        Me.RadioButtonIPD.Name = "RadioButtonIPD"
        Me.RadioButtonIPD.Size = New System.Drawing.Size(43, 17)
        Me.RadioButtonIPD.TabIndex = 2
        Me.RadioButtonIPD.Text = "IPD"
        Me.RadioButtonIPD.UseVisualStyleBackColor = True
        '
        'RadioButtonDiagnostic
        '
        Me.RadioButtonDiagnostic.AutoSize = True
        Me.RadioButtonDiagnostic.Location = New System.Drawing.Point(6, 74)
        Me.RadioButtonDiagnostic.Name = "RadioButtonDiagnostic"
        Me.RadioButtonDiagnostic.Size = New System.Drawing.Size(75, 17)
        Me.RadioButtonDiagnostic.TabIndex = 1
        Me.RadioButtonDiagnostic.Text = "Diagnostic"
        Me.RadioButtonDiagnostic.UseVisualStyleBackColor = True
        '
        'RadioButtonAllHead
        '
        Me.RadioButtonAllHead.AutoSize = True
        Me.RadioButtonAllHead.Checked = True
        Me.RadioButtonAllHead.Location = New System.Drawing.Point(6, 20)
        Me.RadioButtonAllHead.Name = "RadioButtonAllHead"
        Me.RadioButtonAllHead.Size = New System.Drawing.Size(36, 17)
        Me.RadioButtonAllHead.TabIndex = 0
        Me.RadioButtonAllHead.TabStop = True
        Me.RadioButtonAllHead.Text = "All"
        Me.RadioButtonAllHead.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.RadioButtonCurrentUser)
        Me.GroupBox2.Controls.Add(Me.RadioButtonAllUser)
        Me.GroupBox2.Location = New System.Drawing.Point(728, 376)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(110, 77)
        Me.GroupBox2.TabIndex = 19
        Me.GroupBox2.TabStop = False
        '
        'RadioButtonCurrentUser
        '
        Me.RadioButtonCurrentUser.AutoSize = True
        Me.RadioButtonCurrentUser.Checked = True
        Me.RadioButtonCurrentUser.Location = New System.Drawing.Point(7, 43)
        Me.RadioButtonCurrentUser.Name = "RadioButtonCurrentUser"
        Me.RadioButtonCurrentUser.Size = New System.Drawing.Size(84, 17)
        Me.RadioButtonCurrentUser.TabIndex = 1
        Me.RadioButtonCurrentUser.TabStop = True
        Me.RadioButtonCurrentUser.Text = "Current User"
        Me.RadioButtonCurrentUser.UseVisualStyleBackColor = True
        '
        'RadioButtonAllUser
        '
        Me.RadioButtonAllUser.AutoSize = True
        Me.RadioButtonAllUser.Location = New System.Drawing.Point(7, 20)
        Me.RadioButtonAllUser.Name = "RadioButtonAllUser"
        Me.RadioButtonAllUser.Size = New System.Drawing.Size(36, 17)
        Me.RadioButtonAllUser.TabIndex = 0
        Me.RadioButtonAllUser.Text = "All"
        Me.RadioButtonAllUser.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "User"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 200
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Head"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 300
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn3.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "User"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 200
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Head"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 300
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn6.HeaderText = "ExpenseAmount"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'ButtonPrint
        '
        Me.ButtonPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrint.Location = New System.Drawing.Point(762, 494)
        Me.ButtonPrint.Name = "ButtonPrint"
        Me.ButtonPrint.Size = New System.Drawing.Size(75, 23)
        Me.ButtonPrint.TabIndex = 20
        Me.ButtonPrint.Text = "&Print"
        Me.ButtonPrint.UseVisualStyleBackColor = True
        '
        'RadioButtonOPD
        '
        Me.RadioButtonOPD.AutoSize = True
        Me.RadioButtonOPD.Location = New System.Drawing.Point(6, 108)
        Me.RadioButtonOPD.Name = "RadioButtonOPD"
        Me.RadioButtonOPD.Size = New System.Drawing.Size(48, 17)
        Me.RadioButtonOPD.TabIndex = 3
        Me.RadioButtonOPD.Text = "OPD"
        Me.RadioButtonOPD.UseVisualStyleBackColor = True
        '
        'PMS_NetIncomeCalculation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(849, 528)
        Me.Controls.Add(Me.ButtonPrint)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBoxNetIncome)
        Me.Controls.Add(Me.ButtonShow)
        Me.Controls.Add(Me.DateTimePickerTimeTo)
        Me.Controls.Add(Me.DateTimePickerTimeFrom)
        Me.Controls.Add(Me.DTPTo)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.DTPFrom)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxExpense)
        Me.Controls.Add(Me.TextBoxIncome)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "PMS_NetIncomeCalculation"
        Me.Text = "Net Income Calculation"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents TextBoxIncome As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxExpense As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerTimeTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerTimeFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DTPFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ButtonShow As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNetIncome As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IncomeUser As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IncomeHead As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IncomeAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpenseUser As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpenseHead As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpenseAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonIPD As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonDiagnostic As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonAllHead As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonCurrentUser As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonAllUser As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonPrint As System.Windows.Forms.Button
    Friend WithEvents RadioButtonOPD As System.Windows.Forms.RadioButton
End Class
