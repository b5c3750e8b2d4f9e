' Holds the per-instance state of a Windows Forms form: counters, flags, a date, a RichTextBox and
' a set of Crystal Reports ReportDocument objects. All of these live on this partial class and are
' shared with its other parts. Each field is built by its initializer when an instance is created,
' before the constructor body runs. The constructor then builds the designer controls. Dispose
' releases the designer's component container before disposing the base form.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing

Partial Public Class PMS_TestReportGenerateAnyID
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim formStatus As Integer = 0
    ''' <summary>
    ''' Now.Date drops the time of day, so a form opened at 14:35 stores 00:00 of that day; the
    ''' value is fixed when the form is created and does not change later.
    ''' </summary>
    Dim trackDate As DateTime = Now.Date
    Dim rtb As New RichTextBox


    Dim DatagridTestResultRow As Integer = 0
    Dim ReportFooterCode As String = ""
    Dim combostatus As Boolean = False
    Dim myGridView_DoCheck As Boolean = False
    Dim TestUnit As String = ""
    ''' <summary>
    ''' Each ReportDocument below is created with New as a field initializer, so all of them exist
    ''' as soon as the form is built, whether or not a given report is ever loaded.
    ''' </summary>
    Dim oRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptBasicFormat2 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptWithoutBorder As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptCBCWithImage As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptCBCWithImage2 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptWithoutBorder2 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptUrineFormat1 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptUrineFormat2 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptUrineProfile1 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptUrineProfile2 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptHematology As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptHematologyFormat2 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptHemoglobin As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptHormone As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptBiochemistryFormat1 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptBiochemistryFormat2 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptBiochemistryFormat3 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptBiochemistryFormat4 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptBiochemistryFormat5 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptBiochemistryFormat6 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptUrineProfile3 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptBasicFormat3 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptBiochemistry4 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptBiochemistry5 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptBiochemistry6 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptCBCWithImage3 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptHematology3 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptHemoglobin2 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptHormone2 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptUrineProfile4 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptWithoutBorder3 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim oRptWithoutBorder4 As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim TestResultWBCProfile3Parts As Boolean = False

    ''' <summary>
    ''' Field initializers run before this body, so the report documents and rtb already exist when
    ''' InitializeComponent executes.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is False on the finalizer path, where other managed objects may already be
            ' finalized, so components is disposed only on an explicit Dispose.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is disposed even if disposing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
