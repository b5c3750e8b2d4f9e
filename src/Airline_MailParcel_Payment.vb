' Holds the designer-declared controls of a Windows Forms payment window: bank and branch pickers,
' a card number split over four text boxes with an authorization code, an alternative payment
' method with its details, a cheque details group, and grid columns for selectable parcel rows and
' recorded payments. Every control is declared WithEvents, so a Handles clause anywhere in this
' partial class can bind to its events. The last three fields are plain form-level state, not
' controls.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Airline_MailParcel_Payment
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ComboBoxBank As System.Windows.Forms.ComboBox
    Friend WithEvents LabelBankName As System.Windows.Forms.Label
    Friend WithEvents LabelAuthorizationCode As System.Windows.Forms.Label
    Friend WithEvents TextBoxAuthorizationCode As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The card number is typed across four separate text boxes, Part1 to Part4, so any code
    ''' reading the full number has to join their Text values in order.
    ''' </summary>
    Friend WithEvents TextBoxBankCardPart4 As System.Windows.Forms.TextBox
    Friend WithEvents LabelCardPart3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxBankCardPart3 As System.Windows.Forms.TextBox
    Friend WithEvents LabelCardPart2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxBankCardPart2 As System.Windows.Forms.TextBox
    Friend WithEvents LabelCardPart1 As System.Windows.Forms.Label
    Friend WithEvents LabelCardNo As System.Windows.Forms.Label
    Friend WithEvents TextBoxBankCardPart1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelCheckDetails As System.Windows.Forms.Label
    Friend WithEvents TextBoxOtherPaymentDetails As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxOtherPaymentMethod As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxOtherPayment As System.Windows.Forms.TextBox
    Friend WithEvents ButtonDueReport As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxParcelSenderType As ComboBox
    ''' <summary>
    ''' A check-box column, so each grid row carries a tick cell that code can read one row at a
    ''' time.
    ''' </summary>
    Friend WithEvents SelectParcelID As DataGridViewCheckBoxColumn
    Friend WithEvents Customer As DataGridViewTextBoxColumn
    Friend WithEvents ParcelID As DataGridViewTextBoxColumn
    Friend WithEvents SaleDates As DataGridViewTextBoxColumn
    Friend WithEvents Total As DataGridViewTextBoxColumn
    Friend WithEvents Discounts As DataGridViewTextBoxColumn
    Friend WithEvents VAT As DataGridViewTextBoxColumn
    Friend WithEvents Credit As DataGridViewTextBoxColumn
    Friend WithEvents InvoiceNumber As DataGridViewTextBoxColumn
    Friend WithEvents aParcelID As DataGridViewTextBoxColumn
    Friend WithEvents SalesDate As DataGridViewTextBoxColumn
    Friend WithEvents AdjustmentDate As DataGridViewTextBoxColumn
    Friend WithEvents ReceiptNumber As DataGridViewTextBoxColumn
    Friend WithEvents CashPayment As DataGridViewTextBoxColumn
    Friend WithEvents OtherPayment As DataGridViewTextBoxColumn
    Friend WithEvents OtherPaymentMethod As DataGridViewTextBoxColumn
    Friend WithEvents EntryBy As DataGridViewTextBoxColumn
    Friend WithEvents PaymentEntryOn As DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxCustomer As ComboBox
    Friend WithEvents DataGridViewTextBoxColumn17 As DataGridViewTextBoxColumn
    Friend WithEvents LabelUnselectAll As Label
    Friend WithEvents LabelSelectAl As Label
    Friend WithEvents LabelBankBranch As Label
    Friend WithEvents ComboBoxBankBranch As ComboBox
    Friend WithEvents GroupBoxChequeDetails As GroupBox

    ''' <summary>
    ''' Dim at class level means Private, and the field stays Nothing until some code assigns a
    ''' command to it.
    ''' </summary>
    Dim cmdSelect As OleDb.OleDbCommand
    ''' <summary>
    ''' A Date field is never Nothing; until assigned it holds Date.MinValue, midnight on 1 January
    ''' of year 1.
    ''' </summary>
    Dim saleDate As Date
    ''' <summary>
    ''' Kept as a String, not a Date, so it starts as Nothing and holds whatever text the assigning
    ''' code writes.
    ''' </summary>
    Dim EntryOn As String

End Class
