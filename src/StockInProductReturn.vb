Imports System.Data.SqlClient
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class StockInProductReturn
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each column field is declared WithEvents, so a method in this partial class can subscribe to
    ''' its events with a Handles clause; dropping WithEvents or renaming the field breaks such
    ''' clauses at compile time. Friend lets other code in the same assembly reach the column
    ''' directly.
    ''' </summary>
    Friend WithEvents ProductNameReturn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BatchNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReturnQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaleReturnAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaleReturnAmountCash As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents REMARKS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SALE_DATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SALE_PRICE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ENTRY_BY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ENTRY_ON As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' CustomerName1 and TrackNumber1 are column objects separate from CustomerName and TrackNumber
    ''' declared further down, so code must pick the field that belongs to the grid it targets.
    ''' </summary>
    Friend WithEvents SaleInvoiceNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustomerName1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TrackNumber1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_CODE As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The Text of this TextBox is always a String, so any numeric use of what is typed needs an
    ''' explicit conversion first.
    ''' </summary>
    Friend WithEvents TextBoxItem As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Click handler written as Handles Button1.Click depends on this field keeping its name and
    ''' its WithEvents modifier.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents INVOICE_NUMBER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InventoryDue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustomerName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SALES_DATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TrackNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_NAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Quantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SALE_AMOUNT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DISCOUNT_AMOUNT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DISCOUNT_P As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SALES_PERSON As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UNIT_PRICE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ITEM_CODE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CostAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReceiveDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpireDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BATCH As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn49 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn50 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' A class-level Dim declares a Private field, with the same access as the Private fields
    ''' below. Until code assigns them, the String fields are Nothing, the numeric fields are 0 and
    ''' bDeleteRecords is False.
    ''' </summary>
    Dim IngredienceDS As DataSet
    ''' <summary>
    ''' An OleDbCommand runs only over an OleDbConnection, so it cannot share a SqlConnection even
    ''' though SqlClient is imported too.
    ''' </summary>
    Dim cmdSelect As OleDbCommand
    ''' <summary>
    ''' Dates held as text must be parsed before comparing or subtracting them; as plain strings
    ''' "10/01" sorts before "9/30".
    ''' </summary>
    Private saleDate As String
    Private ReturnDate As String
    ''' <summary>
    ''' Double stores amounts in binary, so values such as 0.1 are approximate; 0.1 + 0.2 gives
    ''' 0.30000000000000004 rather than 0.3.
    ''' </summary>
    Private price As Double
    ''' <summary>
    ''' qty is Integer while ReturnQuantity is Double. Converting a fractional Double into qty
    ''' rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Private qty As Integer
End Class
