' Declares the designer-managed controls and grid columns of a partial Windows Forms form, along
' with three fields that hold values between its event handlers. Because the fields are
' WithEvents, handlers elsewhere in the class can attach through Handles clauses.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices.ComTypes
Imports AlnoLia.ModuleFormFields
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class StockOutProductPartyReturn
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from anywhere in the assembly. Assigning a new
    ''' instance to a WithEvents field moves any Handles-bound handlers from the old object to the
    ''' new one.
    ''' </summary>
    Friend WithEvents ButtonStock As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents TextBoxItem As TextBox
    ''' <summary>
    ''' The RETURN_-prefixed columns are separate objects from the similarly named unprefixed
    ''' columns below, so settings changed on one set do not affect the other.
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
    Friend WithEvents ReceiveAmount As DataGridViewTextBoxColumn
    Friend WithEvents ReceiveAmountCash As DataGridViewTextBoxColumn
    Friend WithEvents RETURN_REMARKS As DataGridViewTextBoxColumn
    Friend WithEvents RETURN_ORDER_REF_NUMBER As DataGridViewTextBoxColumn
    Friend WithEvents RETURN_ITEM_CODE As DataGridViewTextBoxColumn
    Friend WithEvents Return_ExpireDate As DataGridViewTextBoxColumn
    ''' <summary>
    ''' This is the only column typed as CalendarColumn; every other column here is a
    ''' DataGridViewTextBoxColumn.
    ''' </summary>
    Friend WithEvents RETURN_RETURN_DATE As CalendarColumn
    Friend WithEvents RETURN_RETURN_BY As DataGridViewTextBoxColumn
    Friend WithEvents RETURN_RECEIVED_DATE As DataGridViewTextBoxColumn
    Friend WithEvents ITEM_CODE As DataGridViewTextBoxColumn
    Friend WithEvents CHALLAN_NUMBER As DataGridViewTextBoxColumn
    Friend WithEvents SUPPLIER As DataGridViewTextBoxColumn
    Friend WithEvents RETURN_DATE As DataGridViewTextBoxColumn
    Friend WithEvents dgvBatch As DataGridViewTextBoxColumn
    Friend WithEvents QUANTITY As DataGridViewTextBoxColumn
    Friend WithEvents ITEM_PRICE As DataGridViewTextBoxColumn
    Friend WithEvents ORDER_REF_NUMBER As DataGridViewTextBoxColumn
    Friend WithEvents RETURN_BY As DataGridViewTextBoxColumn
    Friend WithEvents REMARKS As DataGridViewTextBoxColumn
    Friend WithEvents ENTRY_BY As DataGridViewTextBoxColumn
    Friend WithEvents ENTRY_ON As DataGridViewTextBoxColumn
    Friend WithEvents CostPrice As DataGridViewTextBoxColumn
    Friend WithEvents ReceiveDate As DataGridViewTextBoxColumn
    Friend WithEvents ExpireDate As DataGridViewTextBoxColumn

    'Data Members
    ''' <summary>
    ''' Class-level Dim fields are Private to the form and keep their values between event handlers
    ''' for the form's lifetime. A String field starts as Nothing. VB's = and &amp; treat Nothing
    ''' like an empty string, but calling an instance method such as Trim on it throws
    ''' NullReferenceException.
    ''' </summary>
    Dim ItemName As String
    ''' <summary>
    ''' Unlike ItemName, these Double fields start at 0 rather than Nothing, so reading them before
    ''' any assignment yields 0 instead of throwing.
    ''' </summary>
    Dim qty As Double
    Dim price As Double

End Class
