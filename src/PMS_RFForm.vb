' Holds the designer-declared part of a Windows Forms window: the controls for a date range,
' selection boxes, a data grid, check boxes, radio buttons and report and save buttons, plus a few
' form-level working fields. The constructor builds the controls through InitializeComponent, and
' Dispose releases the component container before handing off to the base Form. The fields at the
' end start with fixed values when the form is created, before any event runs.
Imports System.ComponentModel
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PMS_RFForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first in the constructor, because every WithEvents control
    ''' field below stays Nothing until it has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Form still releases its window handle and child controls
        ' even if disposing the component container throws.
        Try
            ' disposing is False when the call comes from the finalizer, and managed objects must
            ' not be touched then. components stays Nothing when no designer component needed a
            ' container, so both checks guard the call.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs on both the True and False paths, so the Form's own cleanup always happens
            ' exactly once per Dispose call.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach event handlers to these controls. If one of these
    ''' fields is assigned a new control, the handlers move to the new instance.
    ''' </summary>
    Friend WithEvents DTPTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DTPFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxRF As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextBoxTotalRF As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePickerPaymentDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CalendarColumn1 As CalendarColumn
    Friend WithEvents LabelSelectAl As System.Windows.Forms.Label
    Friend WithEvents LabelUnselectAll As System.Windows.Forms.Label
    Friend WithEvents CheckBoxPaid As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxPersonName As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents RadioButtonRFfromService As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonRFfromCardCalculation As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonPrintPreview As System.Windows.Forms.Button
    Friend WithEvents TextBoxCode As System.Windows.Forms.TextBox
    Friend WithEvents ButtonPreviewSummary As System.Windows.Forms.Button
    Friend WithEvents CheckBoxDeductDiscount As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAriaCodeWise As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButtonRFfromServiceType As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxGroupWise As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButtonRFfromServiceCard As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonCommissionReport As System.Windows.Forms.Button
    Friend WithEvents ButtonCommissionSummary As System.Windows.Forms.Button
    Friend WithEvents ButtonRFPaymentsServiceType As System.Windows.Forms.Button
    Friend WithEvents ButtonPaymentsSummarybyServiceType As System.Windows.Forms.Button
    Friend WithEvents ButtonRFBill As System.Windows.Forms.Button
    Friend WithEvents ButtonRFBillSummary As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRFDiscountHospitalPortionPercent As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRFDiscountCareofPortionPercent As System.Windows.Forms.TextBox
    Friend WithEvents ButtonRFSummarybyTrack As System.Windows.Forms.Button

    ''' <summary>
    ''' col and Checker start at zero for each new form instance. They are kept at form level, so
    ''' their values persist between event calls.
    ''' </summary>
    Dim col As Integer = 0
    Dim Checker As Integer = 0
    Dim localTextBox As TextBox
    ''' <summary>
    ''' The DataSet is created together with the form, so dsRF is never Nothing and can be filled
    ''' without a prior null check.
    ''' </summary>
    Dim dsRF As New DataSet
    ''' <summary>
    ''' Both flags start False and keep their values across events for the lifetime of this form
    ''' instance.
    ''' </summary>
    Dim myGridView_DoCheck As Boolean = False
    Dim PatientRFEdit As Boolean = False

End Class
