' Declares one part of the partial Customer form class: the Windows Forms controls it holds as
' fields, and a few private working fields. Because the class is Partial, every field here is
' shared with all other parts of the same class, per form instance. The imported namespaces,
' including SqlClient, become available to code in this file.
Imports Microsoft.VisualBasic.FileIO
Imports System.Drawing.Imaging
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Customer
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend keeps these controls reachable from code elsewhere in the same assembly. WithEvents
    ''' lets Handles clauses in any part of this class bind to their events, and rebinds those
    ''' handlers if a field is reassigned.
    ''' </summary>
    Friend WithEvents ButtonEmailSave As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEMailSubject As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEmailMessage As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSendEmail As System.Windows.Forms.Button
    Friend WithEvents LabelEmailTo As System.Windows.Forms.Label
    Friend WithEvents TextBoxEmailTo As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Labels with numeric names sit beside the inputs they caption; the number alone says nothing
    ''' about which input that is.
    ''' </summary>
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxInitialAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTotalCreditLimit As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxOpeningAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxGeneralLimit As System.Windows.Forms.TextBox
    Friend WithEvents ButtonNewCustomer As System.Windows.Forms.Button
    Friend WithEvents ButtonShowAllCustomer As System.Windows.Forms.Button
    Friend WithEvents ButtonCreditLimitExpire As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents ButtonCustomerLedger As System.Windows.Forms.Button
    Friend WithEvents ButtonLogBook As System.Windows.Forms.Button
    Friend WithEvents CheckBoxIsDefault As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxShortName As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxInvoiceFormat As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each grid column is held in its own field, so code can reach a column directly instead of
    ''' looking it up by index or name string.
    ''' </summary>
    Friend WithEvents CUSTOMER_CODE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CUSTOMER_NAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CUSTOMER_TITLE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CUSTOMER_TYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CUSTOMER_ADDRESS_1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CUSTOMER_ADDRESS_2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CUSTOMER_ADDRESS_CITY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CUSTOMER_ADDRESS_ZIPCODE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CUSTOMER_ADDRESS_COUNTRY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CUSTOMER_TELEPHONE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CUSTOMER_FAX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CUSTOMER_MOBILE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CUSTOMER_EMAIL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CUSTOMER_WEB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PASSPORT As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This is a checkbox column, so its cells carry true/false values rather than text like the
    ''' columns around it.
    ''' </summary>
    Friend WithEvents CustomerActive As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CustomerShortName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InvoiceFormat As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The tab pages and their text boxes are separate fields; declaring them here does not by
    ''' itself place one control inside another.
    ''' </summary>
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxTermsAndConditions As System.Windows.Forms.TextBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxTradeTerms As System.Windows.Forms.TextBox

    ''' <summary>
    ''' A bare Dim at class level declares a Private field. CompanyDS stays Nothing until some
    ''' method assigns a DataSet, so any reader must check for that first.
    ''' </summary>
    Dim CompanyDS As DataSet
    Dim SearchValue As String
    ''' <summary>
    ''' Numeric fields start at 0 and reference fields at Nothing, so Checker and col read as 0
    ''' until set.
    ''' </summary>
    Dim Checker As Integer
    ''' <summary>
    ''' cbo starts as Nothing and is not a designer control, so it has no WithEvents binding.
    ''' </summary>
    Dim cbo As ComboBox

    Dim col As Integer

End Class
