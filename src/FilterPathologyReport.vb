' Declares the designer-managed half of a Windows Forms window that hosts controls for choosing a
' report, track numbers, date and time ranges, charts and printing, plus form-level state shared
' by the rest of the class. The constructor runs InitializeComponent to build every control, and
' Dispose releases the designer's component container before the base form frees its own
' resources. Fields below the controls hold Crystal Reports parameter objects, a receipt report
' file name, rich text boxes and status flags that other members of the class read and change.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Imaging
Imports System.Drawing.Printing

Imports System
Imports System.Net.Mail
Imports System.Net.Mime.MediaTypeNames

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FilterPathologyReport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form's Dispose still runs if releasing the component
        ' container throws.
        Try
            ' disposing is False when called from the finalizer, where other managed objects must
            ' not be touched, and components stays Nothing if the designer registered nothing in
            ' it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class bind to these controls, and assigning
    ''' a new instance to a field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents ButtonShow As System.Windows.Forms.Button
    Friend WithEvents TextBoxTrackNumber As TextBox
    Friend WithEvents LabelItem As Label
    Friend WithEvents LabelReportName As Label
    Friend WithEvents ComboBoxReportName As ComboBox
    Friend WithEvents PictureBoxTrackNumberBarcode As PictureBox
    Friend WithEvents PictureBoxPatientID As PictureBox
    Friend WithEvents ButtonSearch As Button
    Friend WithEvents DateTimePickerTimeTo As DateTimePicker
    Friend WithEvents DateTimePickerTimeFrom As DateTimePicker
    Friend WithEvents DTPTo As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents DTPFrom As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents ComboBoxTrackNumber As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBoxPathologyTest As PictureBox
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents PrintDocument1 As Printing.PrintDocument
    Friend WithEvents CheckBoxPad As CheckBox
    Friend WithEvents ButtonExportPDF As Button
    Friend WithEvents ButtonLoadTrackNumbers As Button
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents CheckBoxHideReferby As CheckBox
    Friend WithEvents ButtonLISSampleTest As Button
    Friend WithEvents ButtonLISTestResults As Button
    Friend WithEvents ButtonSampleCollection As Button
    Friend WithEvents ButtonLabSampleCollection As Button
    Friend WithEvents RadioButtonTrackDate As RadioButton
    Friend WithEvents RadioButtonCollectionDate As RadioButton
    Friend WithEvents ButtonReportCollectionDelivery As Button
    Friend WithEvents ButtonReAgentUse As Button
    Friend WithEvents CheckBoxEditedMoneyReceipt As CheckBox
    Friend WithEvents LabelTrackNoEdit As Label
    Friend WithEvents ComboBoxTrackNumberEdited As ComboBox
    Friend WithEvents CheckBoxWithOrWithoutRegistration As CheckBox
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents CheckBoxChart As CheckBox
    Friend WithEvents ComboBoxTrackTestImages As ComboBox
    Friend WithEvents ButtonNonGeneratedReports As Button
    Friend WithEvents ButtonTestReportGenerated As Button
    Friend WithEvents ButtonServiceReportGenerated As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents TextBoxReportCode As TextBox
    Friend WithEvents ButtonMachineWiseTestResult As Button
    Friend WithEvents ButtonMachineWiseID As Button


    ''' <summary>
    ''' These Crystal Reports parameter holders are Nothing until assigned and are shared at form
    ''' level, so any method that sets report parameters reuses them.
    ''' </summary>
    Dim crParameterDiscreteValue As ParameterDiscreteValue
    Dim crParameterFieldDefinitions As ParameterFieldDefinitions
    Dim crParameterFieldLocation As ParameterFieldDefinition
    Dim crParameterValues As ParameterValues

    ''' <summary>
    ''' Holds the receipt report file name as a mutable field, so other code can switch it at run
    ''' time.
    ''' </summary>
    Dim MoneyReceipt As String = "CrystalReportPMSInvoiceSlip.rpt"
    Dim WordFileIncluded As Boolean = False

    Dim formStatus As Integer = 0

    ''' <summary>
    ''' VB runs field initializers before the constructor body, so these text boxes exist before
    ''' InitializeComponent runs.
    ''' </summary>
    Dim eRtbReport As New ExtendedRichTextBox.RichTextBoxPrintCtrl
    Dim RichTextBoxFindings As New RichTextBox
    Dim RichTextBoxReportFooter As New RichTextBox
    Dim checkPrint As Integer
    Dim combostatus As Boolean = False
    Dim ReportDeliveryRoom As String = ""
    Dim ReportDeliveryTimeMessage As String = ""

    ''' <summary>
    ''' InitializeComponent must run before anything reads the control fields, since until then they
    ''' are Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
