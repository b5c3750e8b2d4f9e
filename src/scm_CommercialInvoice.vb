' Designer-generated part of a Windows form class that declares a component container, eight grid
' text-box columns declared WithEvents, and two private state fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class scm_CommercialInvoice
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in this class handle these columns' events through Handles clauses.
    ''' </summary>
    Friend WithEvents CTN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CBM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrossWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NetWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Length As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvWidth As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvHeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BuyerProposedDeliveryDate As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Dim at class level makes this field Private; it starts at 0.
    ''' </summary>
    Dim frmshown As Integer
    ''' <summary>
    ''' Starts as False.
    ''' </summary>
    Dim NoRecords As Boolean
End Class
