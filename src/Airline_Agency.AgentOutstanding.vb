' Runs an agency ledger stored procedure, fills the AgentLedger table, binds it to an outstanding
' report and shows it maximized under the same MDI parent.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class Airline_Agency
    Inherits Form

    Public Sub AgentOutstanding(ByVal id As String)
        SqlText = "exec Airline_spAgencyLedger '','1/1/2000','1/1/2030','Agency','Outstanding'"
        Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' Constraints are off so Fill accepts rows breaking dataset keys.
            ds.EnforceConstraints = False
            ' Clearing first keeps rows from earlier runs out.
            If ds.Tables("AgentLedger") IsNot Nothing Then ds.Tables("AgentLedger").Clear()
            da.Fill(ds, "AgentLedger")
            Dim rp = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
            rp.Load(ResourcePath & "\Reports\CrystalReport_Airline_AgentOutstanding.rpt")
            rp.SetDataSource(ds.Tables("AgentLedger"))

            ' Both dates are today, though the query spans the fixed range in the command text.
            rp.SetParameterValue("DateFrom", Now.Date)
            rp.SetParameterValue("DateTo", Now.Date)
            rp.SetParameterValue("Company", companyTitle)
            rp.SetParameterValue("UserName", UserName)

            Dim frmReport = New Report()
            frmReport.CrystalReportViewer1.ReportSource = rp
            frmReport.WindowState = FormWindowState.Maximized
            frmReport.MdiParent = Me.MdiParent
            frmReport.Show()


            ' Show returns at once, without waiting for the viewer to close.
            ds.Tables("AgentLedger").Clear()

        Catch ex As Exception
            ' The exception is caught, so the cursor reset below still runs.
            MessageBox.Show(ex.Message)
        End Try
        Cursor = Cursors.Default
    End Sub

    Private Sub ButtonAgentLogBook_Click(sender As Object, e As EventArgs) Handles ButtonAgentLogBook.Click

    End Sub
End Class
