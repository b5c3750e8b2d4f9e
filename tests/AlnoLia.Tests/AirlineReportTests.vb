''' <summary>
''' Airline reports (FilterAirlineManagement): the filter lists the module's reports; each report runs
''' Airline_spReports as the filter does. The filter's Show runs the licence check first, so the
''' commands are run here as it builds them.
''' </summary>
Public Class AirlineReportTests
    ''' <summary>
    ''' Builds and runs the same Airline_spReports command the filter would, through the shared
    ''' globals, for a fixed one-month window, and returns the filled table.
    ''' </summary>
    Private Shared Function Report(ByVal name As String, ByVal receiveFromType As String, Optional ByVal currency As String = Nothing) As DataTable
        ' The end time is the last second of the month's last day, so records made late that day
        ' still fall inside the window.
        Dim FromDatetime As Date = New Date(2026, 1, 1), ToDateTime As Date = New Date(2026, 1, 31, 23, 59, 59)
        ' Dates are turned into text by Visual Basic's own conversion. The currency goes in as a
        ' bound parameter when given, and as an empty literal otherwise.
        SqlText = "Exec Airline_spReports @ReportName='" & name & "', @DateFrom='" & FromDatetime & "', @DateTo='" & ToDateTime & "', @Administrator=1, @EntryBy='', @BankReconciliationStatus='', @DepositType='', @InvoiceNo='', @ID='', @ReceiptNumber='', @ReceiveFromType='" & receiveFromType & "', @Branch='', @Location='', @Currency=" & If(currency Is Nothing, "''", "?") & ", @PaymentMethod=''"
        cmd = Conn.CreateCommand()
        cmd.CommandText = SqlText
        If currency IsNot Nothing Then cmd.Parameters.AddWithValue("@Currency", currency)
        da.SelectCommand = cmd
        ' Fill appends to an existing table of that name, so the previous report's table is
        ' removed first to keep rows and columns from mixing.
        If ds.Tables("Reports") IsNot Nothing Then ds.Tables.Remove("Reports")
        da.Fill(ds, "Reports")
        Return ds.Tables("Reports")
    End Function

    <Fact>
    Public Sub EachAirlineReportReturnsTheMonthsRecords()
        TestDatabase.Fresh()
        ' EC2 falls outside the month and MR1 has the MR type, so the Passenger reports should
        ' list only EC1.
        TestDatabase.Scalar("insert into Airline_Payment_Collection (ReceiptNo, ReceiveDate, ReceiveFromType, ReceiveFrom, Currency, CashPayment, OtherPayment, OtherPaymentMethod, ORG, DEST, FlightNumber, EntryBy, PaymentStatus) values ('EC1', '2026-01-10 00:00:00', 'Passenger', 'Rahim', 'BDT', 1000, 200, 'Bank Card', 'DAC', 'CXB', 'BG101', 'admin', 1), ('EC2', '2026-02-10 00:00:00', 'Passenger', 'Karim', 'BDT', 700, 0, '', 'DAC', 'CXB', 'BG101', 'admin', 1), ('MR1', '2026-01-11 00:00:00', 'MR', 'Sky', 'BDT', 900, 0, '', '', '', '', 'admin', 1)")
        ' The second parcel is inactive, so parcel reports are expected to leave it out.
        TestDatabase.Scalar("insert into Airline_Mail_Parcel (ParcelID, ParcelDate, ParcelSender, Sector, FlightNo, NetBill, CashPayment, OtherPayment, Due, EntryBy, Active) values ('1', '2026-01-12 00:00:00', 'Acme', 'DAC-CXB', 'BG101', 825, 825, 0, 0, 'admin', 1), ('2', '2026-01-13 00:00:00', 'Acme', 'DAC-CXB', 'BG101', 500, 500, 0, 0, 'admin', 0)")
        TestDatabase.Scalar("insert into Airline_CollectionBankDeposit (DepositID, DepositDate, DepositAmount, DepositStatus) values ('BD1', '2026-01-15 00:00:00', 1000, 1)")
        ' The deposit covers 600 of EC1's 1000 cash and 400 of parcel 1's 825.
        TestDatabase.Scalar("insert into Airline_CollectionBankDepositDetails (DepositID, CollectionID, CollectionType, PaymentMethod, CollectionAmount, DepositAmount) values ('BD1', 'EC1', 'EBT', 'Cash', 1000, 600), ('BD1', '1', 'MPG', 'Cash', 825, 400)")
        ' The access string names, separated by '#', the only reports the filter should list for
        ' this user.
        UserReportAccess = "EBT Collection#Mail Parcel Statement#"
        Using prompts As New Prompts, form As New FilterAirlineManagement
            form.Show()
            Application.DoEvents()
            Dim list As DataGridView = AirlineAgencyTests.Part(Of DataGridView)(form, "DataGridView1")
            ' The grid's blank new row is skipped, leaving just the report names.
            Assert.Equal({"EBT Collection", "Mail Parcel Statement"}, list.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("ReportName").Value)).ToArray())
        End Using
        Assert.Equal({"EC1 1200"}, AirlineAgencyTests.Rows(Report("EBT Collection Report", "Passenger"), "ReceiptNo", "TotalPayment"))
        Assert.Equal({"EC1 1200"}, AirlineAgencyTests.Rows(Report("Payment Collection Excess Baggage", "Passenger"), "ReceiptNo", "TotalPayment"))
        Assert.Equal({"1 825"}, AirlineAgencyTests.Rows(Report("Mail Parcel Payments Report", "Passenger"), "ParcelID", "NetBill"))
        Assert.Equal({"EBT EC1 1200", "Mail Parcel 1 825"}, AirlineAgencyTests.Rows(Report("EBT & Mail Parcel Report", "Passenger"), "CollectionType", "ID", "TotalAmount"))
        ' The balance is the collected amount minus the deposited amount: 1000 − 600 = 400 and 825
        ' − 400 = 425, while the card 200 and MR's 900 were never deposited. This report includes
        ' MR1 even though the type passed is Passenger.
        Assert.Equal({"EBT Bank Card 200 0 200", "EBT Cash 1000 600 400", "MPG Cash 825 400 425", "MR Cash 900 0 900"}, AirlineAgencyTests.Rows(Report("Collection & Deposit Report", "Passenger"), "CollectionType", "PaymentMethod", "CollectionAmount", "DepositAmount", "Balance"))
        ' Parcel 1's 825 is divided by each rate in the currency text: 825 / 82.5 = 10 and 825 /
        ' 100 = 8.25.
        Assert.Equal({"1 825 10 8.25"}, AirlineAgencyTests.Rows(Report("Mail Parcel Statement", "IC", "INR82.5USD100"), "ID", "Amount", "AmountINR", "AmountUSD"))
        ' The sector is ORG and DEST joined with a hyphen, and 1200 / 100 gives 12 in USD.
        Assert.Equal({"EC1 DAC-CXB 1200 12"}, AirlineAgencyTests.Rows(Report("EBT Statement", "IC", "INRUSD100"), "ID", "Sector", "Amount", "AmountUSD"))
    End Sub
End Class
