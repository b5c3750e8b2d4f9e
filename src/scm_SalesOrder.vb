Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class scm_SalesOrder
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Both delivery-date columns are typed as AlnoLia.CalendarColumn, not as text box columns, so
    ''' their cells are edited and valued through that type.
    ''' </summary>
    Friend WithEvents BuyerProposedDeliveryDate As AlnoLia.CalendarColumn
    Friend WithEvents FactoryProposedDeliveryDate As AlnoLia.CalendarColumn
    Friend WithEvents Remarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StockQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InventoryDetails As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvProductName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StyleGroup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StyleSubGroup As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' An unassigned Integer field is 0, which is also a valid grid row index, so before its first
    ''' assignment this points at the first row rather than at "no row".
    ''' </summary>
    Private DatagridProductNameRow As Integer
    ''' <summary>
    ''' Nothing until an array is assigned, so reading its Length or indexing it before then raises
    ''' NullReferenceException; check for Nothing first.
    ''' </summary>
    Private foundRows() As DataRow
    ''' <summary>
    ''' Starts at 0 before any assignment; any code that branches on this value sees the 0 case
    ''' first.
    ''' </summary>
    Private DisplayStatus As Integer
    ''' <summary>
    ''' The form's own data set, emptied with ds when the form is disposed.
    ''' </summary>
    Private dsSales As New DataSet
End Class
