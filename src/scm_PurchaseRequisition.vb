' Declares the fields of a purchase requisition window: header inputs for the requisition and its
' preparer, two pairs of date-range pickers, status, type and mode combo boxes, action buttons, a
' line-item grid with its columns held as separate fields, and three private working fields. The
' declarations create no objects, so every control and column field is Nothing until code assigns
' it. WithEvents on the control and column fields lets handlers in any part of this partial class
' attach through Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class scm_PurchaseRequisition
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control reachable from other code in the same assembly. WithEvents means
    ''' that assigning a new instance to a field moves any Handles-bound handlers to that instance
    ''' and detaches them from the old one.
    ''' </summary>
    Friend WithEvents ButtonSearchProductionNo As System.Windows.Forms.Button
    Friend WithEvents ComboBoxRequisitionMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSalesOrderNo As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxProductionNo As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRequisitionPreparedByDepartment As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRequisitionPreparedByDesignation As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxRequisitionType As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelRemoveItem As System.Windows.Forms.Label
    Friend WithEvents ButtonUpdate As System.Windows.Forms.Button
    ''' <summary>
    ''' DateTimePickerDateFrom/DateTimePickerDateTo and DTPFrom/DTPTo are two separate pairs of
    ''' range pickers, so changing one pair does not change the other.
    ''' </summary>
    Friend WithEvents DateTimePickerDateTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerDateFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonStockStatus As System.Windows.Forms.Button
    Friend WithEvents ButtonClear As System.Windows.Forms.Button
    Friend WithEvents ButtonSearch As System.Windows.Forms.Button
    Friend WithEvents TextBoxRequisitionNumber As System.Windows.Forms.TextBox
    Friend WithEvents LabelRequisitionNumber As System.Windows.Forms.Label
    Friend WithEvents ComboBoxRequisitionStatus As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonPrintPreview As System.Windows.Forms.Button
    Friend WithEvents TextBoxRequisitionNote As System.Windows.Forms.TextBox
    Friend WithEvents LabelNote As System.Windows.Forms.Label
    Friend WithEvents TextBoxRequisitionPreparedBy As System.Windows.Forms.TextBox
    Friend WithEvents LabelPreparedBy As System.Windows.Forms.Label
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents DateTimePickerRequisitionDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelRequisitionDate As System.Windows.Forms.Label
    ''' <summary>
    ''' The grid's line-item columns are declared below as their own fields, so code can name a
    ''' column directly rather than look it up by index or header text.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ComboBoxProductName As System.Windows.Forms.ComboBox
    Friend WithEvents LabelApprovedBy As System.Windows.Forms.Label
    Friend WithEvents LabelRequisitionStatus As System.Windows.Forms.Label
    Friend WithEvents LabelSupplier As System.Windows.Forms.Label
    Friend WithEvents TextBoxRequisitionApprovedBy As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DTPFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents DTPTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' Field declaration order does not set the order of the columns in the grid.
    ''' </summary>
    Friend WithEvents SN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Requisition As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InventoryCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductCodeSearch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemCategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemThickness As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StockQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PR_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RemainQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LastPRate As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' NeedByDate is the only column whose type is not DataGridViewTextBoxColumn, so code that
    ''' casts every column or cell to the text-box type would fail on it.
    ''' </summary>
    Friend WithEvents NeedByDate As CalendarColumn
    Friend WithEvents Remarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StockWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StockSize As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Dim at class level declares private fields. This Integer starts at 0, so before it is first
    ''' assigned it cannot be told apart from a real first-row index.
    ''' </summary>
    Dim DatagridProductNameRow As Integer
    ''' <summary>
    ''' The array starts as Nothing, so reading its Length or elements before something assigns it
    ''' throws a NullReferenceException.
    ''' </summary>
    Dim foundRows() As DataRow
    ''' <summary>
    ''' Like the row index above, this Integer starts at 0 for each new instance of the form.
    ''' </summary>
    Dim frmshown As Integer

End Class
