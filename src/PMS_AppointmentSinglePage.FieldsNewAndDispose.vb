' Holds the form's per-instance state as fields with starting values, a constructor that builds
' the designer controls, and a Dispose override that frees the designer component container before
' the base form cleans up.
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class PMS_AppointmentSinglePage
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim lastClick As DateTime = Now

    Private TestAvailableDays As String = ""

    Dim formStatus As Integer = 0

    Dim FullAmountMoneyReceipt As Boolean = False

    Dim MoneyReceipt As String = "CrystalReportPMSInvoiceSlip.rpt"

    Dim datasetLocal As New DataSet

    Dim ReferredBy As String = ""

    Dim existingPatientid As String = ""
    Dim DefaultReferedByCode As String = ""

    Dim MaxSamePhoneNo As Integer = 0

    Dim LISBarcode8Bit As String = ""
    Dim DatagridTestResultRow As Integer = 0
    ''' <summary>
    ''' Created with each form instance, so every form has its own print control.
    ''' </summary>
    Dim eRtbReport As New ExtendedRichTextBox.RichTextBoxPrintCtrl
    Dim checkPrint As Integer = 0
    Dim ReportDeliveryRoom As String = ""

    Private PatientPhoneMandatory As Boolean = False
    Private PatientReferByMandatory As Boolean = False
    Private PatientCareofMandatory As Boolean = False

    Private SupportingParent As String = ""

    Public AdmissionTrack As String = ""

    Dim AutoCompletePatient As New AutoCompleteStringCollection()

    Public UserAccessFrom As String = ""

    Dim IsConsultancyTypeMandatory As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is still disposed if disposing the components
        ' throws.
        Try
            ' Components are released only on an explicit Dispose call (disposing is True), and
            ' only when a container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
