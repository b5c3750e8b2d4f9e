' Declares a Windows Forms window whose text boxes, combo boxes, date pickers, labels, grid
' columns and buttons are held as WithEvents fields, alongside a few private working fields for
' row, column, image bytes and barcode settings. No object is created or assigned here, so every
' field is Nothing or zero until other code of this partial class sets it. Event handlers
' elsewhere in the class can attach to the controls through Handles clauses on these fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SCHNB_Samples
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because each control is declared WithEvents, assigning a different instance to one of these
    ''' fields detaches Handles-based event handlers from the old object and attaches them to the
    ''' new one.
    ''' </summary>
    Friend WithEvents TextBoxSampleCollectionFrom As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerSampleCollectionDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents ComboBoxPregnancy As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonPatientCollectionRecords As System.Windows.Forms.Button
    Friend WithEvents ButtonCollectionCard As System.Windows.Forms.Button
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSampleStatus As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSampleCollectionFromType As System.Windows.Forms.ComboBox
    Friend WithEvents DateTimePickerDateFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerDateTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNote As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxResult As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonEntryReport As System.Windows.Forms.Button
    ''' <summary>
    ''' These are column objects, not grids: a DataGridViewTextBoxColumn shows nothing until it is
    ''' added to a DataGridView's Columns collection, and its position there sets the display order;
    ''' the same holds for the six columns starting at SampleID.
    ''' </summary>
    Friend WithEvents TestName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Result As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReferenceValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonDisctrictWiseNoOfPatient As System.Windows.Forms.Button
    Friend WithEvents ButtonHospitalWiseNoOfPatient As System.Windows.Forms.Button
    Friend WithEvents ButtonResultRangeWiseNoofPatient As System.Windows.Forms.Button
    Friend WithEvents TextBoxID As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents SampleID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SampleName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SamplePhone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SampleCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SampleCollectionFrom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextBoxSearchByID As System.Windows.Forms.TextBox
    Friend WithEvents ButtonPrintBarcode As System.Windows.Forms.Button
    Friend WithEvents TextBoxTrackNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ButtonImportData As System.Windows.Forms.Button
    Friend WithEvents TextBoxTestName As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxID As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxSampleIDFrom As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSampleIDTo As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ButtonWeightDistributionReport As System.Windows.Forms.Button
    Friend WithEvents ButtonRecordOnPregnancyType As System.Windows.Forms.Button
    Friend WithEvents ButtonEntryRecords As System.Windows.Forms.Button
    Friend WithEvents ButtonYearlyNoOfPatient As System.Windows.Forms.Button
    Friend WithEvents ButtonPositive As System.Windows.Forms.Button

    ''' <summary>
    ''' Plain Integer fields start at 0, so reading currrow, col or Checker before any assignment
    ''' yields zero rather than an error.
    ''' </summary>
    Private currrow As Integer
    ''' <summary>
    ''' bytImage starts as Nothing, not an empty array, so its Length cannot be read until an array
    ''' has been assigned.
    ''' </summary>
    Private bytImage As Byte()
    Private col As Integer
    Private Checker As Integer
    ''' <summary>
    ''' Dim at class level declares a private field, so these four are as private as the fields
    ''' above; localTextBox and the two strings start as Nothing and formShown as 0.
    ''' </summary>
    Dim localTextBox As System.Windows.Forms.TextBox
    Dim formShown As Integer
    Dim LISBarcode8Bit As String
    ''' <summary>
    ''' BarCodeHeight is held as text, so any size calculation must first convert it to a number,
    ''' and a Nothing or non-numeric value would make that conversion fail.
    ''' </summary>
    Dim BarCodeHeight As String
End Class
