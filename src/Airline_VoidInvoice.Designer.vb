<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Airline_VoidInvoice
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
        Me.TextBoxInvoiceNo = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.InvoiceNumber = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InvoiceDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InvoiceTo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InvoiceAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Currency = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InvoiceNote = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EntryOn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Branch = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvLocation = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ButtonVoidReq = New System.Windows.Forms.Button
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBoxInvoiceNo
        '
        Me.TextBoxInvoiceNo.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxInvoiceNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInvoiceNo.Location = New System.Drawing.Point(85, 26)
        Me.TextBoxInvoiceNo.MaxLength = 50
        Me.TextBoxInvoiceNo.Name = "TextBoxInvoiceNo"
        Me.TextBoxInvoiceNo.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxInvoiceNo.TabIndex = 878
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Location = New System.Drawing.Point(8, 30)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 13)
        Me.Label14.TabIndex = 879
        Me.Label14.Text = "Invoice No.:"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.InvoiceNumber, Me.InvoiceDate, Me.InvoiceTo, Me.InvoiceAmount, Me.Currency, Me.InvoiceNote, Me.EntryBy, Me.EntryOn, Me.Branch, Me.dgvLocation})
        Me.DataGridView2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView2.Location = New System.Drawing.Point(12, 83)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.Size = New System.Drawing.Size(776, 231)
        Me.DataGridView2.TabIndex = 930
        '
        'InvoiceNumber
        '
        Me.InvoiceNumber.HeaderText = "Invoice No."
        Me.InvoiceNumber.Name = "InvoiceNumber"
        Me.InvoiceNumber.ReadOnly = True
        '
        'InvoiceDate
        '
        Me.InvoiceDate.HeaderText = "Invoice Date"
        Me.InvoiceDate.Name = "InvoiceDate"
        Me.InvoiceDate.ReadOnly = True
        '
        'InvoiceTo
        '
        Me.InvoiceTo.HeaderText = "InvoiceTo"
        Me.InvoiceTo.Name = "InvoiceTo"
        Me.InvoiceTo.ReadOnly = True
        '
        'InvoiceAmount
        '
        Me.InvoiceAmount.HeaderText = "Amount"
        Me.InvoiceAmount.Name = "InvoiceAmount"
        Me.InvoiceAmount.ReadOnly = True
        '
        'Currency
        '
        Me.Currency.HeaderText = "Currency"
        Me.Currency.Name = "Currency"
        Me.Currency.ReadOnly = True
        Me.Currency.Width = 80
        '
        'InvoiceNote
        '
        Me.InvoiceNote.HeaderText = "Note"
        Me.InvoiceNote.Name = "InvoiceNote"
        Me.InvoiceNote.ReadOnly = True
        '
        'EntryBy
        '
        Me.EntryBy.HeaderText = "EntryBy"
        Me.EntryBy.Name = "EntryBy"
        Me.EntryBy.ReadOnly = True
        '
        'EntryOn
        '
        Me.EntryOn.HeaderText = "EntryOn"
        Me.EntryOn.Name = "EntryOn"
        Me.EntryOn.ReadOnly = True
        '
        'Branch
        '
        Me.Branch.HeaderText = "Branch"
        Me.Branch.Name = "Branch"
        Me.Branch.ReadOnly = True
        '
        'dgvLocation
        '
        Me.dgvLocation.HeaderText = "Location"
        Me.dgvLocation.Name = "dgvLocation"
        Me.dgvLocation.ReadOnly = True
        '
        'ButtonVoidReq
        '
        Me.ButtonVoidReq.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonVoidReq.Location = New System.Drawing.Point(698, 359)
        Me.ButtonVoidReq.Name = "ButtonVoidReq"
        Me.ButtonVoidReq.Size = New System.Drawing.Size(90, 43)
        Me.ButtonVoidReq.TabIndex = 973
        Me.ButtonVoidReq.Text = "Void"
        Me.ButtonVoidReq.UseVisualStyleBackColor = True
        '
        'Airline_VoidInvoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.ButtonVoidReq)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.TextBoxInvoiceNo)
        Me.Controls.Add(Me.Label14)
        Me.Name = "Airline_VoidInvoice"
        Me.Text = "Airline_VoidInvoice"
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxInvoiceNo As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents InvoiceNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InvoiceDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InvoiceTo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InvoiceAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Currency As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InvoiceNote As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EntryBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EntryOn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Branch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvLocation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonVoidReq As System.Windows.Forms.Button
End Class
