' Holds the per-instance state of an appointment form and handles its construction and disposal,
' all as part of one partial form class whose controls are created by InitializeComponent. The
' fields keep their initial values until other code of the class changes them.
Imports System.Data.SqlClient
Imports System.Math
Imports System.Object
Imports System.Security.Cryptography
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports AlnoLia.ClassLibraryMicrosoftVisualStudio.CommonProcessings

Partial Public Class PMS_AppointmentEvening
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set when the form instance is created, so it starts as the construction time.
    ''' </summary>
    Dim lastClick As DateTime = Now
    Private TestAvailableDays As String = ""
    Dim formStatus As Int32 = 0
    Dim FullAmountMoneyReceipt As Boolean = False
    ''' <summary>
    ''' Names a Crystal Reports file.
    ''' </summary>
    Dim MoneyReceipt As String = "CrystalReportPMSInvoiceSlip.rpt"
    ''' <summary>
    ''' One empty DataSet is created for each form instance and shared by its methods.
    ''' </summary>
    Private datasetLocal As DataSet = New DataSet
    Private ReferredBy As String = ""
    Private existingPatientid As String = ""
    Private DefaultReferedByCode As String = ""
    Private MaxSamePhoneNo As Integer = 0
    Private LISBarcode8Bit As String = ""
    Dim DatagridTestResultRow As Integer = 0
    Dim eRtbReport As New ExtendedRichTextBox.RichTextBoxPrintCtrl
    Dim checkPrint As Int32 = 0
    Private ReportDeliveryRoom As String = ""
    Private PatientPhoneMandatory As Boolean = False
    Private PatientReferByMandatory As Boolean = False
    Private PatientCareofMandatory As Boolean = False
    Private SupportingParent As String = ""
    Public AdmissionTrack As String = ""
    Private AutoCompletePatient As New AutoCompleteStringCollection()
    Public UserAccessFrom As String = ""
    Private IsConsultancyTypeMandatory As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form dispose even if disposing the components throws.
        Try
            ' Components are released only on an explicit Dispose call, never from a finalizer,
            ' where disposing is False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

End Class
