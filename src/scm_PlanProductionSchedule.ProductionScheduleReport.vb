' Builds and shows a production schedule report for one schedule number. It sends a fixed
' stored-procedure call through the shared command, adapter and dataset on
' RegisterMicrosoftVisualStudio and fills a "Report" table. It binds that table to a report file
' under the resource path and opens it in a maximized viewer form under this form's MDI parent.
Imports CrystalDecisions.CrystalReports.Engine

Imports System.Drawing.Text
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports ClassLibraryMicrosoftVisualStudio
Partial Public Class scm_PlanProductionSchedule
    Inherits System.Windows.Forms.Form

    Public Sub ProductionScheduleReport(ByVal ScheduleNo As String)
        RegisterMicrosoftVisualStudio.SqlText = "Exec scm_spReports @ReportName='scmProductionSchedule', @DateFrom='1/1/2000', @DateTo='1/1/2030', @Administrator=1, @EntryBy='', @InvoiceNo=?, @ID='101', @ReceiptNumber='', @ReceiveFromType='IC', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
        Try
            RegisterMicrosoftVisualStudio.cmd = New Data.OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
            ' OleDb matches parameters by position, so this value fills the single ? placeholder;
            ' a Nothing schedule number is sent as an empty string.
            RegisterMicrosoftVisualStudio.cmd.Parameters.AddWithValue("@InvoiceNo", If(ScheduleNo, ""))
            RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
            RegisterMicrosoftVisualStudio.ds.EnforceConstraints = False
            ' The dataset is shared, so clearing first keeps rows from an earlier fill out of this
            ' report.
            If Not RegisterMicrosoftVisualStudio.ds.Tables("Report") Is Nothing Then RegisterMicrosoftVisualStudio.ds.Tables("Report").Clear()
            RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "Report")

            Dim ReportDoc As ReportDocument = New ReportDocument()
            ReportDoc.Load(RegisterMicrosoftVisualStudio.ResourcePath & "\Reports\CrystalReport_scm_ProductionSchedule.rpt")
            ReportDoc.SetDataSource(RegisterMicrosoftVisualStudio.ds.Tables("Report"))

            Dim FRM As Report = New Report()
            FRM.CrystalReportViewer1.ReportSource = ReportDoc
            FRM.WindowState = FormWindowState.Maximized
            FRM.MdiParent = Me.MdiParent
            FRM.Show()
        Catch ex As Exception
            ' Any failure in the query, report load or display only shows its message, and no
            ' viewer opens.
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    Private Sub TextBoxPlanNumber_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPlanNumber.TextChanged

    End Sub
End Class
