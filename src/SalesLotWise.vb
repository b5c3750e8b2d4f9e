Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SalesLotWise
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Grid column fields are declared WithEvents, so a method in this class can bind to their
    ''' events with a Handles clause. Each holds Nothing until an instance is assigned to it.
    ''' </summary>
    Friend WithEvents Total As DataGridViewTextBoxColumn
    Friend WithEvents VAT As DataGridViewTextBoxColumn
    Friend WithEvents VATP As DataGridViewTextBoxColumn
    Friend WithEvents SAVED_AMOUNT As DataGridViewTextBoxColumn
    Friend WithEvents OfferFromP As DataGridViewTextBoxColumn
    Friend WithEvents OfferToP As DataGridViewTextBoxColumn
    Friend WithEvents OfferDetailsP As DataGridViewTextBoxColumn
    Friend WithEvents ItemUnitCost As DataGridViewTextBoxColumn
    Friend WithEvents ReceiveDate As DataGridViewTextBoxColumn
    Friend WithEvents ProductPrice1 As DataGridViewTextBoxColumn
    Friend WithEvents ProductPrice2 As DataGridViewTextBoxColumn
    Friend WithEvents ProductPrice3 As DataGridViewTextBoxColumn
    Friend WithEvents ProductPrice4 As DataGridViewTextBoxColumn
    Friend WithEvents ProductPrice5 As DataGridViewTextBoxColumn
    Friend WithEvents ProductPrice6 As DataGridViewTextBoxColumn
    Friend WithEvents ProductQuantity1 As DataGridViewTextBoxColumn
    Friend WithEvents ProductQuantity2 As DataGridViewTextBoxColumn
    Friend WithEvents ProductQuantity3 As DataGridViewTextBoxColumn
    Friend WithEvents ProductQuantity4 As DataGridViewTextBoxColumn
    Friend WithEvents ProductQuantity5 As DataGridViewTextBoxColumn
    Friend WithEvents ProductQuantity6 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Friend access lets any code in the same assembly read or change these controls directly, not
    ''' only this form.
    ''' </summary>
    Friend WithEvents ComboBoxItemName As ComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents ButtonMemberUtilization As Button
    Friend WithEvents TextBoxMemberID As TextBox
    ''' <summary>
    ''' Two DateTimePicker fields. Nothing here links their values, so any rule that one date comes
    ''' before the other belongs to the code that reads them.
    ''' </summary>
    Friend WithEvents DTPFrom As DateTimePicker
    Friend WithEvents DTPTo As DateTimePicker
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    ''' <summary>
    ''' Another grid column, listed separately from the columns declared above.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn57 As DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxRecommendation As ComboBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents ComboBoxReference As ComboBox
    Friend WithEvents TextBoxDeliveryTo As TextBox
    Friend WithEvents Label17 As Label


End Class
