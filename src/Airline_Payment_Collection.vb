' Declares the controls and private fields of a Windows Forms payment collection window: data grid
' text columns, origin and destination combo boxes with labels for two flight connections, bill
' and due amount labels, and a button. The WithEvents declarations let event handlers bind to
' these controls through Handles clauses.
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Airline_Payment_Collection
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these grid columns reachable from any code in the same assembly, not only from
    ''' this form.
    ''' </summary>
    Friend WithEvents OtherPaymentMethod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EntryBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OtherPaymentDetails As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Note As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InvoiceNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FlightNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Each of the two connections has an origin and a destination combo box, and each combo box
    ''' has its own label.
    ''' </summary>
    Friend WithEvents LabelFlightCon1ORG As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFlightCon1ORG As System.Windows.Forms.ComboBox
    Friend WithEvents LabelFlightCon1DEST As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFlightCon1DEST As System.Windows.Forms.ComboBox
    Friend WithEvents LabelFlightCon2DEST As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFlightCon2DEST As System.Windows.Forms.ComboBox
    Friend WithEvents LabelFlightCon2ORG As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFlightCon2ORG As System.Windows.Forms.ComboBox
    Friend WithEvents LabelFlightBill As System.Windows.Forms.Label
    Friend WithEvents LabelFlightDueAmount As System.Windows.Forms.Label
    Friend WithEvents LabelFlightCon1Bill As System.Windows.Forms.Label
    Friend WithEvents LabelFlightCon1DueAmount As System.Windows.Forms.Label
    Friend WithEvents LabelFlightCon2Bill As System.Windows.Forms.Label
    Friend WithEvents LabelFlightCon2DueAmount As System.Windows.Forms.Label
    Friend WithEvents ButtonEBTinExcel As System.Windows.Forms.Button

    ''' <summary>
    ''' Dim at class level makes these fields Private; the integers start at 0 and cbo starts as
    ''' Nothing until assigned.
    ''' </summary>
    Dim Checker As Integer
    Dim cbo As ComboBox
    Dim col As Integer
    Dim frmshown As Integer
    ''' <summary>
    ''' CustomerId is Nothing until it is set, so any code that reads it must allow for an unset
    ''' value.
    ''' </summary>
    Private CustomerId As String
End Class
