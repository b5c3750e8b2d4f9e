Imports System.Data.Common
Imports System.Globalization
Imports System.Threading

''' <summary>
''' The program's own T-SQL statements run through its Conn/cmd/da/ds/SqlText on the SQLite stand-in
''' (stubs/OleDb): one test for each way the stand-in has to rewrite them. Each cites file:line.
''' </summary>
Public Class DatabaseTests
    ' cmd = New OleDbCommand(SqlText, Conn) with its ? values, da.SelectCommand = cmd, da.Fill(ds, name).
    Private Shared Function Fill(name As String, ParamArray values() As Object) As DataTable
        ' Runs SqlText with the given values as ? parameters and returns the table filled under
        ' that name.
        Prepare(values)
        da.SelectCommand = cmd
        ' Clearing before filling keeps only this query's rows. It also raises TableClearing,
        ' which the ledger test listens for.
        If ds.Tables(name) IsNot Nothing Then ds.Tables(name).Clear()
        da.Fill(ds, name)
        Return ds.Tables(name)
    End Function

    ''' <summary>
    ''' Returns the affected-row count, with Conn open only for the call.
    ''' </summary>
    Private Shared Function Execute(ParamArray values() As Object) As Integer
        Prepare(values)
        ' As the program does: Conn is open only around the execute.
        Conn.Open()
        Try
            Return cmd.ExecuteNonQuery()
        Finally
            ' Finally closes Conn even when the statement throws, so a failing statement does not
            ' leave it open for the next Execute.
            Conn.Close()
        End Try
    End Function

    Private Shared Sub Prepare(values() As Object)
        ' A new command is made for each call, so parameters from the previous statement never
        ' carry over.
        cmd = Conn.CreateCommand()
        cmd.CommandText = SqlText
        For Each value As Object In values
            ' Every marker is named ?, so values bind purely by position: the first value fills
            ' the first ? in the text, across all statements of a batch.
            cmd.Parameters.AddWithValue("?", value)
        Next
    End Sub

    Private Shared Function Column(table As DataTable, name As String) As String()
        ' Convert.ToString turns DBNull into an empty string, so missing values compare as "".
        Return table.Rows.Cast(Of DataRow)().Select(Function(r) Convert.ToString(r(name))).ToArray()
    End Function

    <Fact>
    Public Sub TopInsideASubQueryLimitsThatSubQueryOnly()
        TestDatabase.Fresh()
        SqlText = "INSERT INTO EmployeeData (EmployeeID, JoiningDateTime, JobArea) VALUES (?, ?, ?)"
        ' There are two rows for admin. The 2024 one is the latest, so the subquery picks
        ' Chittagong.
        Execute("admin", New Date(2020, 1, 1), "Dhaka")
        Execute("admin", New Date(2024, 6, 1), "Chittagong")
        SqlText = "INSERT INTO Airline_Branch (Branch, Location) VALUES (?, ?)"
        Execute("Head Office", "Dhaka")
        Execute("Port Branch", "Chittagong")
        ' Airline_InvoiceCollectionSettlement.SaveAndTransactionRecords.vb:25: the latest job area picks the branch.
        SqlText = "select Branch,Location from Airline_Branch Where Location=(Select top 1 JobArea from EmployeeData Where EmployeeID=? order by JoiningDateTime Desc)"
        ' Only Port Branch comes back. TOP limited the inner select to the latest area, while the
        ' outer select kept every branch at that location.
        Assert.Equal({"Port Branch"}, Column(Fill("Branch", UserName), "Branch"))

        SqlText = "INSERT INTO Members (LoginName, MemberName) VALUES (?, ?)"
        Execute("rana", "Rana Ahmed")
        SqlText = "INSERT INTO Airline_CollectionBankDeposit (DepositID, DepositBy) VALUES (?, ?)"
        Execute("D1", "rana")
        Execute("D2", "admin")
        ' Airline_CollectionBankDeposit_Edit.vb:425: TOP in the select list, outer WHERE on ?.
        SqlText = "select *, (select top 1 MemberName from Members Where LoginName=DepositBy) as DepositByName from [Airline_CollectionBankDeposit] Where [DepositID]=?"
        ' The subquery runs for each deposit row with that row's DepositBy, so D1 gets rana's
        ' member name.
        Assert.Equal({"Rana Ahmed"}, Column(Fill("PaymentCollection", "D1"), "DepositByName"))
    End Sub

    <Fact>
    Public Sub PlusJoinsTextAndAddsNumbers()
        TestDatabase.Fresh()
        SqlText = "INSERT INTO BankAccounts (BankName, AccountNumber) VALUES (?, ?)"
        ' The account number is text with leading zeros.
        Execute("City", "0012")
        ' Members.LoadAndDisposed.vb:107: text + text, the digits kept as typed.
        SqlText = "Select '' as SalaryPayment Union select BankName+' # '+AccountNumber from bankAccounts"
        ' The empty first branch of the Union comes first. Text + text joins, so 0012 keeps its
        ' zeros.
        Assert.Equal({"", "City # 0012"}, Column(Fill("SalaryPayment"), "SalaryPayment"))

        ' Airline_MailParcel_Payment.SaveAndMoneyReceipt.vb:35: numbers added, then joined to text.
        Dim year As String = Now.ToString("yy")
        SqlText = "INSERT INTO Airline_PaymentAdjustment (ReceiptNumber) VALUES (?)"
        Execute("MP" & year & "00000041")
        ' Worked: the max receipt MPyy00000041 gives 00000041 as its right 8 characters, 41 as a
        ' number, and 42 after adding 1. Padding '00000000' + '42' and keeping the right 8 gives
        ' 00000042, and MP plus the year go in front.
        Assert.Equal("MP" & year & "00000042", GetSingleData("Airline_PaymentAdjustment", "ReceiptNo", "select 'MP' + right(Year(getdate()),2) + right('00000000' + cast(cast(right(isnull(max(ReceiptNumber),0),8) as Numeric(18,0))+1 as varchar(10)),8) as ReceiptNo from Airline_PaymentAdjustment where year(EntryOn)=Year(getdate())"))
    End Sub

    <Fact>
    Public Sub SplicedUsDateRangeSelectsTheDaysAcrossMonthsAndYears()
        Dim culture As CultureInfo = Thread.CurrentThread.CurrentCulture
        ' The culture is forced to en-US because the dates below are turned into text by
        ' concatenation; Finally restores it.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        Try
            TestDatabase.Fresh()
            SqlText = "INSERT INTO Airline_CollectionBankDeposit (DepositID, DepositDate) VALUES (?, ?)"
            ' One second before the range starts.
            Execute("before", New Date(2025, 12, 19, 23, 59, 59))
            Execute("first", New Date(2025, 12, 20))
            Execute("december", New Date(2025, 12, 31, 10, 0, 0))
            ' The last second of the range, which must still count.
            Execute("last", New Date(2026, 1, 31, 23, 59, 59))
            Execute("after", New Date(2026, 2, 1))
            ' In November 2026, well past the upper bound.
            Execute("november", New Date(2026, 11, 15))
            Dim fromDate As Date = New Date(2025, 12, 20), toDate As Date = New Date(2026, 1, 31)
            ' Airline_CollectionBankDeposit_Edit.vb:46, e.g. >='12/20/2025' and <='1/31/2026 11:59:59 PM'.
            SqlText = "select *, (select top 1 MemberName from Members Where LoginName=DepositBy) as DepositByName from [Airline_CollectionBankDeposit] Where DepositDate>='" & CDate(fromDate.Date & " 00:00:00") & "' and DepositDate<='" & CDate(toDate.Date & " 23:59:59") & "'"
            Dim table As DataTable = Fill("PaymentCollection")
            ' The range reaches across the month and year end, while both one-second neighbours
            ' and the November row stay out.
            Assert.Equal({"first", "december", "last"}, Column(table, "DepositID"))
            ' The inclusive upper bound keeps the full time of the last second.
            Assert.Equal(New Date(2026, 1, 31, 23, 59, 59), table.Rows(2)("DepositDate"))
        Finally
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub TrueAndFalseTextGoIntoBitColumnsAsOneAndZero()
        TestDatabase.Fresh()
        ' CompanyCharges.vb:62, the status as CStr(CheckBoxChargeStatus.Checked).
        SqlText = "INSERT INTO CompanyCharges ([ChargeHead],[ChargeGroup],[ChargeAmount],[ChargeStatus]) VALUES (?, ?, ?, ?)"
        ' CStr(True) gives the text True, which is stored as 1; False is stored as 0.
        Execute("Service", "Fixed", "150", CStr(True))
        Execute("Courier", "Fixed", "20", CStr(False))
        Assert.Equal("Service 1, Courier 0", TestDatabase.Scalar("select group_concat(ChargeHead || ' ' || ChargeStatus, ', ') from CompanyCharges"))

        SqlText = "INSERT INTO AlnoLiaReports (ReportName, ReportActive, ReportOrder, ReportForModule) VALUES (?, ?, ?, ?)"
        ' Here the value is a Boolean rather than text.
        Execute("AgencyLedger", True, "1", "Airline Management")
        Execute("OldLedger", False, "2", "Airline Management")
        ' FilterAirlineManagement.vb:186: 'True' compared with the bit column.
        SqlText = "SELECT [ReportName],[ReportTitle],[ReportActive],[ReportOrder],[ReportForModule],[ReportVisiableFor] FROM [AlnoLiaReports] Where ReportActive='True' and ReportForModule='Airline Management' order by ReportOrder"
        Dim table As DataTable = Fill("Reports")
        Assert.Contains("AgencyLedger", Column(table, "ReportName"))
        Assert.DoesNotContain("OldLedger", Column(table, "ReportName"))
        ' Read back, the column converts to True.
        Assert.True(CBool(table.Rows(0)("ReportActive")))
    End Sub

    <Fact>
    Public Sub NamesAndValuesMatchWhateverTheirCase()
        TestDatabase.Fresh()
        SqlText = "INSERT INTO PARTY (PARTY_CODE, PARTY_NAME) VALUES (?, ?)"
        Execute("P1", "ACME Traders")
        ' scm_PurchaseOrder.EmailAndTotalPrice.vb:57, the supplier as typed into the combo.
        SqlText = "select top 1 * from PARTY Where PARTY_NAME=?"
        ' The lower-case parameter still matches the upper-case stored name.
        Assert.Equal({"P1"}, Column(Fill("SupplierDetails", "acme traders"), "PARTY_CODE"))

        SqlText = "INSERT INTO Customer (CUSTOMER_CODE, CUSTOMER_NAME, CUSTOMER_ADDRESS_1, CUSTOMER_ADDRESS_2, CUSTOMER_ADDRESS_CITY) VALUES (?, ?, ?, ?, ?)"
        Execute("C001", "Karim Store", "12 Lake Road", "Banani", "Dhaka")
        ' SalesLotWise.DiscountsAndChallan.vb:289: table named in lower case, name + code compared with the combo text.
        SqlText = "select  CUSTOMER_CODE, CUSTOMER_NAME, CUSTOMER_ADDRESS_1 + ' ' + CUSTOMER_ADDRESS_2 + ' ' + CUSTOMER_ADDRESS_CITY as CUSTOMER_ADDRESS from customer where CUSTOMER_NAME + ' ' + CUSTOMER_CODE =?"
        ' KARIM STORE c001 differs in case from both stored parts, yet it matches the joined name,
        ' space and code.
        Dim table As DataTable = Fill("SelectedCustomer", "KARIM STORE c001")
        ' The column is asked for in lower case, and DataTable still finds it although the alias
        ' is upper case.
        Assert.Equal({"12 Lake Road Banani Dhaka"}, Column(table, "customer_address"))
    End Sub

    <Fact>
    Public Sub GetDateAndIsNullWorkAsTheProgramReadsThem()
        TestDatabase.Fresh()
        SqlText = "INSERT INTO RegistrationPayments (TrackNumber, PaymentOn, PaymentAmount) VALUES (?, ?, ?)"
        ' Two days back, before the lower bound.
        Execute("T1", Date.Now.AddDays(-2), 100)
        Execute("T2", Date.Now.AddMinutes(-5), 250)
        ' Five minutes ahead, which is after getdate(), so the row is excluded.
        Execute("T3", Date.Now.AddMinutes(5), 400)
        ' PMS_TrackProgress.vb:14: payments from yesterday until the server's time.
        SqlText = "select TrackNumber, PaymentOn, PaymentAmount, EntryBy,sum(PaymentAmount)over() as TotalPayment from RegistrationPayments where PaymentOn>=? and PaymentOn<=getdate()"
        ' The lower bound is yesterday at midnight, and only T2 lies between it and now.
        Dim table As DataTable = Fill("RegistrationPayments", Date.Today.AddDays(-1))
        Assert.Equal({"T2"}, Column(table, "TrackNumber"))
        ' SalesLotWise.PrintReportAndUpdateStock.vb:24: no sale yet gives 0.
        Assert.Equal("0", GetSingleData("Sales", "INVOICE_NUMBER", "SELECT isnull(Max(INVOICE_NUMBER),0) as INVOICE_NUMBER FROM SALES"))
    End Sub

    <Fact>
    Public Sub ConvertStyle121FindsTheSameSaleAgain()
        TestDatabase.Fresh()
        SqlText = "INSERT INTO SALES (INVOICE_NUMBER, SALES_DATE, ENTRY_BY) VALUES (?, ?, ?)"
        Execute("7", New Date(2026, 3, 5, 14, 30, 15), "admin")
        Execute("8", New Date(2026, 3, 5, 16, 2, 0), "admin")
        ' Two sales fall on the same 2026 day and one falls in 2025. The latest of 2026 is invoice
        ' 8 at 16:02.
        Execute("9", New Date(2025, 12, 31, 23, 0, 0), "admin")
        ' SalesLotWise.PrintReportAndUpdateStock.vb:125 and :129: the last sale of the picker's year, then its invoice.
        Dim saleDate As Date = New Date(2026, 6, 1)
        ' YEAR of the picker date limits the rows to 2026, so the 2025 sale is skipped. Style 121
        ' writes yyyy-mm-dd hh:mi:ss.mmm.
        Dim lastEntryOn As String = GetSingleData("Sales", "MaxEntryOn", "select convert(varchar(30),max(Sales_Date),121) as MaxEntryOn  from SALES where YEAR(SALES_DATE)=YEAR('" & saleDate.Date & "')")
        Assert.Equal("2026-03-05 16:02:00.000", lastEntryOn)
        ' The style-121 text fed back as a literal matches the stored value exactly, which finds
        ' invoice 8.
        Assert.Equal("8", GetSingleData("Sales", "INVOICE_NUMBER", "select top 1 INVOICE_NUMBER from SALES Where Sales_Date='" & lastEntryOn & "'"))
    End Sub

    <Fact>
    Public Sub DateDiffCountsTheDaysToEachGuaranteeExpiry()
        TestDatabase.Fresh()
        SqlText = "INSERT INTO Customer (CUSTOMER_CODE, CUSTOMER_NAME, Bank1Name, Bank1Branch, Bank1GuranteeAmount, Bank1GuaranteeExpireDate, Bank2Name, Bank2Branch, Bank2GuranteeAmount, Bank2GuaranteeExpireDate) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        ' Guarantee 1 expired 10 days ago and guarantee 2 ends in 30 days. Guarantees 3 and 4 have
        ' no amount, so their branches add no rows.
        Execute("C001", "Karim Store", "City", "Banani", 5000, Date.Today.AddDays(-10), "Prime", "Gulshan", 2000, Date.Today.AddDays(30))
        ' Customer.LedgerAndGuaranteeExpiry.vb:51 (CustomerBankGuaranteeExpireReport).
        SqlText = "select 'Customer' as PType, Customer_Code as Code, Customer_Name as Name, CUSTOMER_ADDRESS_DIVISION as Zone, TotalCreditLimit, Bank1GuranteeAmount as ExpiredAmount, 'Bank Guarantee 1, ' + Bank1Name + ', ' + Bank1Branch as ExpireDetails, Bank1GuaranteeExpireDate as GuaranteeExpireDate, DATEDIFF(day,getdate(),Bank1GuaranteeExpireDate) as DaysRemain from Customer Where Bank1GuranteeAmount>0 " &
                  "Union select 'Customer' as PType,Customer_Code as Agency_Code, Customer_Name as AGENCY_NAME, CUSTOMER_ADDRESS_DIVISION as Zone, TotalCreditLimit, Bank2GuranteeAmount, 'Bank Guarantee 2, ' + Bank2Name + ', ' + Bank2Branch as ExpireDetails, Bank2GuaranteeExpireDate, DATEDIFF(day,getdate(),Bank2GuaranteeExpireDate) from Customer Where Bank2GuranteeAmount>0 " &
                  "UNION select 'Customer' as PType, Customer_Code as Agency_Code, Customer_Name as AGENCY_NAME, CUSTOMER_ADDRESS_DIVISION as Zone, TotalCreditLimit, Bank3GuranteeAmount, 'Bank Guarantee 3, ' + Bank3Name + ', ' + Bank3Branch as ExpireDetails, Bank3GuaranteeExpireDate, DATEDIFF(day,getdate(),Bank3GuaranteeExpireDate) from Customer Where Bank3GuranteeAmount>0 " &
                  "UNION select 'Customer' as PType, Customer_Code as Agency_Code, Customer_Name as AGENCY_NAME, CUSTOMER_ADDRESS_DIVISION as Zone, TotalCreditLimit, Bank4GuranteeAmount, 'Bank Guarantee 4, ' + Bank4Name + ', ' + Bank4Branch as ExpireDetails, Bank4GuaranteeExpireDate, DATEDIFF(day,getdate(),Bank4GuaranteeExpireDate) from Customer Where Bank4GuranteeAmount>0 order by GuaranteeExpireDate"
        ' Ordering by expiry date puts guarantee 1 first.
        Dim table As DataTable = Fill("AgentLedger")
        Assert.Equal({"Bank Guarantee 1, City, Banani", "Bank Guarantee 2, Prime, Gulshan"}, Column(table, "ExpireDetails"))
        ' DATEDIFF counts from today to the expiry, so an expiry in the past gives a negative
        ' count.
        Assert.Equal({"-10", "30"}, Column(table, "DaysRemain"))
    End Sub

    <Fact>
    Public Sub QuestionMarksTakeTheValuesInTheirOrder()
        TestDatabase.Fresh()
        SqlText = "INSERT INTO CompanyCharges ([ChargeHead],[ChargeGroup],[ChargeAmount],[ChargeStatus]) VALUES (?, ?, ?, ?)"
        ' Stored as the text True and False, unlike the Boolean rows in other tests.
        Execute("Service", "Fixed", "150", "True")
        Execute("Courier", "Fixed", "20", "False")
        ' CompanyCharges.vb:75: the head goes last, for the ? in the WHERE.
        SqlText = "UPDATE CompanyCharges SET ChargeGroup = ?, ChargeAmount = ?, ChargeStatus = ? Where ChargeHead = ?"
        ' The values follow the marker order: group, amount, status, then the head for the WHERE;
        ' one row changes.
        Assert.Equal(1, Execute("Variable", "35", "True", "Courier"))
        Assert.Equal("Variable|35|1", TestDatabase.Scalar("select ChargeGroup || '|' || ChargeAmount || '|' || ChargeStatus from CompanyCharges where ChargeHead='Courier'"))
        ' The other head keeps its values, so the WHERE matched only Courier.
        Assert.Equal("Fixed|150", TestDatabase.Scalar("select ChargeGroup || '|' || ChargeAmount from CompanyCharges where ChargeHead='Service'"))

        SqlText = "INSERT INTO Members (LoginName, MemberDocuments) VALUES (?, ?)"
        Execute("rana", "cv.pdf;nid.pdf;")
        ' Members.SearchAndFileTransfer.vb:232: the markers of both statements, in order.
        SqlText = "Update Members set MemberDocuments=replace(coalesce(MemberDocuments,''),? + ';','') where LoginName=?; Select MemberDocuments from Members Where LoginName=?;"
        ' Three values fill three markers over two statements: cv.pdf for the replace, rana for
        ' the update and rana again for the select. Removing cv.pdf; leaves nid.pdf;, and the
        ' returned rows are those of the final select.
        Assert.Equal({"nid.pdf;"}, Column(Fill("FileUploaded", "cv.pdf", "rana", "rana"), "MemberDocuments"))
    End Sub

    <Fact>
    Public Sub ExecRunsTheProcedureWithPositionalArguments()
        TestDatabase.Fresh()
        ' LogIn.vb:24: user name (in any case) and password.
        SqlText = "exec checkdbusers ?,?"
        ' The user name matches in any case, the password only as stored.
        Assert.Equal({"admin"}, Column(Fill("DBUSERS", "ADMIN", "admin"), "USER_NAME"))
        ' The same pair with the case swapped between them finds no user.
        Assert.Empty(Column(Fill("DBUSERS", "admin", "ADMIN"), "USER_NAME"))
        ' ChangePassword.vb:51: five of the nineteen arguments; the others stay as stored.
        Dim access As Object = TestDatabase.Scalar("select USER_MODULE_ACCESS from DBUSERS where USER_NAME='admin'")
        SqlText = "exec updatedbusers ?,?,?,?,?"
        Execute("admin", "Administrator", "s3cret", 100, "admin")
        Assert.Equal("s3cret", TestDatabase.Scalar("select USER_PASSWORD from DBUSERS where USER_NAME='admin'"))
        Assert.Equal(access, TestDatabase.Scalar("select USER_MODULE_ACCESS from DBUSERS where USER_NAME='admin'"))
    End Sub

    <Fact>
    Public Sub ExecWithNamedArgumentsRunsTheWhenSectionOfTheRecordName()
        TestDatabase.Fresh()
        SqlText = "INSERT INTO scm_DepartmentItemReceiveMaster (CHALLAN_NUMBER, ReceiveFrom, ReceiveAt, RECEIVE_DATE) VALUES (?, ?, ?, ?)"
        Execute("DR1", "Central", "Department 1", New Date(2026, 2, 20))
        Execute("DR2", "Central", "Department 1", New Date(2026, 3, 31, 16, 0, 0))
        Execute("DR3", "Warehouse 2", "Department 2", New Date(2026, 3, 10))
        SqlText = "INSERT INTO scm_DepartmentItemReceive (PRODUCT_CODE, CHALLAN_NUMBER, QUANTITY, BATCH) VALUES (?, ?, ?, ?)"
        Execute("22000004", "DR1", 10, "1")
        Execute("22000004", "DR2", 5, "1")
        Execute("22000004", "DR2", 7, "2")
        Execute("22000005", "DR2", 3, "1")
        Execute("22000004", "DR3", 4, "1")
        ' scm_ItemReceive.ItemLedgerReports.vb:72 (ItemLedgerReport): the ledger of item 22000004 in Department 1 for
        ' March, read before the handler clears it; lot 1 brings its February receipt along.
        Dim ledger As DataTable = Nothing
        ' The table is added first, so the handler is attached before the report fills it.
        ds.Tables.Add("StockInReport")
        ' Copies the rows at the moment they are cleared, and skips clears of an empty table.
        AddHandler ds.Tables("StockInReport").TableClearing, Sub(sender, e) If e.Table.Rows.Count > 0 Then ledger = e.Table.Copy()
        Using prompts As New Prompts, form As New scm_ItemReceive
            form.ItemLedgerReport(New Date(2026, 3, 1), New Date(2026, 3, 31), False)
            Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
            ' No prompt means the report ran without an error message.
            Assert.Empty(prompts.Messages)
        End Using
        ' Only DR2 falls in March for item 22000004 in Department 1. DR1 is in February, DR3 is in
        ' another department, and 22000005 is another item.
        Assert.Equal({"DR2", "DR2"}, Column(ledger, "ReferenceNo"))
        Assert.Equal({"1", "2"}, Column(ledger, "BATCH"))
        Assert.Equal({"5", "7"}, Column(ledger, "ReceiveQuantity"))
        ' Lot 1's balance is the February 10 plus the March 5; lot 2 has only its 7.
        Assert.Equal({"15", "7"}, Column(ledger, "BalanceQuantity"))
    End Sub

    <Fact>
    Public Sub AProcedureNamedFirstInTheBatchRunsWithoutExec()
        TestDatabase.Fresh()
        ' S2 is inserted before S1.
        TestDatabase.Scalar("insert into ServiceSetup (ServiceCode, ServiceType, ServiceTitle, ServiceFee) values ('S2', 'Radiology', 'X-Ray', 700), ('S1', 'Pathology', 'CBC', 500)")
        ' FilterPatientManagement.ReportOperation.vb:57 (Patient Services) calls spServiceSetup without exec.
        SqlText = "spServiceSetup"
        ' CBC comes first although it was inserted second, so the procedure orders its result.
        Assert.Equal({"CBC", "X-Ray"}, Column(Fill("Reports"), "ServiceTitle"))
    End Sub

    <Fact>
    Public Sub RolledBackDeleteLeavesTheRows()
        TestDatabase.Fresh()
        SqlText = "INSERT INTO CustomerInvoiceSetting (InvoiceForCustomer, InvoiceType) VALUES (?, ?)"
        Execute("C001", "Monthly")
        ' CustomerInvoiceSetting.LoadAndSaveSetting.vb:83-122: delete and inserts in one transaction, rolled back on error.
        Conn.Open()
        Dim tran = Conn.BeginTransaction()
        SqlText = "Delete from CustomerInvoiceSetting where InvoiceForCustomer=? and InvoiceType=?"
        Prepare({"C001", "Monthly"})
        ' The command has to join the transaction for the rollback to cover it.
        cmd.Transaction = tran
        ' Inside the transaction the delete reports one row.
        Assert.Equal(1, cmd.ExecuteNonQuery())
        tran.Rollback()
        Conn.Close()
        ' The count is read after the rollback, outside the transaction, and the row is back.
        Assert.Equal(1L, TestDatabase.Scalar("select count(*) from CustomerInvoiceSetting"))
    End Sub

    <Fact>
    Public Sub FailuresRaiseOleDbException()
        TestDatabase.Fresh()
        ' FormUsers.ShowReportsAndSave.vb:114: a user name that exists already.
        SqlText = "exec insertdbusers ?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?"
        ' The nineteen arguments name the existing admin user, so the insert fails.
        Dim duplicate As DbException = Assert.ThrowsAny(Of DbException)(Function() Execute("admin", "Normal User", "x", 0, "admin", "", "", "False", CStr(Date.Today), "0", "", "", "", "", "", "", "", "", "False"))
        Assert.Equal("System.Data.OleDb.OleDbException", duplicate.GetType().FullName)
        ' The exception comes from the same assembly as Conn's type, so program code that catches
        ' OleDbException catches it.
        Assert.Same(Conn.GetType().Assembly, duplicate.GetType().Assembly)
        ' Main.DisposedAndLicenseCheck.vb:68: the licence check has no body here, so it fails.
        SqlText = "exec spCheckLicenseSecurity"
        Dim licence As DbException = Assert.ThrowsAny(Of DbException)(Function() Fill("LicenseSecurity"))
        ' The failed procedure raises the same exception type as the duplicate insert.
        Assert.Equal(duplicate.GetType(), licence.GetType())
        Assert.Contains("spCheckLicenseSecurity", licence.Message)
    End Sub
    <Fact>
    Public Sub DatabaseBackupWritesACopyOfTheDatabase()
        TestDatabase.Fresh()
        ' A unique file name, so runs do not overwrite each other's backup.
        Dim copy As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "alnolia-backup-" & Guid.NewGuid().ToString("N") & ".bak")
        Using prompts As New Prompts, form As New FormDatabaseBackup
            form.Show()
            Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public
            DirectCast(form.GetType().GetProperty("TextBoxBackupFile", flags).GetValue(form), TextBox).Text = copy
            DirectCast(form.GetType().GetProperty("ButtonBackup", flags).GetValue(form), Button).PerformClick()
            ' The only prompt is the completion message.
            Assert.Equal({"Backup completed."}, prompts.Messages.ToArray())
        End Using
        ' The copy is opened directly as a SQLite file, so reading admin's user type proves it
        ' holds the data.
        Using connection As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & copy)
            connection.Open()
            Assert.Equal("Administrator", New Mono.Data.Sqlite.SqliteCommand("select USER_TYPE from DBUSERS where USER_NAME='admin'", connection).ExecuteScalar())
        End Using
    End Sub
End Class
