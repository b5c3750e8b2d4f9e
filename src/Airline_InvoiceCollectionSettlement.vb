' Declares the controls of a Windows Forms screen for settling invoices against payment
' collections. It has location, branch and receive-from-type selectors, a code box and a from/to
' date pair. Buttons cover showing payment records, saving and a settlement report. Three grids
' hold payments, invoices and invoice items, and five caption/value label pairs carry totals.
' Every control is a Friend WithEvents field, so handlers in the class can bind with Handles
' clauses and stay attached if a new instance is assigned to the field. The DesignerGenerated
' attribute marks the class as maintained by the Windows Forms Designer, which may rewrite hand
' edits.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Airline_InvoiceCollectionSettlement
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Text-box columns 1 through 31 are all declared, but not in numeric order. Their order here
    ''' says nothing about on-screen column order, which follows each column's DisplayIndex and the
    ''' order it is added to a grid.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn6 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label10 As Global.System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn20 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' CalendarColumn is not a System.Windows.Forms type and carries no Global qualifier, so it
    ''' resolves through the project's own namespaces and imports; moving it to another namespace
    ''' requires updating this field.
    ''' </summary>
    Friend WithEvents CalendarColumn1 As CalendarColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox's SelectedValue and SelectedItem are Nothing when nothing is selected, so code
    ''' reading these selectors must handle an empty choice.
    ''' </summary>
    Friend WithEvents ComboBoxLocation As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ButtonShowPaymentRecords As System.Windows.Forms.Button
    ''' <summary>
    ''' The two pickers are independent controls: nothing here stops the To date from being earlier
    ''' than the From date.
    ''' </summary>
    Friend WithEvents DateTimePickerDateTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerDateFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxBranch As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCode As System.Windows.Forms.TextBox
    Friend WithEvents LabelID As System.Windows.Forms.Label
    ''' <summary>
    ''' Unlike the other fields, this name uses lowercase "box"; Handles clauses and other
    ''' references must match it as spelled.
    ''' </summary>
    Friend WithEvents ComboboxReceiveFromType As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridViewPayments As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' The labels alternate between a value label and a LabelPaymentHead caption label, with
    ''' numbers 5 down to 1. Only the value labels are named for the amount they show.
    ''' </summary>
    Friend WithEvents LabelUnsetteledAmount As System.Windows.Forms.Label
    Friend WithEvents LabelPaymentHead5 As System.Windows.Forms.Label
    Friend WithEvents LabelSetteledAmount As System.Windows.Forms.Label
    Friend WithEvents LabelPaymentHead4 As System.Windows.Forms.Label
    Friend WithEvents LabelTotalDue As System.Windows.Forms.Label
    Friend WithEvents LabelPaymentHead3 As System.Windows.Forms.Label
    Friend WithEvents LabelTotalPaymentReceive As System.Windows.Forms.Label
    Friend WithEvents LabelPaymentHead2 As System.Windows.Forms.Label
    Friend WithEvents LabelTotalInvoiceAmount As System.Windows.Forms.Label
    Friend WithEvents LabelPaymentHead1 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewInvoice As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonSettlementReport As System.Windows.Forms.Button
    Friend WithEvents DataGridViewInvoiceItems As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' A checkbox cell's Value can be Nothing until a user or code sets it, so code reading this
    ''' column should not assume a Boolean is present.
    ''' </summary>
    Friend WithEvents Settle As System.Windows.Forms.DataGridViewCheckBoxColumn

    ''' <summary>
    ''' A class-level Dim is Private, and this Integer starts at 0 for each new form instance.
    ''' </summary>
    Dim frmShown As Integer

End Class
