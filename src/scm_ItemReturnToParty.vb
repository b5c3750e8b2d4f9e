<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class scm_ItemReturnToParty
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents fields are visible across the assembly, and any method declared Handles on
    ''' one of them is attached when the field is assigned and detached when it is replaced; each
    ''' stays Nothing until assigned.
    ''' </summary>
    Friend WithEvents TextBoxWeightReturn As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents TextBoxSizeReturn As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents TextBoxWeight As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents TextBoxSize As TextBox
    ''' <summary>
    ''' A DataGridView column object can sit in only one grid's Columns collection at a time; adding
    ''' the same column to a second grid throws InvalidOperationException.
    ''' </summary>
    Friend WithEvents RETURN_SUPPLIER_NAME As DataGridViewTextBoxColumn
    Friend WithEvents RETURN_INVOICE_NUMBER As DataGridViewTextBoxColumn
    Friend WithEvents Batch As DataGridViewTextBoxColumn
    Friend WithEvents RETURN_SUPPLIER As DataGridViewTextBoxColumn
    Friend WithEvents RETURN_PRODUCT_NAME As DataGridViewTextBoxColumn
    Friend WithEvents Return_CostAmount As DataGridViewTextBoxColumn
    Friend WithEvents RETURN_VAT As DataGridViewTextBoxColumn
    Friend WithEvents RETURN_UNIT_PRICE As DataGridViewTextBoxColumn
    Friend WithEvents RETURN_RECEIVED_QUANTITY As DataGridViewTextBoxColumn
    Friend WithEvents RETURN_QUANTITY As DataGridViewTextBoxColumn
    Friend WithEvents RETURN_RECEIVED_WEIGHT As DataGridViewTextBoxColumn
    Friend WithEvents RETURN_WEIGHT As DataGridViewTextBoxColumn
    Friend WithEvents RETURN_RECEIVED_SIZE As DataGridViewTextBoxColumn
    Friend WithEvents RETURN_SIZE As DataGridViewTextBoxColumn
    Friend WithEvents ReceiveAmount As DataGridViewTextBoxColumn
    Friend WithEvents ReceiveAmountCash As DataGridViewTextBoxColumn
    Friend WithEvents RETURN_REMARKS As DataGridViewTextBoxColumn
    Friend WithEvents RETURN_ORDER_REF_NUMBER As DataGridViewTextBoxColumn
    Friend WithEvents RETURN_ITEM_CODE As DataGridViewTextBoxColumn
    Friend WithEvents Return_ExpireDate As DataGridViewTextBoxColumn
    ''' <summary>
    ''' RETURN_RETURN_DATE is the only column field typed CalendarColumn; every other column field
    ''' here is a DataGridViewTextBoxColumn.
    ''' </summary>
    Friend WithEvents RETURN_RETURN_DATE As CalendarColumn
    Friend WithEvents RETURN_RETURN_BY As DataGridViewTextBoxColumn
    Friend WithEvents RETURN_RECEIVED_DATE As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Unlike its neighbours this is a Button, so WithEvents lets a Handles clause bind its own
    ''' Click rather than any grid event.
    ''' </summary>
    Friend WithEvents ButtonDelete As Button
    ''' <summary>
    ''' A second set of column fields begins here, and several echo the first set under other names,
    ''' such as dgvBatch beside Batch and dgvSize beside RETURN_SIZE, so check which field a change
    ''' should touch.
    ''' </summary>
    Friend WithEvents ITEM_CODE As DataGridViewTextBoxColumn
    Friend WithEvents CHALLAN_NUMBER As DataGridViewTextBoxColumn
    Friend WithEvents SUPPLIER As DataGridViewTextBoxColumn
    Friend WithEvents RETURN_DATE As DataGridViewTextBoxColumn
    Friend WithEvents dgvBatch As DataGridViewTextBoxColumn
    Friend WithEvents QUANTITY As DataGridViewTextBoxColumn
    Friend WithEvents Weight As DataGridViewTextBoxColumn
    Friend WithEvents dgvSize As DataGridViewTextBoxColumn
    Friend WithEvents ITEM_PRICE As DataGridViewTextBoxColumn
    Friend WithEvents ORDER_REF_NUMBER As DataGridViewTextBoxColumn
    Friend WithEvents RETURN_BY As DataGridViewTextBoxColumn
    Friend WithEvents REMARKS As DataGridViewTextBoxColumn
    Friend WithEvents ENTRY_BY As DataGridViewTextBoxColumn
    Friend WithEvents ENTRY_ON As DataGridViewTextBoxColumn
    Friend WithEvents CostPrice As DataGridViewTextBoxColumn
    Friend WithEvents ReceiveDate As DataGridViewTextBoxColumn
    Friend WithEvents ExpireDate As DataGridViewTextBoxColumn

    ''' <summary>
    ''' A class-level Dim is Private, and this string starts as Nothing rather than an empty string.
    ''' </summary>
    Dim ItemName As String
    ''' <summary>
    ''' Double keeps decimal amounts in binary, so 3 * 0.1 gives 0.30000000000000004. Round before
    ''' showing, saving or comparing quantities, weights, sizes and prices with =.
    ''' </summary>
    Dim qty As Double
    ''' <summary>
    ''' These Doubles start at 0 when the form is built, so a zero alone cannot tell an unset value
    ''' from a real zero.
    ''' </summary>
    Dim item_weight As Double
    Dim item_size As Double
    Dim price As Double
End Class
