Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class StockInProductTransferDepartment
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control here is declared Friend WithEvents, so any Handles clause in this partial
    ''' class binds to whichever instance the field holds at that moment; assigning a new control to
    ''' a field moves those handlers onto it and detaches them from the old one.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonRefreshRequisition As System.Windows.Forms.Button
    Friend WithEvents CheckBoxAutoVatP As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxIncludeDefaultVAT As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAutoBatch As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxRounding As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' These DataGridViewTextBoxColumn fields belong to no grid until they are added to a
    ''' DataGridView's Columns collection, so their declaration order says nothing about which grid
    ''' shows them or in what column order.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The VAT percent and the total cost price below are TextBox fields, so their values arrive as
    ''' text; any code that uses them as numbers must parse them and decide what an empty or
    ''' non-numeric entry means.
    ''' </summary>
    Friend WithEvents TextBoxVATPercent As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTotalCostPrice As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxProductName As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents SN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductCodeSearch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvProductName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckBoxPadPrint As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' DataGridViewMaterialReceive and DataGridView1 are two separate grids, so rows, selection and
    ''' events on one do not affect the other.
    ''' </summary>
    Friend WithEvents DataGridViewMaterialReceive As System.Windows.Forms.DataGridView
    Friend WithEvents LabelDateFrom As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LabelRemarks As System.Windows.Forms.Label
    Friend WithEvents CheckBoxRequisitionNo As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextBoxRequisitionNo As System.Windows.Forms.TextBox
    Friend WithEvents LabelTransferBy As System.Windows.Forms.Label
    Friend WithEvents TextBoxReceivedBy As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRemarks As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePickerReceiveTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerReceiveDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelDeliveryOn As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label14 As System.Windows.Forms.Label

    'Variables
    ''' <summary>
    ''' Declared without a size, so this stays Nothing until an array is assigned to it. Code must
    ''' check for Nothing before reading Length or indexing into it.
    ''' </summary>
    Dim foundRows() As DataRow

End Class
