Partial Class PMS_AccommodationPayment
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    Private AccommodationTotalCost As Double = 0
    Private col As Integer = 0
    Private previousAdmission As Double = 0
    Private previousOPD As Double = 0
    Private trackDate As Date = Now
    Private formStatus As Integer = 0
    Public oRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Public oRptDBL As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Public oRptAdvanceReceipt As New CrystalDecisions.CrystalReports.Engine.ReportDocument


End Class
