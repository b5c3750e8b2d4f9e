Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class scm_CuttingDistribution
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each field is declared WithEvents so that handlers in the other part of this partial class
    ''' can attach with Handles clauses. Removing WithEvents from a field that a handler names stops
    ''' the project from compiling.
    ''' </summary>
    Friend WithEvents ButtonPrepareVoidRequest As System.Windows.Forms.Button
    ''' <summary>
    ''' Because these fields are Friend, any code in the same assembly can read them or replace them
    ''' directly. Renaming one therefore means updating every reference across the project, not only
    ''' the ones in this class.
    ''' </summary>
    Friend WithEvents btnSave As System.Windows.Forms.Button
    ''' <summary>
    ''' The numbered labels also keep generated names. The number tells nothing about the text a
    ''' label shows or where it sits on the form.
    ''' </summary>
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ButtonShowCuttingEntry As System.Windows.Forms.Button
    ''' <summary>
    ''' The order of these field declarations has no effect on layout, parent container, z-order or
    ''' tab order. Those come from how each control is added to a Controls collection and from its
    ''' properties.
    ''' </summary>
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonShowCollectionReport As System.Windows.Forms.Button
    Friend WithEvents ButtonShowCollectionRecords As System.Windows.Forms.Button
    ''' <summary>
    ''' DateTimePickerDateFrom and DateTimePickerDateTo are separate pickers that know nothing of
    ''' each other, so any range logic has to read both Value properties itself.
    ''' </summary>
    Friend WithEvents DateTimePickerDateTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerDateFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' DataGridView2 is the only grid field declared here. Like the labels, its number says nothing
    ''' about what it lists.
    ''' </summary>
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' These numbered columns keep their generated names. The numbers do not give a column's
    ''' position, and gaps in the sequence mean nothing.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' CalendarColumn has no namespace qualifier, so it is resolved from the enclosing AlnoLia
    ''' namespace or from the project imports.
    ''' </summary>
    Friend WithEvents CalendarColumn1 As CalendarColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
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
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' TextBoxCuttingDistributionID and the other TextBox fields expose their contents as a String
    ''' through Text. Any numeric or date use needs an explicit conversion, which can fail on empty
    ''' or malformed input.
    ''' </summary>
    Friend WithEvents TextBoxCuttingDistributionID As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    ''' <summary>
    ''' Value is always a DateTime, even when the picker shows a cleared check box. Code that needs
    ''' to tell an unset date apart must read Checked as well.
    ''' </summary>
    Friend WithEvents DateTimePickerDistributionDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCuttingEmployeeDesignation As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCuttingEmployeeDepartment As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRemarks As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxEmployeeID As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' ComboBoxEmployee and TextBoxEmployeeID are independent controls. Selecting an item in the
    ''' combo box changes the text box only if code copies the value across.
    ''' </summary>
    Friend WithEvents ComboBoxEmployee As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBoxChallanNo and the dgvChallanNo column share a name stem but are distinct objects, so
    ''' editing one leaves the other unchanged.
    ''' </summary>
    Friend WithEvents TextBoxChallanNo As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Assigning a different Button to a WithEvents field such as ButtonStatus moves its
    ''' Handles-clause handlers to the new instance, and assigning Nothing detaches them. Replacing
    ''' a control at run time through the field therefore keeps its handlers wired.
    ''' </summary>
    Friend WithEvents ButtonStatus As System.Windows.Forms.Button
    Friend WithEvents ButtonClearForm As System.Windows.Forms.Button
    ''' <summary>
    ''' From here the columns carry descriptive names instead of numbers. Visual Basic names are
    ''' case-insensitive, so a local variable or parameter in this class called itemid or remarks
    ''' hides the matching column field inside that method.
    ''' </summary>
    Friend WithEvents dgvStyleNo As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' BuyerProposedDeliveryDate and DistributionDate have the same CalendarColumn type as
    ''' CalendarColumn1, so the same name resolution applies to them.
    ''' </summary>
    Friend WithEvents BuyerProposedDeliveryDate As CalendarColumn
    Friend WithEvents dgvStyleQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvWorkType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvWorkBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvInstrumentUsed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WagesRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvChallanNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemStock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemType As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Thikness keeps this spelling, and every reference must use it as written, although the
    ''' language ignores differences in letter case.
    ''' </summary>
    Friend WithEvents Thikness As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemDistributionQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemDistributionWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemDistributionSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemGrade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemBatch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DistributionDate As CalendarColumn
    Friend WithEvents ItemID As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' PictureBoxTrackNumberBarcode displays whatever Image is assigned to it. While Image is
    ''' Nothing it shows an empty area.
    ''' </summary>
    Friend WithEvents ButtonToken As System.Windows.Forms.Button
    Friend WithEvents PictureBoxTrackNumberBarcode As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The CuttingDistributionID and EmployeeID columns are separate from
    ''' TextBoxCuttingDistributionID and TextBoxEmployeeID. The grid cells and the text boxes hold
    ''' their values independently.
    ''' </summary>
    Friend WithEvents CuttingDistributionID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ScheduleNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remarks As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' EntryOn is a text-box column rather than a CalendarColumn, so its cells are edited as plain
    ''' text, unlike those of DistributionDate.
    ''' </summary>
    Friend WithEvents EntryOn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EntryBy As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' DistributionBy is the last control field. Apart from components, frmShown below is the only
    ''' field here that is not a control or a column.
    ''' </summary>
    Friend WithEvents DistributionBy As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Dim at class level declares a Private field, which is visible only inside this class across
    ''' all of its partial parts. As an Integer, it holds 0 until something assigns it.
    ''' </summary>
    Dim frmShown As Integer
End Class
