<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductIngredience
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
        Me.txtProductCode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.cboSalesUnit = New System.Windows.Forms.ComboBox()
        Me.cboCategory = New System.Windows.Forms.ComboBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.PRODUCT_CODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_NAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SALES_PRICE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ACTIVE = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DESCRIPTION = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CATEGORY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SALES_UNIT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UNIT_COST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PROFIT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.REMARKS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxProductName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxDescription = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxUnitCost = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxVAT = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxProfit = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxSalesPrice = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CheckBoxActive = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBoxRemarks = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ButtonPrint = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtProductCode
        '
        Me.txtProductCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProductCode.Location = New System.Drawing.Point(95, 6)
        Me.txtProductCode.MaxLength = 100
        Me.txtProductCode.Name = "txtProductCode"
        Me.txtProductCode.Size = New System.Drawing.Size(108, 20)
        Me.txtProductCode.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Sales Unit"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 13)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Product Code"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 102)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 13)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Category"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Location = New System.Drawing.Point(451, 382)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 24)
        Me.btnSave.TabIndex = 11
        Me.btnSave.Text = "&Save"
        '
        'cboSalesUnit
        '
        Me.cboSalesUnit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboSalesUnit.FormattingEnabled = True
        Me.cboSalesUnit.Location = New System.Drawing.Point(95, 125)
        Me.cboSalesUnit.Name = "cboSalesUnit"
        Me.cboSalesUnit.Size = New System.Drawing.Size(108, 21)
        Me.cboSalesUnit.TabIndex = 4
        '
        'cboCategory
        '
        Me.cboCategory.AccessibleDescription = ""
        Me.cboCategory.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.Location = New System.Drawing.Point(95, 98)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(206, 21)
        Me.cboCategory.Sorted = True
        Me.cboCategory.TabIndex = 3
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PRODUCT_CODE, Me.PRODUCT_NAME, Me.SALES_PRICE, Me.ACTIVE, Me.DESCRIPTION, Me.CATEGORY, Me.SALES_UNIT, Me.UNIT_COST, Me.VAT, Me.PROFIT, Me.REMARKS})
        Me.DataGridView1.Location = New System.Drawing.Point(454, 6)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(433, 366)
        Me.DataGridView1.TabIndex = 13
        '
        'PRODUCT_CODE
        '
        Me.PRODUCT_CODE.HeaderText = "Product Code"
        Me.PRODUCT_CODE.Name = "PRODUCT_CODE"
        Me.PRODUCT_CODE.ReadOnly = True
        '
        'PRODUCT_NAME
        '
        Me.PRODUCT_NAME.HeaderText = "Product Name"
        Me.PRODUCT_NAME.Name = "PRODUCT_NAME"
        Me.PRODUCT_NAME.ReadOnly = True
        '
        'SALES_PRICE
        '
        Me.SALES_PRICE.HeaderText = "Sales Price"
        Me.SALES_PRICE.Name = "SALES_PRICE"
        Me.SALES_PRICE.ReadOnly = True
        '
        'ACTIVE
        '
        Me.ACTIVE.HeaderText = "Active"
        Me.ACTIVE.Name = "ACTIVE"
        Me.ACTIVE.ReadOnly = True
        Me.ACTIVE.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ACTIVE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DESCRIPTION
        '
        Me.DESCRIPTION.HeaderText = "Description"
        Me.DESCRIPTION.Name = "DESCRIPTION"
        Me.DESCRIPTION.ReadOnly = True
        Me.DESCRIPTION.Visible = False
        '
        'CATEGORY
        '
        Me.CATEGORY.HeaderText = "Category"
        Me.CATEGORY.Name = "CATEGORY"
        Me.CATEGORY.ReadOnly = True
        Me.CATEGORY.Visible = False
        '
        'SALES_UNIT
        '
        Me.SALES_UNIT.HeaderText = "Sales Unit"
        Me.SALES_UNIT.Name = "SALES_UNIT"
        Me.SALES_UNIT.ReadOnly = True
        Me.SALES_UNIT.Visible = False
        '
        'UNIT_COST
        '
        Me.UNIT_COST.HeaderText = "Unit Cost"
        Me.UNIT_COST.Name = "UNIT_COST"
        Me.UNIT_COST.ReadOnly = True
        Me.UNIT_COST.Visible = False
        '
        'VAT
        '
        Me.VAT.HeaderText = "VAT"
        Me.VAT.Name = "VAT"
        Me.VAT.ReadOnly = True
        Me.VAT.Visible = False
        '
        'PROFIT
        '
        Me.PROFIT.HeaderText = "Profit"
        Me.PROFIT.Name = "PROFIT"
        Me.PROFIT.ReadOnly = True
        Me.PROFIT.Visible = False
        '
        'REMARKS
        '
        Me.REMARKS.HeaderText = "Remarks"
        Me.REMARKS.Name = "REMARKS"
        Me.REMARKS.ReadOnly = True
        Me.REMARKS.Visible = False
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label14.Location = New System.Drawing.Point(446, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(2, 367)
        Me.Label14.TabIndex = 56
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 58
        Me.Label2.Text = "Product Name"
        '
        'TextBoxProductName
        '
        Me.TextBoxProductName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxProductName.Location = New System.Drawing.Point(95, 32)
        Me.TextBoxProductName.MaxLength = 100
        Me.TextBoxProductName.Name = "TextBoxProductName"
        Me.TextBoxProductName.Size = New System.Drawing.Size(206, 20)
        Me.TextBoxProductName.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "Description"
        '
        'TextBoxDescription
        '
        Me.TextBoxDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxDescription.Location = New System.Drawing.Point(95, 58)
        Me.TextBoxDescription.MaxLength = 100
        Me.TextBoxDescription.Multiline = True
        Me.TextBoxDescription.Name = "TextBoxDescription"
        Me.TextBoxDescription.Size = New System.Drawing.Size(345, 34)
        Me.TextBoxDescription.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 156)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 62
        Me.Label4.Text = "Unit Cost"
        '
        'TextBoxUnitCost
        '
        Me.TextBoxUnitCost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxUnitCost.Location = New System.Drawing.Point(95, 152)
        Me.TextBoxUnitCost.MaxLength = 100
        Me.TextBoxUnitCost.Name = "TextBoxUnitCost"
        Me.TextBoxUnitCost.Size = New System.Drawing.Size(91, 20)
        Me.TextBoxUnitCost.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 182)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 13)
        Me.Label5.TabIndex = 64
        Me.Label5.Text = "VAT"
        '
        'TextBoxVAT
        '
        Me.TextBoxVAT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxVAT.Location = New System.Drawing.Point(95, 178)
        Me.TextBoxVAT.MaxLength = 100
        Me.TextBoxVAT.Name = "TextBoxVAT"
        Me.TextBoxVAT.Size = New System.Drawing.Size(91, 20)
        Me.TextBoxVAT.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 208)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 13)
        Me.Label6.TabIndex = 66
        Me.Label6.Text = "Profit"
        '
        'TextBoxProfit
        '
        Me.TextBoxProfit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxProfit.Location = New System.Drawing.Point(95, 204)
        Me.TextBoxProfit.MaxLength = 100
        Me.TextBoxProfit.Name = "TextBoxProfit"
        Me.TextBoxProfit.Size = New System.Drawing.Size(91, 20)
        Me.TextBoxProfit.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 234)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 13)
        Me.Label7.TabIndex = 68
        Me.Label7.Text = "Sales Price"
        '
        'TextBoxSalesPrice
        '
        Me.TextBoxSalesPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSalesPrice.Location = New System.Drawing.Point(95, 230)
        Me.TextBoxSalesPrice.MaxLength = 100
        Me.TextBoxSalesPrice.Name = "TextBoxSalesPrice"
        Me.TextBoxSalesPrice.Size = New System.Drawing.Size(91, 20)
        Me.TextBoxSalesPrice.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 260)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 13)
        Me.Label10.TabIndex = 70
        Me.Label10.Text = "Active"
        '
        'CheckBoxActive
        '
        Me.CheckBoxActive.AutoSize = True
        Me.CheckBoxActive.Location = New System.Drawing.Point(95, 260)
        Me.CheckBoxActive.Name = "CheckBoxActive"
        Me.CheckBoxActive.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxActive.TabIndex = 9
        Me.CheckBoxActive.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 282)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 13)
        Me.Label11.TabIndex = 73
        Me.Label11.Text = "Remarks"
        '
        'TextBoxRemarks
        '
        Me.TextBoxRemarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxRemarks.Location = New System.Drawing.Point(95, 280)
        Me.TextBoxRemarks.MaxLength = 100
        Me.TextBoxRemarks.Multiline = True
        Me.TextBoxRemarks.Name = "TextBoxRemarks"
        Me.TextBoxRemarks.Size = New System.Drawing.Size(345, 92)
        Me.TextBoxRemarks.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(188, 182)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 13)
        Me.Label12.TabIndex = 75
        Me.Label12.Text = "%"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(187, 208)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(15, 13)
        Me.Label13.TabIndex = 76
        Me.Label13.Text = "%"
        '
        'ButtonPrint
        '
        Me.ButtonPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonPrint.Location = New System.Drawing.Point(370, 382)
        Me.ButtonPrint.Name = "ButtonPrint"
        Me.ButtonPrint.Size = New System.Drawing.Size(75, 24)
        Me.ButtonPrint.TabIndex = 12
        Me.ButtonPrint.Text = "&Report"
        Me.ButtonPrint.Visible = False
        '
        'ProductIngredience
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(891, 410)
        Me.Controls.Add(Me.ButtonPrint)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBoxRemarks)
        Me.Controls.Add(Me.CheckBoxActive)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBoxSalesPrice)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBoxProfit)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBoxVAT)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBoxUnitCost)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxDescription)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxProductName)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.cboCategory)
        Me.Controls.Add(Me.cboSalesUnit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtProductCode)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "ProductIngredience"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Product"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtProductCode As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents cboSalesUnit As System.Windows.Forms.ComboBox
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxProductName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxUnitCost As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxVAT As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxProfit As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSalesPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxActive As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ButtonPrint As System.Windows.Forms.Button
    Friend WithEvents PRODUCT_CODE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_NAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SALES_PRICE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ACTIVE As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DESCRIPTION As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CATEGORY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SALES_UNIT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UNIT_COST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VAT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PROFIT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents REMARKS As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
