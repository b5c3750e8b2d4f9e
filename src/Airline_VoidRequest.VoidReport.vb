' Builds a Crystal report of records with a zero status whose update time falls in the chosen date
' range, and shows it in a maximized viewer under the same MDI parent. The text in
' TextBoxRequestForm picks both the main query's table and the .rpt file, and any unmatched text
' falls back to payment collection. The shared cmd, da and ds fields are reused across clicks:
' main rows go into the "Report" table, and for mail parcel or payment collection a second query
' fills "SubReport" for a subreport. When the pending-request grid is hidden, the Shown handler
' widens the payment grid into its space.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Data.OleDb

Partial Public Class Airline_VoidRequest
    Inherits System.Windows.Forms.Form

    Private Sub ButtonVOIDReport_Click(sender As Object, e As EventArgs) Handles ButtonVOIDReport.Click

        ' The payment collection query is the default, and each matching type below replaces it.
        ' Every variant keeps two ? placeholders in the same order, so the parameter code after it
        ' serves all of them.
        SqlText = "select * from Airline_Payment_Collection Where PaymentStatus=0 and PaymentStatusUpdateOn>=? AND [PaymentStatusUpdateOn] <= ?"
        If TextBoxRequestForm.Text = "BankDeposit" Then SqlText = "select * from Airline_CollectionBankDeposit Where DepositStatus=0 and StatusUpdateOn>=? AND [StatusUpdateOn] <= ?"
        If TextBoxRequestForm.Text = "MailParcel" Then SqlText = "select * from Airline_Mail_Parcel Where Active=0 and StatusUpdateOn>=? AND [StatusUpdateOn] <= ?"
        If TextBoxRequestForm.Text = "CollectionFundDeposit" Then SqlText = "select * from Airline_CollectionFundDeposit Where DepositStatus=0 and StatusUpdateOn>=? AND [StatusUpdateOn] <= ?"
        If TextBoxRequestForm.Text = "CollectionFundTransfer" Then SqlText = "select * from Airline_CollectionFundTransfer Where TransferStatus=0 and StatusUpdateOn>=? AND [StatusUpdateOn] <= ?"
        If TextBoxRequestForm.Text = "CollectionEntry" Then SqlText = "select * from Airline_CollectionEntry Where CollectionStatus=0 and StatusUpdateOn>=? AND [StatusUpdateOn] <= ?"

        Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            ' OleDb binds ? by position, not by name, so DateFrom must be added before DateTo. For
            ' a range of the 5th to the 7th, rows from the 5th at 00:00:00 through the 7th at
            ' 23:59:59 are selected.
            cmd.Parameters.AddWithValue("DateFrom", CDate(DTPFrom.Value.Date & " 00:00:00"))
            cmd.Parameters.AddWithValue("DateTo", CDate(DTPTo.Value.Date & " 23:59:59"))
            da.SelectCommand = cmd
            ' The dataset is shared and reused with different queries, so constraint checks are
            ' turned off to keep Fill from failing on leftover schema.
            ds.EnforceConstraints = False
            ' Fill appends to an existing table, so old rows are cleared first. Without this, a
            ' second click would show the earlier results as well.
            If ds.Tables("Report") IsNot Nothing Then ds.Tables("Report").Clear()
            da.Fill(ds, "Report")
        Catch ex As OleDbException
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            ' If the query fails, no report is built and the cursor is reset here, because the
            ' reset at the end is skipped.
            Exit Sub
        End Try

        Try
            Dim report As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The payment collection layout loads first, and a later Load for a matching type
            ' replaces it.
            report.Load(ResourcePath & "\Reports\CrystalReport_Airline_VOID_PaymentCollection.rpt")

            If TextBoxRequestForm.Text = "BankDeposit" Then report.Load(ResourcePath & "\Reports\CrystalReport_Airline_VOID_CollectionBankDeposit.rpt")
            If TextBoxRequestForm.Text = "MailParcel" Then report.Load(ResourcePath & "\Reports\CrystalReport_Airline_VOID.rpt")
            If TextBoxRequestForm.Text = "CollectionFundDeposit" Then report.Load(ResourcePath & "\Reports\CrystalReport_Airline_VOID_CollectionFundDeposit.rpt")
            If TextBoxRequestForm.Text = "CollectionFundTransfer" Then report.Load(ResourcePath & "\Reports\CrystalReport_Airline_VOID_CollectionFundTransfer.rpt")
            If TextBoxRequestForm.Text = "CollectionEntry" Then report.Load(ResourcePath & "\Reports\CrystalReport_Airline_VOID_CollectionEntry.rpt")

            report.SetDataSource(ds.Tables("Report"))

            ' These four types need only the main report parameters and no subreport data.
            If TextBoxRequestForm.Text = "BankDeposit" Or TextBoxRequestForm.Text = "CollectionFundTransfer" Or TextBoxRequestForm.Text = "CollectionFundDeposit" Or TextBoxRequestForm.Text = "CollectionEntry" Then
                report.SetParameterValue("UserName", UserName)
                report.SetParameterValue("DateFrom", CDate(DTPFrom.Value.Date & " 00:00:00"))
                report.SetParameterValue("DateTo", CDate(DTPTo.Value.Date & " 23:59:59"))
                report.SetParameterValue("Company", companyTitle)
            ElseIf TextBoxRequestForm.Text = "MailParcel" Then
                ' The mail parcel subreport gets one row per parcel item, limited to the same
                ' parcels and dates as the main query. ParcelIDBarCode comes back as NULL because
                ' @PB is never assigned, and the first Company row is joined onto every row.
                SqlText = "declare @PB as varbinary(max); " +
                   "select *,(select AirportName from Airline_City Where CityCode=ORG) as Origin_AirportName," +
                   "(select AirportName from Airline_City Where CityCode=DEST) as Destination_AirportName," +
                   "@PB as ParcelIDBarCode, " +
                   "(select ItemNameDisplay from Airline_Items where ItemCode=i.Item) as ItemName, " +
                   "(select ItemUnit from Airline_Items where ItemCode=i.Item) as ItemUnit, " +
                   "(select top 1 MemberName from Members Where LoginName=EntryBy) as MemberName, " +
                   "(select top 1 MemberName from Members Where LoginName=LoadBy) as LoadByName, " +
                   "(select top 1 MemberName from Members Where LoginName=DestinationReceiveBy) as DestinationReceiveByName, " +
                   "(select top 1 MemberName from Members Where LoginName=CustomerReceiveBy) as CustomerReceiveByName " +
                   "from Airline_Mail_Parcel as p " +
                   "inner join Airline_Mail_Parcel_Items as i on p.ParcelID=i.ParcelID " +
                   "Cross Join (select top 1 * from Company) c " +
                   "Where p.ParcelID in (select ParcelID from Airline_Mail_Parcel where Active=0 and StatusUpdateOn>=? AND [StatusUpdateOn] <= ?)"
                ' This replaces da's SelectCommand, so after the click da holds the subreport
                ' query rather than the main one.
                cmd = New OleDbCommand(SqlText, Conn)
                cmd.Parameters.AddWithValue("DateFrom", CDate(DTPFrom.Value.Date & " 00:00:00"))
                cmd.Parameters.AddWithValue("DateTo", CDate(DTPTo.Value.Date & " 23:59:59"))
                da.SelectCommand = cmd
                If ds.Tables("SubReport") IsNot Nothing Then ds.Tables("SubReport").Clear()
                da.Fill(ds, "SubReport")
                report.Subreports("SubReportParcel").SetDataSource(ds.Tables("SubReport"))
                report.SetParameterValue("UserName", UserName)
                report.SetParameterValue("DateFrom", CDate(DTPFrom.Value.Date & " 00:00:00"))
                report.SetParameterValue("DateTo", CDate(DTPTo.Value.Date & " 23:59:59"))
                report.SetParameterValue("Company", companyTitle)
                ' The trailing argument names the subreport, so ReportText is set on
                ' SubReportParcel rather than on the main report.
                report.SetParameterValue("ReportText", "", "SubReportParcel")
            Else
                ' This branch handles the default payment collection report and any unrecognized
                ' request text. It adds a NULL barcode column, the entering member's name and the
                ' first Company row to each payment row.
                SqlText = "Declare @MoneyReceiptBarCode as varbinary(max)=Null;SELECT *,@MoneyReceiptBarCode as ReceiptNoBarCode, (select top 1 MemberName from Members Where LoginName=EntryBy) as MemberName  FROM [Airline_Payment_Collection] cross join (select top 1 * from Company) as c Where PaymentStatus=0 and PaymentStatusUpdateOn>=? AND [PaymentStatusUpdateOn] <= ?"
                cmd = New OleDbCommand(SqlText, Conn)
                cmd.Parameters.AddWithValue("DateFrom", CDate(DTPFrom.Value.Date & " 00:00:00"))
                cmd.Parameters.AddWithValue("DateTo", CDate(DTPTo.Value.Date & " 23:59:59"))
                da.SelectCommand = cmd
                If ds.Tables("SubReport") IsNot Nothing Then ds.Tables("SubReport").Clear()
                da.Fill(ds, "SubReport")
                report.Subreports("SubReportMoneyReceipt").SetDataSource(ds.Tables("SubReport"))
                'Parameters
                report.SetParameterValue("UserName", UserName)
                report.SetParameterValue("DateFrom", CDate(DTPFrom.Value.Date & " 00:00:00"))
                report.SetParameterValue("DateTo", CDate(DTPTo.Value.Date & " 23:59:59"))
                report.SetParameterValue("Company", companyTitle)
                ' The subreport has its own DateFrom, DateTo and UserName parameters, so these are
                ' set again with the subreport name as the target.
                report.SetParameterValue("DateFrom", CDate(DTPFrom.Value.Date & " 00:00:00"), "SubReportMoneyReceipt")
                report.SetParameterValue("DateTo", CDate(DTPTo.Value.Date & " 23:59:59"), "SubReportMoneyReceipt")
                report.SetParameterValue("UserName", UserName, "SubReportMoneyReceipt")
            End If

            ' The viewer opens as a sibling MDI child of this form's parent, not as a child of
            ' this form.
            Dim f = New Report()
            f.CrystalReportViewer1.ReportSource = report
            f.WindowState = FormWindowState.Maximized
            f.MdiParent = Me.MdiParent
            f.Show()
        Catch ex As Exception
            ' Errors from loading the .rpt, binding data or setting parameters are shown here, and
            ' then the cursor reset below still runs.
            MessageBox.Show(ex.Message)
        End Try

        Cursor = Cursors.Default
    End Sub

    Private Sub Airline_Payment_Collection_Edit_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' When the pending grid is hidden, the payment grid moves to x=5 and takes on its width.
        ' For example, 600 plus 300 gives a payment grid 900 wide.
        If DataGridViewPendingRequest.Visible = False Then
            DataGridViewPaymentCollection.Location = New Point(5, DataGridViewPaymentCollection.Location.Y)
            DataGridViewPaymentCollection.Width = DataGridViewPaymentCollection.Width + DataGridViewPendingRequest.Width
        End If

    End Sub

End Class
