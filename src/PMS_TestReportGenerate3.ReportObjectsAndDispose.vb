' Holds the per-instance state of a Windows Forms form: scalar flags and counters, a dataset, a
' rich text box, and a set of Crystal Reports ReportDocument objects, all created when the form is
' constructed. The constructor calls InitializeComponent, and the Dispose override releases the
' designer's component container before handing off to the base Form.
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports AlnoLia.ClsMain.GlobalObjects
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Windows.Documents

Partial Public Class PMS_TestReportGenerate3
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim formStatus As Integer = 0
    ''' <summary>
    ''' Now.Date drops the time of day, so a form opened at 14:30 stores that day at midnight, and
    ''' the value stays fixed for the life of the instance.
    ''' </summary>
    Dim trackDate As Date = Now.Date
    Dim rtb As New RichTextBox()
    Dim DatagridTestResultRow As Integer = 0
    Dim ReportFooterCode As String = ""
    Dim combostatus As Boolean = False
    Dim myGridView_DoCheck As Boolean = False
    Dim ReportCode As String = ""
    Dim TestResultWBCProfile3Parts As Boolean = False
    Dim TestUnit As String = ""
    Dim ShowTestNormalRange As Boolean = True
    Dim dsTestReportGenerate As New DataSet
    Dim SampleCollectionCheck As Boolean = False

#Region "Report Objects"
    ''' <summary>
    ''' Each field below holds its own ReportDocument, created with the form instance, so every
    ''' report layout exists as an object before any code touches it.
    ''' </summary>
    Dim oRpt As New ReportDocument
    Dim oRptBasicFormat2 As New ReportDocument
    Dim oRptWithoutBorder As New ReportDocument
    Dim oRptCBCWithImage As New ReportDocument
    Dim oRptCBCWithImage2 As New ReportDocument
    Dim oRptWithoutBorder2 As New ReportDocument
    Dim oRptUrineFormat1 As New ReportDocument
    Dim oRptUrineFormat2 As New ReportDocument
    Dim oRptUrineProfile1 As New ReportDocument
    Dim oRptUrineProfile2 As New ReportDocument
    Dim oRptHematology As New ReportDocument
    Dim oRptHematologyFormat2 As New ReportDocument
    Dim oRptHemoglobin As New ReportDocument
    Dim oRptHormone As New ReportDocument
    Dim oRptBiochemistryFormat1 As New ReportDocument
    Dim oRptBiochemistryFormat2 As New ReportDocument
    Dim oRptBiochemistryFormat3 As New ReportDocument
    Dim oRptBiochemistryFormat4 As New ReportDocument
    Dim oRptBiochemistryFormat5 As New ReportDocument
    Dim oRptBiochemistryFormat6 As New ReportDocument
    Dim oRptMicrobiologyFormat1 As New ReportDocument
    Dim oRptMicrobiologyFormat2 As New ReportDocument
    Dim oRptMicrobiologyFormat3 As New ReportDocument
    Dim oRptMicrobiologyFormat4 As New ReportDocument
    Dim oRptMicrobiologyFormat5 As New ReportDocument
    Dim oRptMicrobiologyFormat6 As New ReportDocument
    Dim oRptUrineProfile3 As New ReportDocument
    Dim oRptHistopathologyFormat1 As New ReportDocument
    Dim oRptCytologyFormat1 As New ReportDocument
    Dim oRptBasicFormat3 As New ReportDocument
    Dim oRptBiochemistry4 As New ReportDocument
    Dim oRptBiochemistry5 As New ReportDocument
    Dim oRptBiochemistry6 As New ReportDocument
    Dim oRptCBCWithImage3 As New ReportDocument
    Dim oRptHematology3 As New ReportDocument
    Dim oRptHemoglobin2 As New ReportDocument
    Dim oRptHormone2 As New ReportDocument
    Dim oRptUrineProfile4 As New ReportDocument
    Dim oRptWithoutBorder3 As New ReportDocument
    Dim oRptWithoutBorder4 As New ReportDocument
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes base disposal run even if disposing the component container
        ' throws.
        Try
            ' The container is disposed only on an explicit Dispose call, which passes True, and
            ' only when the designer created one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The same disposing flag goes to the base Form, so both levels take the same disposal
            ' path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
