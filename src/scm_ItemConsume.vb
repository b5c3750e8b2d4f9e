<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class scm_ItemConsume
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for non-control components owned by the form; as a Private field, only code in
    ''' this partial class can set or read it, and it stays Nothing until assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any method in this partial class handle this control's events through a
    ''' Handles clause, and the same holds for every Friend WithEvents field below.
    ''' </summary>
    Friend WithEvents CheckBoxIncludeDefaultVAT As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxInvNo As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Friend makes this and the following fields reachable from any code in the same assembly, not
    ''' only from this form.
    ''' </summary>
    Friend WithEvents DataGridViewMaterialReceive As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' From here on the control types are written without a namespace, so they resolve only while
    ''' System.Windows.Forms is imported at file or project level.
    ''' </summary>
    Friend WithEvents CheckBoxPadPrint As CheckBox
    ''' <summary>
    ''' Declaring a column field does not put it into a grid; which grid owns each column, and in
    ''' what order, comes from that grid's Columns collection.
    ''' </summary>
    Friend WithEvents CHALLAN_NUMBER As DataGridViewTextBoxColumn
    Friend WithEvents ITEM_CODE1 As DataGridViewTextBoxColumn
    Friend WithEvents CONSUME_TYPE As DataGridViewTextBoxColumn
    Friend WithEvents CONSUME_DATE As DataGridViewTextBoxColumn
    Friend WithEvents BatchNo As DataGridViewTextBoxColumn
    Friend WithEvents QUANTITY As DataGridViewTextBoxColumn
    Friend WithEvents CONSUME_WEIGHT As DataGridViewTextBoxColumn
    Friend WithEvents CONSUME_SIZE As DataGridViewTextBoxColumn
    Friend WithEvents ITEM_PRICE As DataGridViewTextBoxColumn
    Friend WithEvents ORDER_REF_NUMBER As DataGridViewTextBoxColumn
    Friend WithEvents CONSUME_BY As DataGridViewTextBoxColumn
    Friend WithEvents REMARKS As DataGridViewTextBoxColumn
    Friend WithEvents ENTRY_BY As DataGridViewTextBoxColumn
    Friend WithEvents ENTRY_ON As DataGridViewTextBoxColumn
    Friend WithEvents CostPrice As DataGridViewTextBoxColumn
    ''' <summary>
    ''' This button sits among the column fields only in source; declaration order has no effect on
    ''' layout or tab order.
    ''' </summary>
    Friend WithEvents ButtonDelete As Button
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
    ''' Unlike its neighbours, this column is typed CalendarColumn rather than
    ''' DataGridViewTextBoxColumn.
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
    ''' This stays Nothing until something assigns it, so code that reads it before a lookup must
    ''' check for Nothing first.
    ''' </summary>
    Dim foundRows() As DataRow

End Class
