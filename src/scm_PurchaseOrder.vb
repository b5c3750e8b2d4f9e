' Declares the controls and grid columns of the scm_PurchaseOrder form as the designer-generated
' part of its partial class. Each control is a WithEvents field, so any method of the class can
' bind to its events with a Handles clause. The grid columns come in two sets, one mostly named
' with a trailing 1 and one without. The foundRows array is shared state that the class's methods
' can read and assign.
Imports System.Data.SqlClient
Imports System.Windows.Forms.ListBox
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.ControlChars
Imports System.Net.Mail
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class scm_PurchaseOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the container for non-visual components. It stays Nothing until some code assigns it,
    ''' so any use of it must allow for Nothing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' This column uses AlnoLia.CalendarColumn, a column type from this namespace rather than a
    ''' standard one, so the form only builds where that type is available.
    ''' </summary>
    Friend WithEvents CalendarColumn1 As AlnoLia.CalendarColumn
    ''' <summary>
    ''' These three columns keep numbered default names, so their role is fixed only by whatever
    ''' code configures them.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Because the field is declared WithEvents, its Click event reaches any method of the class
    ''' declared with Handles ButtonPOStatus.Click. Renaming the field breaks that binding.
    ''' </summary>
    Friend WithEvents ButtonPOStatus As System.Windows.Forms.Button
    ''' <summary>
    ''' The columns in this set mostly end in 1, except Supplier, LastPRate, PR_Qty, UnitPrice,
    ''' NeedByDate and dgvRemarks. The set parallels the unsuffixed set below, so renaming a column
    ''' means updating any code that looks it up by name.
    ''' </summary>
    Friend WithEvents SN1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Selection1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InventoryCode1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductCodeSearch1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemName1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemCategory1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemThickness1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Supplier As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderQuantity1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StockQuantity1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LastPRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PR_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NeedByDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvRemarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderWeight1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StockWeight1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderSize1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StockSize1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Compared with the first set, this set adds ItemDescription, a calendar-typed DeliveryDate,
    ''' and separate unit and total price columns. It has no supplier or PR_Qty column.
    ''' </summary>
    Friend WithEvents SN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Selection As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InventoryCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductCodeSearch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LastPurchaseRate As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Like CalendarColumn1, this column depends on AlnoLia.CalendarColumn, so it needs that type
    ''' to build and to appear in the designer.
    ''' </summary>
    Friend WithEvents DeliveryDate As AlnoLia.CalendarColumn
    Friend WithEvents Remarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemCategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemThickness As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemUnitPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemTotalPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StockQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StockWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StockSize As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Declared with Dim at class level, this array is Private and stays Nothing until assigned.
    ''' Code must test it for Nothing before reading Length or indexing into it.
    ''' </summary>
    Dim foundRows() As DataRow
End Class
