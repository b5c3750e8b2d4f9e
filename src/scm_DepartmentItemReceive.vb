' Declares a Windows Forms window built around a data grid whose columns describe received item
' lines: product code, name, batch, thickness, category, grade, expiry, quantity, weight, size,
' cost, sale price, VAT, stock and totals. A date picker, an invoice number box, a checkbox,
' buttons and labels sit alongside the grid. Controls are declared WithEvents, so form methods can
' attach to their events through Handles clauses. Invoice-level figures and a matched-row array
' are kept as form fields, so any method of the form can read and update them between calls.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class scm_DepartmentItemReceive
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These numbered text box columns are separate objects from the named SN to TotalPrice columns
    ''' further down. A DataGridViewColumn can belong to only one grid at a time.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateTimePickerDateFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckBoxAutoVatP As System.Windows.Forms.CheckBox
    Friend WithEvents LabelSaveAs As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ButtonSaveDraft As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LabelRemoveItem As System.Windows.Forms.Label
    Friend WithEvents TextBoxItemCodeS As System.Windows.Forms.TextBox
    ''' <summary>
    ''' WithEvents on a column only exposes events the column itself raises, such as Disposed. Cell
    ''' edits and value changes surface through the grid's own events instead.
    ''' </summary>
    Friend WithEvents SN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductCodeSearch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvProductName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Batch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemThickness As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemCategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemGrade As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' ExpireDate is typed as CalendarColumn, a class outside System.Windows.Forms, so its cells
    ''' follow that class's editing behaviour rather than plain text entry.
    ''' </summary>
    Friend WithEvents ExpireDate As CalendarColumn
    Friend WithEvents Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotaCostPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitSalePrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitVATP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitVAT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Stock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalSalePrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LabelReceivingAt As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxInvoiceNo As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button

    ''' <summary>
    ''' foundRows holds Nothing until assigned, so any read of it must allow for Nothing or a
    ''' zero-length array before indexing.
    ''' </summary>
    Dim foundRows() As DataRow
    ''' <summary>
    ''' These Double fields start at 0 for each new form instance and keep their values across
    ''' method calls until reassigned. Totals therefore carry over unless explicitly reset.
    ''' </summary>
    Dim LessDiscountAmount As Double
    Dim PreviousOutstandingAmount As Double
    Dim TotalOutstandingAmount As Double
    Dim TotalTradePrice As Double
    Dim TotalVAT As Double
    Dim NetInvoiceAmount As Double
    ''' <summary>
    ''' AccountCode starts as Nothing rather than an empty string.
    ''' </summary>
    Dim AccountCode As String

End Class
