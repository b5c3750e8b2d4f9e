<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class InventoryPriceQuotation
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The Windows Forms Designer declares these fields, so hand edits here can be overwritten the
    ''' next time the form is changed in the designer.
    ''' </summary>
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Declaring a field WithEvents makes Visual Basic attach any Sub whose Handles clause names it
    ''' each time the field is assigned, and detach that Sub from the previous object, so replacing
    ''' a button instance at run time moves its handlers to the new instance.
    ''' </summary>
    Friend WithEvents ButtonStockStatus As System.Windows.Forms.Button
    Friend WithEvents ButtonClear As System.Windows.Forms.Button
    Friend WithEvents ButtonSearch As System.Windows.Forms.Button
    ''' <summary>
    ''' A TextBox returns an empty String rather than Nothing when it holds no text, so code using
    ''' the quotation number as a number must parse it and handle the blank case itself.
    ''' </summary>
    Friend WithEvents TextBoxQuotationNumber As System.Windows.Forms.TextBox
    Friend WithEvents LabelQuotationNumber As System.Windows.Forms.Label
    Friend WithEvents LabelQuotationStatus As System.Windows.Forms.Label
    ''' <summary>
    ''' The numbered grid column fields are separate members, not an array, and their numbers need
    ''' not follow declaration order, as column 4 is declared after column 9 and column 10 further
    ''' down still.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Code and Handles clauses must spell this field name exactly as it stands, because Visual
    ''' Basic ignores only letter case in identifiers, not spelling.
    ''' </summary>
    Friend WithEvents ComboBoxQuationStatus As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Each picker's Value is a DateTime that carries a time of day as well as a date, so comparing
    ''' it with a stored date can miss matches unless the Date part alone is used.
    ''' </summary>
    Friend WithEvents DateTimePickerDateTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerDateFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonUpdate As System.Windows.Forms.Button
    Friend WithEvents ButtonPrintPreview As System.Windows.Forms.Button
    Friend WithEvents TextBoxQuotationNote As System.Windows.Forms.TextBox
    Friend WithEvents LabelNote As System.Windows.Forms.Label
    Friend WithEvents TextBoxQuotationPreparedBy As System.Windows.Forms.TextBox
    Friend WithEvents LabelPreparedBy As System.Windows.Forms.Label
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    ''' <summary>
    ''' The quotation date picker is a separate control from the From and To pickers, so setting one
    ''' does not change the others.
    ''' </summary>
    Friend WithEvents DateTimePickerQuotationDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelQuotationDate As System.Windows.Forms.Label
    Friend WithEvents LabelApprovedBy As System.Windows.Forms.Label
    Friend WithEvents TextBoxQuotationApprovedBy As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxItemName As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxQuotationToAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxQuotationTo As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Nothing in these declarations ties the valid-till date to the quotation date, so any
    ''' ordering between them has to be checked where the values are read.
    ''' </summary>
    Friend WithEvents DateTimePickerValidTill As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxQuotationTermsAndCondition As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' The amount boxes hold text, and converting a blank or non-numeric Text with CDec throws an
    ''' InvalidCastException, so arithmetic on these fields needs explicit parsing that allows for
    ''' bad input.
    ''' </summary>
    Friend WithEvents TextBoxTotalAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTotalVAT As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBoxShippingCost As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxOtherCost As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDiscount As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNetPayable As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Checked is a Boolean, while CheckState also has an Indeterminate value that the user can
    ''' only reach when ThreeState is set.
    ''' </summary>
    Friend WithEvents CheckBoxPadPrint As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A ComboBox reports Nothing for SelectedItem and -1 for SelectedIndex when no entry is
    ''' selected, so code reading the chosen customer must allow for that before using it.
    ''' </summary>
    Friend WithEvents ComboBoxCustomer As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The price and quantity labels are declared from 6 down to 1, but each is its own field, so
    ''' code that updates all twelve must name each one rather than loop over them.
    ''' </summary>
    Friend WithEvents LabelProductPrice6 As System.Windows.Forms.Label
    Friend WithEvents LabelProductQuantity6 As System.Windows.Forms.Label
    Friend WithEvents LabelProductPrice5 As System.Windows.Forms.Label
    Friend WithEvents LabelProductQuantity5 As System.Windows.Forms.Label
    Friend WithEvents LabelProductPrice4 As System.Windows.Forms.Label
    Friend WithEvents LabelProductQuantity4 As System.Windows.Forms.Label
    Friend WithEvents LabelProductPrice3 As System.Windows.Forms.Label
    Friend WithEvents LabelProductQuantity3 As System.Windows.Forms.Label
    Friend WithEvents LabelProductPrice2 As System.Windows.Forms.Label
    Friend WithEvents LabelProductQuantity2 As System.Windows.Forms.Label
    Friend WithEvents LabelProductPrice1 As System.Windows.Forms.Label
    Friend WithEvents LabelProductQuantity1 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Like the other totals, the quantity total is plain text in the form and keeps whatever was
    ''' last written to it until it is set again.
    ''' </summary>
    Friend WithEvents TextBoxTotalQuantity As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' The VAT rate is held as text, so its numeric value depends on the parsing culture; for
    ''' example "7.5" parses to 7.5 only where the decimal separator is a period.
    ''' </summary>
    Friend WithEvents TextBoxVATPercent As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A Label cannot be edited by the user, so only code changes the stock status text shown here.
    ''' </summary>
    Friend WithEvents LabelStockStatus As System.Windows.Forms.Label
    ''' <summary>
    ''' These grid column fields are Friend like the controls, so other code in the same assembly
    ''' can reach them directly by name.
    ''' </summary>
    Friend WithEvents ProductCode As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' ProductCode and ProductCodeSearch are distinct column fields, so code reading a row's
    ''' product code must pick the intended one by name.
    ''' </summary>
    Friend WithEvents ProductCodeSearch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InventoryName As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' These identifiers are Visual Basic field names; a column's Name property, which indexes a
    ''' row's Cells by string, is a separate value and need not match the field name.
    ''' </summary>
    Friend WithEvents Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StockQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InventoryDetails As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Because Visual Basic ignores case, a local variable named amount, vat or total inside a
    ''' method of this class hides the AMOUNT, VAT and Total column fields within that method.
    ''' </summary>
    Friend WithEvents AMOUNT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VATP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VAT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remarks As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' There are six price columns and six quantity columns, numbered 1 to 6, matching the six
    ''' numbered price and quantity labels declared above, though nothing here links a column to its
    ''' label.
    ''' </summary>
    Friend WithEvents ProductPrice1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductPrice2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductPrice3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductPrice4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductPrice5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductPrice6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductQuantity1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductQuantity2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductQuantity3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductQuantity4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductQuantity5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductQuantity6 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Like every control field in this class, the item code box stays Nothing until a TextBox is
    ''' assigned, so reading its Text before then throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents TextBoxItemCode As System.Windows.Forms.TextBox
    Friend WithEvents LabelItem As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim at class level declares a Private field, so this has the same access as the Private
    ''' fields below, and it starts at 0 until assigned.
    ''' </summary>
    Dim DatagridProductNameRow As Integer
    ''' <summary>
    ''' This array stays Nothing until assigned, so reading its Length or indexing it before then
    ''' throws a NullReferenceException.
    ''' </summary>
    Private foundRows() As DataRow
    ''' <summary>
    ''' This starts at 0 until assigned.
    ''' </summary>
    Private DisplayStatus As Integer
    ''' <summary>
    ''' Dim makes this Private like the field above, and it stays Nothing until a DataSet is
    ''' assigned, so its Tables cannot be read before then.
    ''' </summary>
    Dim dsSales As DataSet
End Class
