' Designer-generated part of a Windows form that declares its price, VAT, receive-date and batch
' grid columns, plus three form-level fields for row and state tracking.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class StockOutProductTransferDepartment
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UnitSalePrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitVATP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitVAT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalSalePrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' ReceiveDate is the only column here typed as CalendarColumn; the others are plain text-box
    ''' columns.
    ''' </summary>
    Friend WithEvents ReceiveDate As CalendarColumn
    Friend WithEvents BatchQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BatchReceiveDate As System.Windows.Forms.DataGridViewTextBoxColumn

    Dim DatagridProductNameRow As Integer
    ''' <summary>
    ''' Stays Nothing until an array is assigned, so reads before then must check for Nothing.
    ''' </summary>
    Dim foundRows() As DataRow
    ''' <summary>
    ''' Defaults to 0 until set.
    ''' </summary>
    Dim frmshown As Integer

End Class
