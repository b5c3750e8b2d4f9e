Imports System.Reflection

''' <summary>Airline bank deposit (Airline_CollectionBankDeposit): the day's collections are deposited to a bank account.</summary>
Public Class AirlineBankDepositTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return AirlineAgencyTests.Part(Of T)(form, name)
    End Function

    ''' <summary>
    ''' Flattens the grid into one space-joined string per row, in the fixed column order
    ''' CollectionID, PaymentMethod, CollectionAmount, PreviousDepositAmount, DepositAmount. The
    ''' new-row placeholder is skipped so an editable grid adds no empty entry. For example, an
    ''' untouched cash collection of 1000 reads "EC1 Cash 1000 0 1000".
    ''' </summary>
    Private Shared Function Lines(ByVal grid As DataGridView) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) String.Join(" ", {"CollectionID", "PaymentMethod", "CollectionAmount", "PreviousDepositAmount", "DepositAmount"}.Select(Function(c) Convert.ToString(r.Cells(c).Value)))).ToArray()
    End Function

    <Fact>
    Public Sub TheTickedCollectionsAreDepositedAndLeaveWhatIsLeftOfThem()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into BankAccounts (BankName, AccountNumber, Active) values ('Sonali Bank', '0011', 1)")
        ' EC2 pays 500 in cash and 300 by card, so it shows as two grid lines, one per payment
        ' method. The first assertion shows that MR1, received from type 'MR', is not listed.
        TestDatabase.Scalar("insert into Airline_Payment_Collection (ReceiptNo, ReceiveDate, ReceiveFromType, ReceiveFrom, Currency, CashPayment, OtherPayment, OtherPaymentMethod, EntryBy, PaymentStatus) values ('EC1', date('now','localtime'), 'Passenger', 'Rahim', 'BDT', 1000, 0, '', 'admin', 1), ('EC2', date('now','localtime'), 'Passenger', 'Karim', 'BDT', 500, 300, 'Bank Card', 'admin', 1), ('MR1', date('now','localtime'), 'MR', 'Sky', 'BDT', 900, 0, '', 'admin', 1)")
        ' Prompts is given DialogResult.Yes so the save confirmation goes through without a
        ' person. The form is built by its type name through reflection on Main's assembly, not
        ' with New.
        Using prompts As New Prompts(DialogResult.Yes), form As Form = DirectCast(Activator.CreateInstance(GetType(Main).Assembly.GetType("AlnoLia.Airline_CollectionBankDeposit")), Form)
            form.Show()
            ' DoEvents lets the load handlers fill the grid before it is read.
            Application.DoEvents()
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            Assert.Equal({"EC1 Cash 1000 0 1000", "EC2 Bank Card 300 0 300", "EC2 Cash 500 0 500"}, Lines(grid))
            ' Filtering to Cash drops EC2's card line and leaves EC1 and EC2 cash.
            Part(Of ComboBox)(form, "ComboBoxPaymentMethod").Text = "Cash"
            Assert.Equal(2, Lines(grid).Length)
            ' The select-all label handler is private, so it is invoked through reflection. It
            ' ticks both cash lines, and the deposit total becomes 1000 + 500 = 1500.
            form.GetType().GetMethod("LabelSelectAl_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, EventArgs.Empty})
            Assert.Equal("1500", Part(Of TextBox)(form, "TextBoxDepositAmount").Text)
            ' No more than is left of a collection is taken.
            grid("DepositAmount", 0).Value = 1200
            ' Entering 1200 against a collection of 1000 is cut back to 1000.
            Assert.Equal(1000, CInt(grid("DepositAmount", 0).Value))
            ' Lowering EC1 to 600 gives a total of 600 + 500 = 1100.
            grid("DepositAmount", 0).Value = 600
            Assert.Equal("1100", Part(Of TextBox)(form, "TextBoxDepositAmount").Text)
            Part(Of ComboBox)(form, "ComboBoxDepositBankName").Text = "Sonali Bank"
            Part(Of ComboBox)(form, "ComboBoxDepositBankAccount").Text = "0011"
            Part(Of Button)(form, "ButtonSave").PerformClick()
            ' The deposit ID is "BD", the two-digit year and an eight-digit sequence. It starts at
            ' 00000001 in a fresh database.
            Dim deposit As String = "BD" & Format(Now, "yy") & "00000001"
            Assert.Equal(deposit & " Sonali Bank 0011 1100 Cash admin 1", TestDatabase.Scalar("select DepositID || ' ' || DepositBankName || ' ' || DepositBankAccount || ' ' || DepositAmount || ' ' || DepositType || ' ' || EntryBy || ' ' || DepositStatus from Airline_CollectionBankDeposit"))
            ' What is left: 400 of EC1; EC2's cash is gone.
            Assert.Equal({"EC1 Cash 1000 600 400"}, Lines(grid))
            Assert.Equal(deposit, Part(Of DataGridView)(form, "DataGridView2")("DepositID", 0).Value)
            Assert.Equal(deposit, Part(Of TextBox)(form, "TextBoxID").Text)

            ' The deposit-type report holds the one deposit and its 1100.
            Part(Of Button)(form, "ButtonReportOnDepositType").PerformClick()
            Assert.Equal({deposit & " 1100"}, AirlineAgencyTests.Rows(AirlineAgencyTests.LastReport().Tables(0), "DepositID", "DepositAmount"))
            ' The credit voucher lists what each collection gave to the deposit, 600 and 500. Its
            ' first row carries the deposit ID's barcode as a byte array.
            Part(Of Button)(form, "ButtonCreditVoucher").PerformClick()
            Assert.Equal({"EC1 600", "EC2 500"}, AirlineAgencyTests.Rows(AirlineAgencyTests.LastReport().Tables(0), "CollectionID", "CollectionDepositAmount"))
            Assert.IsType(Of Byte())(AirlineAgencyTests.LastReport().Tables(0).Rows(0)("DepositIDBarCode"))

            ' A voided deposit gives its collections back.
            TestDatabase.Scalar("update Airline_CollectionBankDeposit set DepositStatus=0")
            ' Show reloads the grid after the database void. Both cash lines come back in full,
            ' with nothing counted as previously deposited.
            Part(Of Button)(form, "ButtonShow").PerformClick()
            Assert.Equal({"EC1 Cash 1000 0 1000", "EC2 Cash 500 0 500"}, Lines(grid))
            ' Preparing a void request opens the deposit edit form in request mode, which the
            ' button caption shows.
            Part(Of Button)(form, "ButtonPrepareVoidRequest").PerformClick()
            Dim request As Airline_CollectionBankDeposit_Edit = Application.OpenForms.OfType(Of Airline_CollectionBankDeposit_Edit)().Single()
            Assert.Equal("Send VOID Request", Part(Of Button)(request, "ButtonVoid").Text)
            ' The request form and any report windows are closed so none stays open into the next
            ' test.
            request.Close()
            Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        End Using
    End Sub
End Class
