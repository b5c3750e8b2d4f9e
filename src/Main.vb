' Main window form that builds one Crystal Reports document object for each inpatient report and
' holds the open test report and data import windows. Its constructor builds the designer layout,
' and Dispose releases designer components.
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Dim LoadAt As String = ""
    Dim FormOpening As Boolean = False


#Region "Declarations"
    ''' <summary>
    ''' Created with the form and ReadOnly, so each report keeps one document object for the form's
    ''' lifetime.
    ''' </summary>
    Private ReadOnly oRptIPD As New ReportDocument

    Private ReadOnly oRptDBLIPD As New ReportDocument
    Private ReadOnly oRptDraftIPD As New ReportDocument
    Private ReadOnly oRptIPDBill As New ReportDocument 'IPD bill report
    Private ReadOnly oRptAdvanceReceiptIPD As New ReportDocument 'IPD advance receipt report
    ' The open any-ID report generator and LIS data import window.
    Dim frmPMS_TestReportGenerateAnyID As PMS_TestReportGenerateAnyID
    Dim frmDataImport As PMS_DataImport

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components is Nothing when the designer added none, so the check avoids a null
            ' reference.
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            ' In Finally, so base disposal runs even if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
