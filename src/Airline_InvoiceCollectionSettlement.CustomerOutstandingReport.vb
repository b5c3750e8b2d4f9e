Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class Airline_InvoiceCollectionSettlement
    Inherits Form

    ''' <summary>
    ''' What each customer of the type chosen owes: invoiced less paid, and invoiced less settled
    ''' (Airline_spAgencyLedger, customers' 'Outstanding').
    ''' </summary>
    Private Sub ButtonCustomerOutstandingReport_Click(sender As Object, e As EventArgs) Handles ButtonCustomerOutstandingReport.Click
        ' The three "?" markers are bound by position, so the parameters below must be added in
        ' this order: type, start date, end date.
        SqlText = "exec Airline_spAgencyLedger ?, ?, ?, 'Customer', 'Outstanding'"
        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@Type", ComboboxReceiveFromType.Text)
            cmd.Parameters.AddWithValue("@DateFrom", DateTimePickerDateFrom.Value.Date)
            ' Setting the time to 23:59:59 includes the whole last day. For example, a picker
            ' value of 5 March covers entries up to 23:59:59 that day.
            cmd.Parameters.AddWithValue("@DateTo", CDate(DateTimePickerDateTo.Value.Date & " 23:59:59"))
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            ' Fill appends to an existing table, so it is emptied first to stop repeated clicks
            ' from duplicating rows.
            If ds.Tables("CustomerOutstanding") IsNot Nothing Then ds.Tables("CustomerOutstanding").Clear()
            da.Fill(ds, "CustomerOutstanding")
            Dim rptDoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rptDoc.Load(ResourcePath & "\Reports\CrystalReport_Airline_CustomerOutstanding.rpt")
            ' The report gets a copy, so later refills of the shared dataset leave an open report
            ' unchanged.
            rptDoc.SetDataSource(ds.Tables("CustomerOutstanding").Copy())
            rptDoc.SetParameterValue("DateFrom", Now.Date)
            rptDoc.SetParameterValue("DateTo", Now.Date)
            rptDoc.SetParameterValue("Company", companyTitle)
            rptDoc.SetParameterValue("UserName", UserName)
            Dim frmReport As New Report
            frmReport.CrystalReportViewer1.ReportSource = rptDoc
            frmReport.WindowState = FormWindowState.Maximized
            frmReport.MdiParent = Me.MdiParent
            frmReport.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Reached after success and after a shown error, since the Catch does not rethrow.
        Me.Cursor = Cursors.Default
    End Sub
End Class
