' Builds three Crystal Reports for a chosen date range: a care-of summary by area, a
' payments-by-service-type report and a summary form of the same payments. Each path runs a stored
' procedure through the shared SqlText, cmd, da and ds fields into the dataset table "Reports". If
' nothing comes back it stops with a message; otherwise it loads an .rpt file from ResourcePath,
' binds the table and opens it in a maximized Report window under this form's MDI parent. The two
' service-type paths also run a second query into table "ServiceType", whose first fifteen rows
' become the column labels Col1 to Col15.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class PMS_RFForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Care-of summary by area for the dates in DTPFrom and DTPTo, with the percent typed in
    ''' TextBoxRFDiscountCareofPortionPercent passed through to the procedure.
    ''' </summary>
    Private Sub ButtonCommissionSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCommissionSummary.Click
        Try
            ' OleDb binds "?" placeholders by position, so the three AddWithValue calls below must
            ' stay in this order; their "@" names are only labels.
            SqlText = "exec spPatientRFCareOfAreaWise ?,?,?"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@DateFrom", DTPFrom.Value.Date)
            ' Appending a time to the bare date stretches the range to the end of that day, so a
            ' To date of 5 March becomes 5 March 23:59:59 and that day's records are included.
            cmd.Parameters.AddWithValue("@DateTo", CDate(DTPTo.Value.Date & " 23:59:59.000"))
            ' The box's text is sent unchanged; nothing here parses or range-checks it.
            cmd.Parameters.AddWithValue("@CareofPortionPercent", TextBoxRFDiscountCareofPortionPercent.Text)
            da.SelectCommand = cmd
            ' DataAdapter.Fill adds rows to an existing table, so clearing it first keeps rows
            ' from an earlier report out of this one.
            If Not ds.Tables("Reports") Is Nothing Then
                ds.Tables("Reports").Clear()
            End If
            da.Fill(ds, "Reports")
            ' An empty result ends the method with a message before any report is loaded, and the
            ' cursor is reset here because Exit Sub skips the reset at the end.
            If ds.Tables("Reports").Rows.Count < 1 Then
                Cursor = Cursors.Default
                MessageBox.Show("There is no record", "Contoso Health")
                Exit Sub
            End If
            Dim CrReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
            CrReport.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
            CrReport.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
            ' The report file is found under ResourcePath; if it is missing, Load throws and the
            ' Catch block shows the message.
            CrReport.Load(ResourcePath & "\Reports\CrystalReportPMSRFCareofSummaryAreaWise.rpt")
            CrReport.SetDataSource(ds.Tables("Reports"))
            ' The report parameters get the bare dates, so the printed range shows days rather
            ' than the 23:59:59 end time used in the query.
            CrReport.SetParameterValue("DateFrom", DTPFrom.Value.Date)
            CrReport.SetParameterValue("DateTo", DTPTo.Value.Date)
            CrReport.SetParameterValue("UserName", UserName)
            Dim rptV As New Report()
            rptV.CrystalReportViewer1.ReportSource = CrReport
            rptV.CrystalReportViewer1.Refresh()
            rptV.WindowState = FormWindowState.Maximized
            ' Sharing this form's MDI parent opens the viewer as a sibling child window rather
            ' than a separate top-level window.
            rptV.MdiParent = Me.MdiParent
            rptV.Show()
            ' The table is emptied once the viewer has the report, leaving "Reports" empty until
            ' the next run fills it.
            ds.Tables("Reports").Clear()
        Catch ex As Exception
            ' Any failure in the query, report load or viewer setup ends up here and is shown as
            ' the exception's own message.
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
        ' Reached on both the success and the error path, so the form never keeps a changed cursor
        ' after this handler.
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Detailed payments by service type for the picked dates, using the same procedure as the
    ''' summary but a different report file.
    ''' </summary>
    Private Sub ButtonRFPaymentsServiceType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRFPaymentsServiceType.Click
        Try
            ' Only the two dates are bound as parameters; the third argument is the fixed literal
            ' 1, the same one the summary path sends.
            SqlText = "exec spRFPaymentsbyServiceType ?,?,1"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@DateFrom", DTPFrom.Value.Date)
            cmd.Parameters.AddWithValue("@DateTo", CDate(DTPTo.Value.Date & " 23:59:59.000"))
            da.SelectCommand = cmd
            If Not ds.Tables("Reports") Is Nothing Then
                ds.Tables("Reports").Clear()
            End If
            da.Fill(ds, "Reports")
            If ds.Tables("Reports").Rows.Count < 1 Then
                Cursor = Cursors.Default
                MessageBox.Show("There is no record", "Contoso Health")
                Exit Sub
            End If
            Dim CrReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
            CrReport.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
            CrReport.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
            CrReport.Load(ResourcePath & "\Reports\CrystalReportPMSRFPaymentsByServiceType.rpt")
            CrReport.SetDataSource(ds.Tables("Reports"))
            CrReport.SetParameterValue("DateFrom", DTPFrom.Value.Date)
            CrReport.SetParameterValue("DateTo", DTPTo.Value.Date)
            CrReport.SetParameterValue("UserName", UserName)

            SqlText = "select distinct ServiceSetup.ServiceType + ' (' + coalesce(cast(AgentCommissionPercent as varchar(10)),'0') + '%)' as ServiceType from ServiceSetup left outer join PatientHealthCardFacility on ServiceSetup.ServiceType=PatientHealthCardFacility.ServiceType and HealthCardType='' order by ServiceType"
            ' Lists each distinct service type not flagged IrregularService (a null flag counts as
            ' 0) and labels it with its agent commission percent from the facility rows whose
            ' HealthCardType is empty. A type with no such row gets 0, so "Lab" with 10 becomes
            ' "Lab (10)%" style text as "Lab (10%)" and an unmatched "X-Ray" becomes "X-Ray (0%)".
            ' Results are sorted by that label.
            SqlText = "select ss.ServiceType + ' (' + coalesce(cast(AgentCommissionPercent as varchar(10)),'0') + '%)' as ServiceType from (select distinct ServiceType from ServiceSetup Where coalesce(IrregularService,0)=0) as ss left outer join PatientHealthCardFacility on ss.ServiceType=PatientHealthCardFacility.ServiceType and HealthCardType='' order by ServiceType"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' Cleared for the same reason as "Reports": Fill would otherwise append this run's
            ' labels after the previous run's.
            If Not ds.Tables("ServiceType") Is Nothing Then
                ds.Tables("ServiceType").Clear()
            End If
            da.Fill(ds, "ServiceType")
            Dim RowCount As Integer
            RowCount = ds.Tables("ServiceType").Rows.Count
            ' Each CollN parameter takes row N-1 when it exists and an empty string otherwise.
            ' With four rows, Col1 to Col4 get labels and Col5 to Col15 are blank, and every
            ' parameter is always given a value.
            If RowCount > 0 Then
                CrReport.SetParameterValue("Col1", ds.Tables("ServiceType").Rows(0)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col1", "")
            End If
            If RowCount > 1 Then
                CrReport.SetParameterValue("Col2", ds.Tables("ServiceType").Rows(1)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col2", "")
            End If
            If RowCount > 2 Then
                CrReport.SetParameterValue("Col3", ds.Tables("ServiceType").Rows(2)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col3", "")
            End If
            If RowCount > 3 Then
                CrReport.SetParameterValue("Col4", ds.Tables("ServiceType").Rows(3)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col4", "")
            End If
            If RowCount > 4 Then
                CrReport.SetParameterValue("Col5", ds.Tables("ServiceType").Rows(4)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col5", "")
            End If
            If RowCount > 5 Then
                CrReport.SetParameterValue("Col6", ds.Tables("ServiceType").Rows(5)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col6", "")
            End If
            If RowCount > 6 Then
                CrReport.SetParameterValue("Col7", ds.Tables("ServiceType").Rows(6)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col7", "")
            End If
            If RowCount > 7 Then
                CrReport.SetParameterValue("Col8", ds.Tables("ServiceType").Rows(7)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col8", "")
            End If
            If RowCount > 8 Then
                CrReport.SetParameterValue("Col9", ds.Tables("ServiceType").Rows(8)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col9", "")
            End If
            If RowCount > 9 Then
                CrReport.SetParameterValue("Col10", ds.Tables("ServiceType").Rows(9)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col10", "")
            End If
            If RowCount > 10 Then
                CrReport.SetParameterValue("Col11", ds.Tables("ServiceType").Rows(10)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col11", "")
            End If
            If RowCount > 11 Then
                CrReport.SetParameterValue("Col12", ds.Tables("ServiceType").Rows(11)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col12", "")
            End If
            If RowCount > 12 Then
                CrReport.SetParameterValue("Col13", ds.Tables("ServiceType").Rows(12)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col13", "")
            End If
            If RowCount > 13 Then
                CrReport.SetParameterValue("Col14", ds.Tables("ServiceType").Rows(13)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col14", "")
            End If
            If RowCount > 14 Then
                ' Labels after the fifteenth row are never passed to the report, because the
                ' report takes only Col1 to Col15.
                CrReport.SetParameterValue("Col15", ds.Tables("ServiceType").Rows(14)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col15", "")
            End If

            Dim rptV As New Report
            rptV.CrystalReportViewer1.ReportSource = CrReport
            rptV.CrystalReportViewer1.Refresh()
            rptV.WindowState = FormWindowState.Maximized
            rptV.MdiParent = Me.MdiParent
            rptV.Show()
            ' Only "Reports" is emptied here; "ServiceType" keeps its rows until the next
            ' service-type run clears it.
            ds.Tables("Reports").Clear()
        Catch ex As Exception
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Public entry for the summary report. It uses DateFrom and DateTo exactly as given and does
    ''' not add an end-of-day time, so callers that want the whole last day must pass that time
    ''' themselves, as the button handler does.
    ''' </summary>
    Public Sub RFPaymentsSummarybyServiceType(DateFrom As Date, DateTo As Date)
        Try
            SqlText = "exec spRFPaymentsbyServiceType ?,?,1"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@DateFrom", DateFrom)
            cmd.Parameters.AddWithValue("@DateTo", DateTo)
            ' The adapter is pointed at the new command each time, because the same da field is
            ' shared with the other reports here.
            da.SelectCommand = cmd
            If Not ds.Tables("Reports") Is Nothing Then
                ds.Tables("Reports").Clear()
            End If
            da.Fill(ds, "Reports")
            If ds.Tables("Reports").Rows.Count < 1 Then
                Cursor = Cursors.Default
                MessageBox.Show("There is no record", "Contoso Health")
                Exit Sub
            End If
            Dim CrReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
            CrReport.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
            CrReport.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
            CrReport.Load(ResourcePath & "\Reports\CrystalReportPMSRFPaymentsByServiceTypeSummary.rpt")
            CrReport.SetDataSource(ds.Tables("Reports"))
            ' Unlike the other two paths, the report receives the same values that were sent to
            ' the procedure, so when called from the button DateTo carries its 23:59:59 time.
            CrReport.SetParameterValue("DateFrom", DateFrom)
            CrReport.SetParameterValue("DateTo", DateTo)

            CrReport.SetParameterValue("UserName", UserName)

            ' Same label query as the detailed report, plus len(ServiceType)>3, which drops any
            ' service type whose name is three characters or shorter from the columns.
            SqlText = "select ss.ServiceType + ' (' + coalesce(cast(AgentCommissionPercent as varchar(10)),'0') + '%)' as ServiceType from (select distinct ServiceType from ServiceSetup Where coalesce(IrregularService,0)=0 and len(ServiceType)>3) as ss left outer join PatientHealthCardFacility on ss.ServiceType=PatientHealthCardFacility.ServiceType and HealthCardType='' order by ServiceType"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If Not ds.Tables("ServiceType") Is Nothing Then
                ds.Tables("ServiceType").Clear()
            End If
            da.Fill(ds, "ServiceType")
            Dim RowCount As Integer
            RowCount = ds.Tables("ServiceType").Rows.Count
            ' The same fifteen-slot mapping as the detailed report: row N-1 fills CollN, and a
            ' missing row leaves that column's label blank.
            If RowCount > 0 Then
                CrReport.SetParameterValue("Col1", ds.Tables("ServiceType").Rows(0)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col1", "")
            End If
            If RowCount > 1 Then
                CrReport.SetParameterValue("Col2", ds.Tables("ServiceType").Rows(1)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col2", "")
            End If
            If RowCount > 2 Then
                CrReport.SetParameterValue("Col3", ds.Tables("ServiceType").Rows(2)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col3", "")
            End If
            If RowCount > 3 Then
                CrReport.SetParameterValue("Col4", ds.Tables("ServiceType").Rows(3)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col4", "")
            End If
            If RowCount > 4 Then
                CrReport.SetParameterValue("Col5", ds.Tables("ServiceType").Rows(4)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col5", "")
            End If
            If RowCount > 5 Then
                CrReport.SetParameterValue("Col6", ds.Tables("ServiceType").Rows(5)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col6", "")
            End If
            If RowCount > 6 Then
                CrReport.SetParameterValue("Col7", ds.Tables("ServiceType").Rows(6)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col7", "")
            End If
            If RowCount > 7 Then
                CrReport.SetParameterValue("Col8", ds.Tables("ServiceType").Rows(7)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col8", "")
            End If
            If RowCount > 8 Then
                CrReport.SetParameterValue("Col9", ds.Tables("ServiceType").Rows(8)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col9", "")
            End If
            If RowCount > 9 Then
                CrReport.SetParameterValue("Col10", ds.Tables("ServiceType").Rows(9)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col10", "")
            End If
            If RowCount > 10 Then
                CrReport.SetParameterValue("Col11", ds.Tables("ServiceType").Rows(10)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col11", "")
            End If
            If RowCount > 11 Then
                CrReport.SetParameterValue("Col12", ds.Tables("ServiceType").Rows(11)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col12", "")
            End If
            If RowCount > 12 Then
                CrReport.SetParameterValue("Col13", ds.Tables("ServiceType").Rows(12)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col13", "")
            End If
            If RowCount > 13 Then
                CrReport.SetParameterValue("Col14", ds.Tables("ServiceType").Rows(13)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col14", "")
            End If
            If RowCount > 14 Then
                CrReport.SetParameterValue("Col15", ds.Tables("ServiceType").Rows(14)("ServiceType"))
            Else
                CrReport.SetParameterValue("Col15", "")
            End If

            Dim rptV As New Report()
            rptV.CrystalReportViewer1.ReportSource = CrReport
            rptV.CrystalReportViewer1.Refresh()
            rptV.WindowState = FormWindowState.Maximized
            rptV.MdiParent = Me.MdiParent
            rptV.Show()
            ' As in the other paths, only the stored-procedure rows are cleared after the viewer
            ' opens.
            ds.Tables("Reports").Clear()
        Catch ex As Exception
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
        Cursor = Cursors.Default
    End Sub
    Private Sub ButtonPaymentsSummarybyServiceType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPaymentsSummarybyServiceType.Click
        ' The concatenation produces a string that Visual Basic converts to Date when it is passed
        ' as the DateTo argument, giving the end of the chosen day.
        RFPaymentsSummarybyServiceType(DTPFrom.Value.Date, DTPTo.Value.Date & " 23:59:59.000")

    End Sub
End Class
