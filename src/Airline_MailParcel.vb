' Declares the controls of a Windows Forms window as Friend WithEvents fields: labels, group
' boxes, text and combo boxes for two flight connections, a bank-branch selector, a net-amount
' box, item pricing grid columns and one button. The class is Partial and DesignerGenerated, and
' each field stays Nothing until an instance is assigned to it. A public auto-implemented string
' property, newtablecmd, can be read or set by any code that holds a reference to the form.
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports System.Drawing.Printing
Imports System.Drawing.Bitmap
Imports System.Convert
Imports System.String
Imports clsBarcode.ean
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Net.Mail


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Airline_MailParcel
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Being WithEvents, each field lets methods subscribe through Handles clauses, and assigning a
    ''' new instance moves those subscriptions to it.
    ''' </summary>
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxCustomer As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Controls ending in Con1 belong to the first flight connection and those ending in Con2 to
    ''' the second, with matching ORG and DEST combo boxes for each.
    ''' </summary>
    Friend WithEvents TextBoxFlightCon1 As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFlightCon2 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    ''' <summary>
    ''' The bank-branch combo box and its label are the only controls declared alongside this cheque
    ''' group.
    ''' </summary>
    Friend WithEvents GroupBoxChequeDetails As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxBankBranch As System.Windows.Forms.ComboBox
    Friend WithEvents LabelBankBranch As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFlightCon1ORG As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFlightCon1DEST As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFlightCon2ORG As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFlightCon2DEST As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each connection has three boxes, named for an increment rate, a maximum quantity and a rate,
    ''' mirrored for Con2.
    ''' </summary>
    Friend WithEvents TextBoxItemIncrRateCon1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxItemMaxQtyCon1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxItemCon1Rate As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBoxItemIncrRateCon2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxItemMaxQtyCon2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxItemCon2Rate As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' The net-amount text box is declared as a single field, with no per-connection copy.
    ''' </summary>
    Friend WithEvents TextBoxNetAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    ''' <summary>
    ''' From here on the column type is written without the System.Windows.Forms prefix used above,
    ''' so it compiles only while that namespace is imported.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn26 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As DataGridViewTextBoxColumn
    Friend WithEvents ItemCode As DataGridViewTextBoxColumn
    Friend WithEvents ItemName As DataGridViewTextBoxColumn
    Friend WithEvents ItemType As DataGridViewTextBoxColumn
    Friend WithEvents ItemUnitPrice As DataGridViewTextBoxColumn
    Friend WithEvents ItemUnitPriceA As DataGridViewTextBoxColumn
    Friend WithEvents ItemFixedRate As DataGridViewTextBoxColumn
    Friend WithEvents ItemMaxWeightForFixedRate As DataGridViewTextBoxColumn
    Friend WithEvents ItemIncrementRatePerKG As DataGridViewTextBoxColumn
    Friend WithEvents FR1 As DataGridViewTextBoxColumn
    Friend WithEvents M1 As DataGridViewTextBoxColumn
    Friend WithEvents IR1 As DataGridViewTextBoxColumn
    Friend WithEvents FR2 As DataGridViewTextBoxColumn
    Friend WithEvents M2 As DataGridViewTextBoxColumn
    Friend WithEvents IR2 As DataGridViewTextBoxColumn
    Friend WithEvents VATP As DataGridViewTextBoxColumn
    ''' <summary>
    ''' The weight, quantity and total columns include separate totals for each flight connection
    ''' before the subtotal, charge, discount, VAT and grand-total columns.
    ''' </summary>
    Friend WithEvents ItemWeight As DataGridViewTextBoxColumn
    Friend WithEvents Quantity As DataGridViewTextBoxColumn
    Friend WithEvents Total As DataGridViewTextBoxColumn
    Friend WithEvents FlightCon1Total As DataGridViewTextBoxColumn
    Friend WithEvents FlightCon2Total As DataGridViewTextBoxColumn
    Friend WithEvents SubTotal As DataGridViewTextBoxColumn
    Friend WithEvents ItemCharge As DataGridViewTextBoxColumn
    Friend WithEvents ItemDiscount As DataGridViewTextBoxColumn
    Friend WithEvents NetItemTotal As DataGridViewTextBoxColumn
    Friend WithEvents ItemVAT As DataGridViewTextBoxColumn
    Friend WithEvents GrandTotal As DataGridViewTextBoxColumn
    Friend WithEvents RoundingType As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Unlike the other controls, this button is also typed by its short name.
    ''' </summary>
    Friend WithEvents ButtonMailParcelinExcel As Button

#Region "Form Load"

    'The Calculated amount for the Selected Item in the textbox which can be changed

    Public Property newtablecmd As String
#End Region

End Class
