<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StockInProductTransfer
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A Handles clause can only name a field declared WithEvents. Dropping WithEvents or renaming
    ''' one of these fields breaks every handler that names it.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The numeric suffixes on these column fields run out of order (10, then 27 down to 15), so a
    ''' suffix says nothing about where a column sits; refer to a column through its field rather
    ''' than by counting.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' CalendarColumn1 has the same type as ExpireDate. Keep the two declarations in step if that
    ''' type is renamed.
    ''' </summary>
    Friend WithEvents CalendarColumn1 As AlnoLia.CalendarColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Buttons and check boxes are declared WithEvents so their Click and CheckedChanged handlers
    ''' can attach through Handles clauses.
    ''' </summary>
    Friend WithEvents ButtonRefreshRequisition As System.Windows.Forms.Button
    ''' <summary>
    ''' A DataGridView raises cell events such as CellClick with a RowIndex of -1 when a column
    ''' header is clicked, so code reading Rows from this grid's events has to reject negative
    ''' indices first.
    ''' </summary>
    Friend WithEvents DataGridViewRequisition As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' CheckedChanged fires both when the user clicks a check box and when code assigns Checked, so
    ''' setting CheckBoxAutoVatP or its neighbours from code runs their handlers too.
    ''' </summary>
    Friend WithEvents CheckBoxAutoVatP As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxIncludeDefaultVAT As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAutoBatch As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxRounding As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Text on a TextBox is a String, so a VAT percent or total held here has to be parsed before
    ''' any arithmetic, and parsing fails on input such as letters or a stray symbol.
    ''' </summary>
    Friend WithEvents TextBoxVATPercent As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTotalCostPrice As System.Windows.Forms.TextBox
    ''' <summary>
    ''' With the default DropDown style a ComboBox accepts typed text that matches no item, which
    ''' leaves SelectedIndex at -1 and SelectedItem as Nothing while Text still holds the typing.
    ''' </summary>
    Friend WithEvents ComboBoxProductName As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents CheckBoxPadPrint As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' This form has three grids: requisitions, DataGridView1 and received items. Handlers must
    ''' check which grid raised the event, because column names like TotalCostPrice also appear as
    ''' text box names.
    ''' </summary>
    Friend WithEvents DataGridViewMaterialReceive As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonPrintBill As System.Windows.Forms.Button
    Friend WithEvents LabelChallanNo As System.Windows.Forms.Label
    Friend WithEvents TextBoxChallanNo As System.Windows.Forms.TextBox
    Friend WithEvents LabelTransferTo As System.Windows.Forms.Label
    Friend WithEvents ButtonShow As System.Windows.Forms.Button
    ''' <summary>
    ''' Each picker's Value carries a time of day as well as a date, so a range from DTPFrom to
    ''' DTPTo is compared down to the time unless only the Date part is taken; for example, a To
    ''' value of 10:30 leaves out a record stamped 14:00 on that same day.
    ''' </summary>
    Friend WithEvents DTPTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelDateTo As System.Windows.Forms.Label
    ''' <summary>
    ''' Nothing in these declarations ties DTPFrom to DTPTo, so the controls alone do not stop From
    ''' from being later than To.
    ''' </summary>
    Friend WithEvents DTPFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelDateFrom As System.Windows.Forms.Label
    Friend WithEvents TextBoxRequisitionNo As System.Windows.Forms.TextBox
    Friend WithEvents LabelTransferBy As System.Windows.Forms.Label
    Friend WithEvents TextBoxReceivedBy As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRemarks As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The receive date and the receive time sit in two separate pickers, and each Value is a full
    ''' DateTime, so combining them means taking the date part of one and the time-of-day part of
    ''' the other.
    ''' </summary>
    Friend WithEvents DateTimePickerReceiveTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerReceiveDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelDeliveryOn As System.Windows.Forms.Label
    Friend WithEvents LabelRemarks As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' Clicking a button moves focus off any grid, so a cell still being edited is validated and
    ''' committed before Click runs, as long as the button's CausesValidation stays True.
    ''' </summary>
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' When these combo boxes are filled through Items rather than a DataSource, SelectedValue
    ''' gives Nothing, and code has to read SelectedItem or Text instead.
    ''' </summary>
    Friend WithEvents ComboBoxReceiveFrom As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSupplier As System.Windows.Forms.Label
    Friend WithEvents CheckBoxRequisitionNo As System.Windows.Forms.CheckBox
    Friend WithEvents LabelRemoveItem As System.Windows.Forms.Label
    Friend WithEvents ComboBoxReceivingBranch As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' RequisitionNumber and RequisitionNo are two separate columns, so a change made through one
    ''' field leaves the other untouched.
    ''' </summary>
    Friend WithEvents RequisitionNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Visual Basic names ignore case, so TransferFrom and TRANSFER_FROM stay distinct only through
    ''' the underscore; dropping it makes the two declarations clash.
    ''' </summary>
    Friend WithEvents TransferFrom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TRANSFER_DATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Transfer_By As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBoxREF_NUMBER and the REF_NUMBER column are different objects, so a value typed in the
    ''' box reaches a grid cell only if code copies it there.
    ''' </summary>
    Friend WithEvents TextBoxREF_NUMBER As System.Windows.Forms.TextBox
    Friend WithEvents SN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductCodeSearch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvProductName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Batch As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' ExpireDate is the only item column typed AlnoLia.CalendarColumn rather than a text box
    ''' column. Changing its type changes the kind of cell the grid creates for expiry values.
    ''' </summary>
    Friend WithEvents ExpireDate As AlnoLia.CalendarColumn
    Friend WithEvents Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Stock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalCostPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitSalePrice As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' UnitVATP and UnitVAT differ by one letter and are separate columns, so an edit meant for one
    ''' can easily land in the other.
    ''' </summary>
    Friend WithEvents UnitVATP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitVAT As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' TotalSalePrice, TotalPrice and SalesPrice are three distinct columns, and
    ''' TextBoxTotalSalesPrice spells Sales with an s, so search for each name exactly as written.
    ''' </summary>
    Friend WithEvents TotalSalePrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonImportData As System.Windows.Forms.Button
    Friend WithEvents LabelItem As System.Windows.Forms.Label
    Friend WithEvents TextBoxItemCode As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTotalSalesPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CHALLAN_NUMBER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TRANSFER_FROM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RECEIVE_DATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RequisitionNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents REF_NUMBER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RECEIVED_BY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents REMARKS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ENTRY_BY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ENTRY_ON As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' CostPrice here and TotalCostPrice above are separate columns, and TextBoxTotalCostPrice is a
    ''' third object, so nothing in these declarations keeps a cost shown in one in step with the
    ''' others.
    ''' </summary>
    Friend WithEvents CostPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SalesPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A Button raises Click only while Enabled is True, and PerformClick does nothing on a
    ''' disabled button, so disabling ButtonStock from code also keeps its handler from running.
    ''' </summary>
    Friend WithEvents ButtonStock As System.Windows.Forms.Button

    ''' <summary>
    ''' Stays Nothing until an array is assigned, so reading Length or indexing before any search
    ''' throws a NullReferenceException instead of giving zero rows.
    ''' </summary>
    Dim foundRows() As DataRow

End Class
