' Declares the designer-owned members of a Windows Forms form: grid columns for style, product,
' quantity, stock, packing, weight, price and delivery-date data, plus labels, a production-total
' text box and a few form-level state fields. Because the class is Partial, these members join the
' rest of the form's code at compile time. WithEvents lets handlers elsewhere in the class attach
' to these controls through Handles clauses.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class scm_PlanProduction
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each column is held in its own field, so other code in the class can reach cells through the
    ''' column object instead of an index or a name string.
    ''' </summary>
    Friend WithEvents SN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StyleNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StyleSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvProductName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RefPO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvProductCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FinishedGoodStock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductionQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CTN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StyleCTN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PONo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CBM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrossWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NetWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Unlike the other columns, these two date columns are typed as AlnoLia.CalendarColumn, so
    ''' their cell behaviour comes from that type rather than from DataGridViewTextBoxColumn.
    ''' </summary>
    Friend WithEvents BuyerProposedDeliveryDate As AlnoLia.CalendarColumn
    Friend WithEvents FactoryProposedDeliveryDate As AlnoLia.CalendarColumn
    Friend WithEvents PackingLength As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PackingHeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PackingWidth As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RefNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Stock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CuttingItems As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SwingItems As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FinishingItems As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTotalProduction As System.Windows.Forms.TextBox

    ''' <summary>
    ''' A class-level Dim makes these fields Private to the form. They start at 0, Nothing, 0 and
    ''' False until code in the class assigns them.
    ''' </summary>
    Dim DatagridStyleNoRow As Integer
    ''' <summary>
    ''' Holds Nothing until an array is assigned, so code must check for Nothing before reading its
    ''' length or indexing it.
    ''' </summary>
    Dim foundRows() As DataRow
    Dim frmshown As Integer
    Dim NoRecords As Boolean

End Class
