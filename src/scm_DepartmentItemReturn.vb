<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class scm_DepartmentItemReturn
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Being declared WithEvents, each field lets a method of this class with a matching Handles
    ''' clause attach to the object's events, and reassigning the field moves those handlers to the
    ''' new object; Friend makes it reachable from any code in the same assembly.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' In Windows Forms, ShowDialog on this dialog returns DialogResult.OK only when the user
    ''' confirms, and FileName holds the chosen path only after that.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Handlers for this combo box's selection events can be wired with a Handles clause on this
    ''' field, such as Handles ComboBoxDepartment.SelectedIndexChanged.
    ''' </summary>
    Friend WithEvents ComboBoxDepartment As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' These identifiers name only Visual Basic fields; binding a grid column to a data field
    ''' depends on the column's Name and DataPropertyName properties, not on the field's spelling.
    ''' </summary>
    Friend WithEvents CHALLAN_NUMBER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ITEM_CODE1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RETURN_FROM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RETURN_DATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BatchNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QUANTITY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CONSUME_WEIGHT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CONSUME_SIZE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ITEM_PRICE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ORDER_REF_NUMBER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RETURN_TO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents REMARKS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ENTRY_BY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ENTRY_ON As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CostPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LabelDepartment As System.Windows.Forms.Label
    ''' <summary>
    ''' Controls placed in a GroupBox's Controls collection move, show and hide with the box.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The unqualified types from here on, such as Button, compile only because
    ''' System.Windows.Forms is imported for this file or project. CalendarColumn, as on the line
    ''' for ExpireDate, resolves because this class sits inside the AlnoLia namespace.
    ''' </summary>
    Friend WithEvents ButtonClearAll As Button
    ''' <summary>
    ''' These are the same DataGridViewTextBoxColumn type as the fully qualified declarations above.
    ''' </summary>
    Friend WithEvents SN As DataGridViewTextBoxColumn
    Friend WithEvents ProductCode As DataGridViewTextBoxColumn
    Friend WithEvents ProductCodeSearch As DataGridViewTextBoxColumn
    Friend WithEvents dgvProductName As DataGridViewTextBoxColumn
    Friend WithEvents Qty As DataGridViewTextBoxColumn
    Friend WithEvents Stock As DataGridViewTextBoxColumn
    Friend WithEvents Weight As DataGridViewTextBoxColumn
    Friend WithEvents ItemStockInHandWeight As DataGridViewTextBoxColumn
    Friend WithEvents dgvSize As DataGridViewTextBoxColumn
    Friend WithEvents ItemStockInHandSize As DataGridViewTextBoxColumn
    Friend WithEvents Batch As DataGridViewTextBoxColumn
    Friend WithEvents ItemThickness As DataGridViewTextBoxColumn
    Friend WithEvents ItemCategory As DataGridViewTextBoxColumn
    Friend WithEvents ItemGrade As DataGridViewTextBoxColumn
    ''' <summary>
    ''' ExpireDate is the only column field here not typed as DataGridViewTextBoxColumn, so its
    ''' cells follow CalendarColumn's own cell type.
    ''' </summary>
    Friend WithEvents ExpireDate As CalendarColumn
    Friend WithEvents UnitPrice As DataGridViewTextBoxColumn
    Friend WithEvents TotalCostPrice As DataGridViewTextBoxColumn
    Friend WithEvents UnitSalePrice As DataGridViewTextBoxColumn
    Friend WithEvents UnitVATP As DataGridViewTextBoxColumn
    Friend WithEvents UnitVAT As DataGridViewTextBoxColumn
    Friend WithEvents TotalSalePrice As DataGridViewTextBoxColumn
    Friend WithEvents TotalPrice As DataGridViewTextBoxColumn

    ''' <summary>
    ''' This holds Nothing until something assigns it, so its Length can only be read after a
    ''' Nothing check.
    ''' </summary>
    Dim foundRows() As DataRow

End Class
