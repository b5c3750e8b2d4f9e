Imports System.Data.SqlClient
Imports AlnoLia.ClsMain.Secondary

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PMS_AccommodationPayment
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents BillDiscount As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Each Friend WithEvents field can be read by any code in the same assembly, and procedures of
    ''' this class may name it in a Handles clause; it holds Nothing until an object is assigned.
    ''' </summary>
    Friend WithEvents BillServiceCharge As DataGridViewTextBoxColumn
    Friend WithEvents Bill As DataGridViewTextBoxColumn
    Friend WithEvents BillReturn As DataGridViewTextBoxColumn
    Friend WithEvents BillPaid As DataGridViewTextBoxColumn
    Friend WithEvents BillDue As DataGridViewTextBoxColumn
    Friend WithEvents BillPayment As DataGridViewTextBoxColumn
    Friend WithEvents TextBoxServiceCharge As TextBox
    Friend WithEvents Label44 As Label
    ''' <summary>
    ''' Because these fields are WithEvents, assigning a different ComboBox to one of them unhooks
    ''' Handles-bound procedures from the old control and hooks them to the new one.
    ''' </summary>
    Friend WithEvents ComboBoxPaymentType As ComboBox
    Friend WithEvents TextBoxPaymentDetails As TextBox
    Friend WithEvents Label45 As Label
    Friend WithEvents ComboBoxReturnPaymentType As ComboBox
    Friend WithEvents TextBoxReturnPaymentDetails As TextBox
    Friend WithEvents Label46 As Label
    Friend WithEvents TextBoxTransactionID As TextBox
    Friend WithEvents Label47 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents TextBoxReturnTransactionID As TextBox
    Friend WithEvents ButtonPaymentRecords As Button
    ''' <summary>
    ''' Declaring a DataGridViewTextBoxColumn field does not by itself add that column to
    ''' DataGridView3 or to any other grid.
    ''' </summary>
    Friend WithEvents DataGridView3 As DataGridView
    Friend WithEvents DTPPaymentDateTo As DateTimePicker
    Friend WithEvents Label51 As Label
    Friend WithEvents DTPPaymentDateFrom As DateTimePicker
    Friend WithEvents Label52 As Label
    ''' <summary>
    ''' A column object held in one of these fields can sit in only one grid's Columns collection at
    ''' a time; adding it to a second grid raises an InvalidOperationException.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn28 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As DataGridViewTextBoxColumn
    Friend WithEvents ChargeItem As DataGridViewTextBoxColumn
    Friend WithEvents ChargeDiscount As DataGridViewTextBoxColumn
    Friend WithEvents ItemServiceCharge As DataGridViewTextBoxColumn
    Friend WithEvents ItemBill As DataGridViewTextBoxColumn
    Friend WithEvents PaidAmount As DataGridViewTextBoxColumn
    Friend WithEvents Returned As DataGridViewTextBoxColumn
    Friend WithEvents NetPay As DataGridViewTextBoxColumn
    Friend WithEvents CurrentReturn As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Controls placed inside GroupBoxSearch become its children, so hiding or disabling the group
    ''' box also hides or disables them.
    ''' </summary>
    Friend WithEvents GroupBoxSearch As GroupBox
    Friend WithEvents TextBoxSearchValue As TextBox
    Friend WithEvents dgvTrackNumber As DataGridViewTextBoxColumn
    Friend WithEvents PatientName As DataGridViewTextBoxColumn
    Friend WithEvents dgvEntryOn As DataGridViewTextBoxColumn
    Friend WithEvents dgvEntryBy As DataGridViewTextBoxColumn
    Friend WithEvents dgvTotalPayment As DataGridViewTextBoxColumn
    Friend WithEvents dgvNote As DataGridViewTextBoxColumn
    Friend WithEvents dgvPaymentType As DataGridViewTextBoxColumn
    Friend WithEvents dgvPaymentDetails As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Like every field above, this column is Nothing until assigned, so touching its members
    ''' earlier raises a NullReferenceException.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn30 As DataGridViewTextBoxColumn

    ''' <summary>
    ''' Dim at class level makes these fields Private to the form, and each new form instance gets
    ''' its own copies. One As clause after a comma list gives every listed name that type, so
    ''' dateFrom and dateTo are both DateTime. Both hold DateTime.MinValue until something assigns
    ''' them.
    ''' </summary>
    Dim dateFrom, dateTo As DateTime
#Region "Variables"
#End Region
End Class
