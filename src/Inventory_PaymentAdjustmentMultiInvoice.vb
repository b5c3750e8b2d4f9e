' Declares a Windows form's data grid columns, one checkbox column followed by ten text columns,
' along with three form-level fields for a database command, a date and a text value.
Imports System
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inventory_PaymentAdjustmentMultiInvoice
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so that methods can handle column events with Handles clauses; this is
    ''' the only column of checkbox cells.
    ''' </summary>
    Friend WithEvents SelectInvoice1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents TrackNumber1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Customer1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Invoice1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaleDates1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Credit1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Discounts1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SpecialDiscountOnPayment1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VAT1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReturnAmount1 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' As a field, it keeps the last assigned command between method calls.
    ''' </summary>
    Dim cmdSelect As OleDb.OleDbCommand
    ''' <summary>
    ''' Holds Date.MinValue until something assigns it.
    ''' </summary>
    Dim saleDate As Date
    ''' <summary>
    ''' Holds Nothing until assigned, so string methods called on it first would throw.
    ''' </summary>
    Dim EntryOn As String

End Class
