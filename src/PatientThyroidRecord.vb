' Declares the controls and form-level fields for a Windows Forms window that records a thyroid
' patient's details: investigation results with dates, drug history, chief complaint, an ablation
' therapy date, advice, and a prescription builder with a medicine grid. The class is partial and
' marked as designer-generated, so its other parts share these fields.
Imports System.Data.SqlClient
Imports ClassLibraryMicrosoftVisualStudio
Imports System.Data.DataSet
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PatientThyroidRecord
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Date pickers and text boxes for imaging and other investigations are declared WithEvents, so
    ''' handler methods in any part of this partial class can attach to them with Handles clauses.
    ''' </summary>
    Friend WithEvents DateTimePickerUSGDate As DateTimePicker
    Friend WithEvents DateTimePickerCTScanDate As DateTimePicker
    Friend WithEvents TextBoxOtherInvestigationResultAndDate As TextBox
    Friend WithEvents TextBoxMRI As TextBox
    Friend WithEvents TextBoxCTScan As TextBox
    Friend WithEvents DateTimePickerMRIDate As DateTimePicker
    Friend WithEvents Label41 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents TextBoxDrugHistory As TextBox
    Friend WithEvents Label45 As Label
    Friend WithEvents DateTimePickerAblationTherapyDate As DateTimePicker
    Friend WithEvents Label46 As Label
    Friend WithEvents TextBoxChiefComplaint As TextBox
    Friend WithEvents Label47 As Label
    Friend WithEvents GroupBox2 As GroupBox
    ''' <summary>
    ''' Each prescription detail (doses, route, guidance, duration) has a combo box plus a matching
    ''' add button and remove button.
    ''' </summary>
    Friend WithEvents LabelClearPrescription As Label
    Friend WithEvents ButtonRemovePrescribedDuration As Button
    Friend WithEvents ButtonPrescribedDuration As Button
    Friend WithEvents ButtonRemovePrescribedGuidance As Button
    Friend WithEvents ButtonPrescribedGuidance As Button
    Friend WithEvents ButtonRemovePrescribedRoute As Button
    Friend WithEvents ButtonPrescribedRoute As Button
    Friend WithEvents ButtonRemovePrescribedDoses As Button
    Friend WithEvents ButtonPrescribedDoses As Button
    Friend WithEvents ComboBoxMedicineName As ComboBox
    Friend WithEvents ComboBoxPrescribedDuration As ComboBox
    Friend WithEvents ComboBoxMedicine As ComboBox
    Friend WithEvents ComboBoxPrescribedDoses As ComboBox
    Friend WithEvents ComboBoxPrescribedGuidance As ComboBox
    Friend WithEvents ButtonAddMedicine As Button
    Friend WithEvents ComboBoxMedicineType As ComboBox
    Friend WithEvents ComboBoxPrescribedRoute As ComboBox
    ''' <summary>
    ''' The prescribed-medicine grid is declared next to two button columns and seven text columns;
    ''' this declaration alone does not set their order.
    ''' </summary>
    Friend WithEvents DataGridViewDoctorPrescription As DataGridView
    Friend WithEvents dgvColRemove As DataGridViewButtonColumn
    Friend WithEvents dgvColSave As DataGridViewButtonColumn
    Friend WithEvents MedicineType As DataGridViewTextBoxColumn
    Friend WithEvents MedicineName As DataGridViewTextBoxColumn
    Friend WithEvents MedicineDose As DataGridViewTextBoxColumn
    Friend WithEvents MedicineRoute As DataGridViewTextBoxColumn
    Friend WithEvents MedicineGuidance As DataGridViewTextBoxColumn
    Friend WithEvents MedicineDuration As DataGridViewTextBoxColumn
    Friend WithEvents GenericName As DataGridViewTextBoxColumn
    Friend WithEvents Label49 As Label
    Friend WithEvents DateTimePickerDateofBirth As DateTimePicker
    ''' <summary>
    ''' Buttons for moving a row up or down, declared next to the prescription grid.
    ''' </summary>
    Friend WithEvents ButtonRowUp As Button
    Friend WithEvents ButtonRowDown As Button
    Friend WithEvents TextBoxAdvice As TextBox
    Friend WithEvents Label48 As Label

    'Define global variable
    Dim col As Integer
    ''' <summary>
    ''' Dim at class level makes these Private fields shared by every method of the partial class;
    ''' the Integers start at 0 until assigned.
    ''' </summary>
    Dim DatagridMedicineNameRow As Integer
    ''' <summary>
    ''' Unlike its Integer row counterpart, this field is a String, so it starts as Nothing rather
    ''' than 0.
    ''' </summary>
    Dim DatagridMedicineNameCol As String
    Dim formShown As Integer

End Class
