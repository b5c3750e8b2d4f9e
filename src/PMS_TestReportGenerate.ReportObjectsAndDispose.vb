' Keeps one report-generation form's shared state: status flags, a date, a grid row index, report
' and footer codes, a rich text box and eleven Crystal Reports documents. Construction builds the
' designer controls, and Dispose releases the designer component container before the base form.
Partial Public Class PMS_TestReportGenerate
    Inherits System.Windows.Forms.Form

    Dim formStatus As Integer = 0
    Dim trackDate As DateTime = Now.Date
    Dim rtb As New RichTextBox()
    Dim DatagridTestResultRow As Integer = 0
    Dim ReportFooterCode As String = ""
    ' variable combostatus to track whether the combo box is clicked or not  
    Dim combostatus As Boolean = False
    Dim myGridView_DoCheck As Boolean = False
    Dim ReportCode As String = ""

    ''' <summary>
    ''' Each report document is created along with the form, so all eleven exist from the start.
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

    ''' <summary>
    ''' Field initializers run before this body, so every field above is already set when
    ''' InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False, the call comes from finalization, so managed components are
            ' left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
