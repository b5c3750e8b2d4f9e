' Declares the controls of a Windows Forms window for building budget bills from supplier,
' bill-head, reference, amount and date inputs, with grids for bills and bill accounts and buttons
' to add, save, print, search and clear. Every control field is Friend WithEvents, so code in the
' same assembly can reach it and handlers can attach through Handles clauses. Assigning a new
' control to such a field detaches those handlers from the old control and attaches them to the
' new one. The DesignerGenerated attribute marks the class as maintained by the Windows Forms
' designer, which can rewrite this control list when the form is edited visually. Three private
' Integer fields hold form-level state.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BudgetBillGenerate
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The numbered text columns follow no order, and their order here sets nothing about where
    ''' they appear. A grid shows columns in the order of its Columns collection and their
    ''' DisplayIndex values.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxParticulars As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxInvoiceNo As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonClearForm As System.Windows.Forms.Button
    Friend WithEvents ButtonShow As System.Windows.Forms.Button
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    ''' <summary>
    ''' DTPFrom and DTPTo make up one date range, and DateTimePickerDateFrom and
    ''' DateTimePickerDateTo below make up a second. Each pair is a separate set of controls, so a
    ''' filter must read the pair it belongs to.
    ''' </summary>
    Friend WithEvents DTPTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxBillAmount As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxReferenceNo As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSupplierID As System.Windows.Forms.TextBox
    Friend WithEvents LabelBillNo As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents ButtonPrintVoucher As System.Windows.Forms.Button
    ''' <summary>
    ''' The field name is used exactly as spelled. Renaming it means updating every reference and
    ''' every Handles clause that names it.
    ''' </summary>
    Friend WithEvents TextBoxGenratedBillNo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerReceiveDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents ComboBoxSupplier As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxSearch As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents LabelReceiveNo As System.Windows.Forms.Label
    ''' <summary>
    ''' DataGridView1, DataGridViewBillAccounts and DataGridViewBills are three distinct grids. Each
    ''' owns its own Columns collection, and a column instance can belong to only one grid at a
    ''' time.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TextBoxBudgetBillReceiveNo As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePickerDateTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerDateFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ButtonSearch1 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxBillHeads As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxNetAmount As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewBillAccounts As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewBills As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonAddBill As System.Windows.Forms.Button
    Friend WithEvents ButtonAddDeduction As System.Windows.Forms.Button
    ''' <summary>
    ''' These columns carry domain names, unlike the numbered ones above. Their header text and data
    ''' binding come from their property settings, not from these field names.
    ''' </summary>
    Friend WithEvents TINNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BINNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BillFor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BillRefNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProcessPaidReward As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LastBill As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LastBillBalance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExcessAllocation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExcessAllocationLetterNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReducedAllocation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReducedAllocationLetterNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SupplierName As System.Windows.Forms.DataGridViewTextBoxColumn

#Disable Warning IDE0044 ' Add readonly modifier
    ''' <summary>
    ''' This Integer starts at 0 until assigned. It is declared without ReadOnly, so it can change
    ''' after construction.
    ''' </summary>
    Private formShown As Integer
#Enable Warning IDE0044 ' Add readonly modifier
#Disable Warning IDE0051 ' Remove unused private members
    ''' <summary>
    ''' col and CurrentRowNo are Integers that start at 0. They are private, so only this class can
    ''' change them.
    ''' </summary>
    Private col As Integer
    Private CurrentRowNo As Integer
#Enable Warning IDE0051 ' Remove unused private members

End Class
