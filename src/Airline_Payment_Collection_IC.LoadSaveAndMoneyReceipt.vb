' Runs a payment-collection entry form whose payer type defaults to IC. On load it fills the
' lookup combos from the database and preselects the user's branch. On save it validates the
' entry, finds the payer's customer code, and then in one batch numbers the receipt, inserts it
' and lowers the customer's CurrentCredit. After a successful save it reloads the receipt grid for
' the receipt type, shows or prints the money receipt, and clears the entry fields. SqlText, cmd
' and the named tables are shared by every method, so each step rebuilds its command and clears
' its own table before filling it.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class Airline_Payment_Collection_IC
    Inherits System.Windows.Forms.Form

    Private Sub MembershipPayment_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Dropping every named table on close means the next load of this form refills each lookup
        ' from scratch.
        ds.Tables.Clear()
    End Sub


    Private Sub Airline_Payment_Collection_IC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized

        ' The load starts from an empty set of tables, so the null checks before each fill below
        ' only matter on a later refill.
        ds.Tables.Clear()
        GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(0).HeaderText
        ComboboxCurrency.Text = "BDT"
        ' Each lookup query unions a blank row with the real values, so every combo offers an
        ' empty choice.
        SqlText = "select '' as BankName Union select Distinct BankName from bank "
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        If ds.Tables("BankList") IsNot Nothing Then ds.Tables("BankList").Clear()
        da.Fill(ds, "BankList")
        PopulateComboV2(ComboBoxBank, ds.Tables("BankList"), "BankName", "BankName")

        SqlText = "select '' as AgentName Union select 'bKash' Union select 'Rocket' Union select 'Nogod'"
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        If ds.Tables("FinancialAgentList") IsNot Nothing Then ds.Tables("FinancialAgentList").Clear()
        ' This table is filled but not bound to any combo in this form.
        da.Fill(ds, "FinancialAgentList")

        SqlText = "select '' as Branch union select Branch from Airline_Branch"
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        If ds.Tables("AirlineBranch") IsNot Nothing Then ds.Tables("AirlineBranch").Clear()
        da.Fill(ds, "AirlineBranch")
        PopulateComboV2(ComboBoxBranch, ds.Tables("AirlineBranch"), "Branch", "Branch")


        ' CityCode and CityDest run the same query into separate tables, so the origin and
        ' destination combos each get their own list.
        SqlText = "select '' as CityCode, '' as CityName union select CityCode, CityName from Airline_City"
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        If ds.Tables("CityCode") IsNot Nothing Then ds.Tables("CityCode").Clear()
        da.Fill(ds, "CityCode")
        PopulateComboV2(ComboBoxORG, ds.Tables("CityCode"), "CityCode", "CityCode")

        SqlText = "select '' as CityCode, '' as CityName union select CityCode, CityName from Airline_City"
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        If ds.Tables("CityDest") IsNot Nothing Then ds.Tables("CityDest").Clear()
        da.Fill(ds, "CityDest")
        PopulateComboV2(ComboBoxDEST, ds.Tables("CityDest"), "CityCode", "CityCode")

        ' The default branch is the one whose Location matches the JobArea of the user's most
        ' recent EmployeeData row, ordered by JoiningDateTime descending.
        ComboBoxBranch.Text = GetSingleData("Airline_Branch", "Branch",
                                            "select Branch,Location from Airline_Branch Where Location=(Select top 1 JobArea from EmployeeData Where EmployeeID='" & Replace(UserName, "'", "''") & "' order by JoiningDateTime Desc)")

        SqlText = "select '' as OtherPaymentMethod union select 'Bank Card' union select 'Cheque' union select 'MFS'"
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        If ds.Tables("Airline_OtherPaymentMethod") IsNot Nothing Then ds.Tables("Airline_OtherPaymentMethod").Clear()
        da.Fill(ds, "Airline_OtherPaymentMethod")
        PopulateComboV2(ComboBoxOtherPaymentMethod, ds.Tables("Airline_OtherPaymentMethod"), "OtherPaymentMethod", "OtherPaymentMethod")
        ' The bank combo starts hidden. Its text is still saved as part of OtherPaymentDetails.
        ComboBoxBank.Visible = False

        ComboBoxReceiptSample.Text = "Invoice Collection"

        SqlText = "select distinct CUSTOMER_TYPE from customer Where CustomerActive=1"
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        If ds.Tables("CUSTOMER_TYPE") IsNot Nothing Then ds.Tables("CUSTOMER_TYPE").Clear()
        da.Fill(ds, "CUSTOMER_TYPE")
        PopulateComboV2(ComboboxReceiveFromType, ds.Tables("CUSTOMER_TYPE"), "CUSTOMER_TYPE", "CUSTOMER_TYPE")
        ' The receive-from list below is always built for type IC, whatever the type combo shows.
        ComboboxReceiveFromType.Text = "IC"

        SqlText = "select '' as CustomerName Union select CUSTOMER_NAME as CustomerName from customer Where CustomerActive=1 and CUSTOMER_TYPE = 'IC'"

        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("CustomerListOnType") IsNot Nothing Then ds.Tables("CustomerListOnType").Clear()
        da.Fill(ds, "CustomerListOnType")
        ' The receive-from combo is bound only when the query returns rows.
        If ds.Tables("CustomerListOnType").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxReceiveFrom, ds.Tables("CustomerListOnType"), "CustomerName", "CustomerName")
        End If

        ' Only administrators may change origin and destination.
        If UserType <> "Administrator" Then
            ComboBoxORG.Enabled = False
            ComboBoxDEST.Enabled = False
        End If
    End Sub


    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim ToAccount As String
        Dim ReceiptNo As String = ""

        Call SingleQuoteReplace(Me)

        ' The order is validation first, then the customer lookup, then the confirmation prompt. A
        ' failure at any step returns before anything is written.
        If NotValidData() = True Then Exit Sub

        ' ToAccount is the payer's customer code. It is written as ReceiveFromID and used to pick
        ' the customer row whose credit is reduced.
        ToAccount = GetSingleData("Customer", "Customer_Code", "Select top 1 Customer_Code from Customer Where Customer_Name='" & Replace(ComboBoxReceiveFrom.Text, "'", "''") & "'")
        If ToAccount = "" Then
            MessageBox.Show("Select Customer", belnelor)
            ComboBoxReceiveFrom.Focus()
            Exit Sub
        End If

        If MessageBox.Show("Do you want to save this record?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        Dim BankCardNo As String
        ReceiptNo = ""
        ' Blank card parts are masked, so only part 4 set to "1234" gives "XXXX-XXXX-XXXX-1234".
        BankCardNo = IIf(TextBoxBankCardPart1.Text = "", "XXXX", TextBoxBankCardPart1.Text) & "-" & IIf(TextBoxBankCardPart2.Text = "", "XXXX", TextBoxBankCardPart2.Text) &
                                    "-" & IIf(TextBoxBankCardPart3.Text = "", "XXXX", TextBoxBankCardPart3.Text) & "-" & IIf(TextBoxBankCardPart4.Text = "", "XXXX", TextBoxBankCardPart4.Text)

        ' The receipt number is the prefix, then the last two digits of the current year, then an
        ' eight-digit sequence. The sequence is the highest existing eight-digit tail for this
        ' type in the current year plus one, zero-padded, so a tail of 00000041 yields 00000042.
        ' The varchar(12) holds exactly a two-character prefix plus ten digits.
        SqlText = "Declare @ReceiptNo varchar(12)=(select ? + right(Year(getdate()),2) + (select right('00000000'+cast(isnull(max(right(ReceiptNo,8)),0)+1 as varchar(10)),8) as ReceiptNo from [Airline_Payment_Collection] where ReceiveFromType=? and year(EntryOn)=Year(getdate()))); INSERT INTO [Airline_Payment_Collection]" &
          "([ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[ReceiveFromContact],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note]," &
             "[EntryBy],[InvoiceNumber],[PNR],[FlightNumber],[ExcessWeight],[Station],[Sector],[TicketNo],[FlightDate],[Branch],[Location],[ORG],[DEST]," &
             "[BankCardNo],[AuthorizationCode],[ReceiveFromID],[PSSRefNo])" &
          " VALUES(@ReceiptNo,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,'','',?,?,?,?,?,?,?,?,?,''); Update Customer set CurrentCredit=coalesce(CurrentCredit,0)-? Where Customer_Code=?; Select @ReceiptNo as MoneyReceipt;"

        Try
            cmd = New OleDbCommand(SqlText, Conn)
            ' OleDb binds "?" markers by position, so these 28 values must stay in the order of
            ' the markers. The first two feed the numbering query (prefix and type), the next 24
            ' feed VALUES, and the last two feed the credit update.
            cmd.Parameters.AddWithValue("?", TextBoxReceiptSampleID.Text)
            cmd.Parameters.AddWithValue("?", TextBoxReceiptSampleID.Text)
            cmd.Parameters.AddWithValue("?", DateTimePickerReceiveDate.Value.Date)
            ' The receipt-type text is stored as ReceiveFromType as well as being used as the
            ' number prefix.
            cmd.Parameters.AddWithValue("?", TextBoxReceiptSampleID.Text)
            cmd.Parameters.AddWithValue("?", ComboBoxReceiveFrom.Text)
            cmd.Parameters.AddWithValue("?", TextBoxReceiveFromContact.Text)
            cmd.Parameters.AddWithValue("?", ComboboxCurrency.Text)
            cmd.Parameters.AddWithValue("?", Val(TextBoxCashPayment.Text))
            cmd.Parameters.AddWithValue("?", Val(TextBoxOtherPayment.Text))
            cmd.Parameters.AddWithValue("?", ComboBoxOtherPaymentMethod.Text)
            ' The text is stored as bank, branch, then cheque number, cheque date and details
            ' separated by "#". Empty fields still leave their separators.
            cmd.Parameters.AddWithValue("?", ComboBoxBank.Text & ", " & ComboBoxBankBranch.Text & "#" & TextBoxChequeNo.Text & "#" & DateTimePickerChequeDate.Value.Date & "#" & TextBoxPaymentMethodDetails.Text)
            cmd.Parameters.AddWithValue("?", TextBoxNote.Text)
            cmd.Parameters.AddWithValue("?", UserName)
            cmd.Parameters.AddWithValue("?", TextBoxInvoiceNumber.Text)
            cmd.Parameters.AddWithValue("?", TextBoxPNR.Text)
            ' Connecting flights are appended only when they are non-blank after trimming, so "A1"
            ' with connections "" and "B2" is stored as "A1#B2".
            cmd.Parameters.AddWithValue("?", TextBoxFlightNo.Text & IIf(TextBoxFlightCon1.Text.Trim <> "", "#" & TextBoxFlightCon1.Text.Trim, "") & IIf(TextBoxFlightCon2.Text.Trim <> "", "#" & TextBoxFlightCon2.Text.Trim, ""))
            cmd.Parameters.AddWithValue("?", Val(TextBoxExcessWeight.Text))
            cmd.Parameters.AddWithValue("?", TextBoxTicketNo.Text)
            cmd.Parameters.AddWithValue("?", DateTimePickerFlightDate.Value.Date)
            cmd.Parameters.AddWithValue("?", ComboBoxBranch.Text)
            cmd.Parameters.AddWithValue("?", ComboBoxLocation.Text)
            ' When origin or destination is hidden, an empty string is saved instead of the
            ' combo's text.
            cmd.Parameters.AddWithValue("?", IIf(ComboBoxORG.Visible, ComboBoxORG.Text, ""))
            cmd.Parameters.AddWithValue("?", IIf(ComboBoxDEST.Visible, ComboBoxDEST.Text, ""))
            cmd.Parameters.AddWithValue("?", BankCardNo)
            cmd.Parameters.AddWithValue("?", TextBoxAuthorizationCode.Text)
            cmd.Parameters.AddWithValue("?", ToAccount)
            ' Credit drops by cash plus other payment, with a null CurrentCredit counted as 0. For
            ' example, 5000 less 1200 cash and 300 other leaves 3500.
            cmd.Parameters.AddWithValue("?", Val(TextBoxCashPayment.Text) + Val(TextBoxOtherPayment.Text))
            cmd.Parameters.AddWithValue("?", ToAccount)
            da.SelectCommand = cmd
            If ds.Tables("ReceiptNo") IsNot Nothing Then ds.Tables("ReceiptNo").Clear()
            ' Running the batch through Fill returns the final "Select @ReceiptNo" row, which
            ' gives the new receipt number.
            da.Fill(ds, "ReceiptNo")
            If ds.Tables("ReceiptNo").Rows.Count > 0 Then
                ReceiptNo = ds.Tables("ReceiptNo").Rows(0)(0)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        ' After the save, the grid is reloaded for the saved type, the receipt is printed, and
        ' only then is the form cleared. If no number came back, the print runs with an empty
        ' receipt number.
        displaydata(TextBoxReceiptSampleID.Text)
        PrintMoneyReceipt(ReceiptNo)
        Call clearform()
    End Sub

    ''' <summary>
    ''' Branch, location, currency, dates, origin and the receipt type ID are left as they are, so
    ''' the next entry keeps them.
    ''' </summary>
    Private Sub clearform()
        ComboBoxReceiptSample.Text = ""
        ComboBoxReceiveFrom.Text = ""
        TextBoxReceiveFromContact.Text = ""
        TextBoxInvoiceNumber.Text = ""
        TextBoxTicketNo.Text = ""
        TextBoxPNR.Text = ""
        TextBoxFlightNo.Text = ""
        TextBoxFlightCon1.Text = ""
        TextBoxFlightCon2.Text = ""
        ComboBoxDEST.Text = ""
        TextBoxPaymentMethodDetails.Text = ""
        TextBoxNote.Text = ""
        TextBoxExcessWeight.Text = ""
        TextBoxCashPayment.Text = ""
        TextBoxOtherPayment.Text = ""
        TextBoxBankCardPart1.Text = ""
        TextBoxBankCardPart2.Text = ""
        TextBoxBankCardPart3.Text = ""
        TextBoxBankCardPart4.Text = ""
        TextBoxAuthorizationCode.Text = ""
        TextBoxChequeNo.Text = ""
        TextBoxCode.Text = ""
        ComboBoxOtherPaymentMethod.Text = ""
        ComboBoxBank.Text = ""
        ComboBoxBankBranch.Text = ""
        TextBoxChequeNo.Text = ""
    End Sub


    Private Sub ReportByPrinter(ByVal Report As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        Dim pm As CrystalDecisions.Shared.PageMargins
        ' The report's own margins are read back and applied again before printing.
        pm = Report.PrintOptions.PageMargins
        Report.PrintOptions.ApplyPageMargins(pm)
        ' A configured POS printer overrides the report's printer. An empty name keeps the
        ' report's default.
        If PosPrinterName <> "" Then Report.PrintOptions.PrinterName = PosPrinterName
        ' The copy count comes from Val, so "2" prints two copies. The last two arguments, 0 and
        ' 0, select all pages.
        Report.PrintToPrinter(CInt(Val(ComboBoxCopies.Text)), False, 0, 0)
    End Sub

    ''' <summary>
    ''' True, with a message, when the payer, the currency or the amount is missing.
    ''' </summary>
    Private Function NotValidData() As Boolean
        If Trim(ComboBoxReceiveFrom.Text) = "" Then
            MessageBox.Show("Select Customer", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            ComboBoxReceiveFrom.Focus()
        ElseIf Trim(ComboboxCurrency.Text) = "" Then
            MessageBox.Show("Select Currency", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            ComboboxCurrency.Focus()
        ElseIf Val(TextBoxCashPayment.Text) + Val(TextBoxOtherPayment.Text) <= 0 Then
            MessageBox.Show("Provide payment amount", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxCashPayment.Focus()
        ElseIf Val(TextBoxOtherPayment.Text) > 0 And ComboBoxOtherPaymentMethod.Text = "" Then
            MessageBox.Show("Provide payment method", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            ComboBoxOtherPaymentMethod.Focus()
        Else
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Lists the active receipts of the given receipt type between the two dates, as
    ''' Airline_Payment_Collection does: users other than the administrator see only their own,
    ''' a booking reference shows green and a pending void request yellow.
    ''' </summary>
    Private Sub displaydata(ByVal dataType As String)
        ' The nested coalesce turns a void request with a null status into 'W', and turns the
        ' absence of any request into ''. The subquery must match at most one request per receipt
        ' and date.
        SqlText = "SELECT [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[Branch],coalesce([PSSRefNo],'') as PSSRefNo, coalesce(ReceiveFromID,'') as ReceiveFromID, coalesce((select coalesce(RequestStatus,'W') from AlnoLia_VOID_Requests where Module='Airline' and RequestForm='PaymentCollection' and ID=ReceiptNo and [Date]=ReceiveDate),'') as RequestStatus FROM [Airline_Payment_Collection] where PaymentStatus=1 and [ReceiveDate]>=? and [ReceiveDate]<=? and ReceiveFromType=? and (?='Administrator' or EntryBy=?)"
        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            ' These parameter names are ignored. Values bind in the order of the "?" markers: from
            ' date, to date, type, user type, then user.
            cmd.Parameters.AddWithValue("@DateFrom", DateTimePickerDateFrom.Value.Date)
            cmd.Parameters.AddWithValue("@DateTo", DateTimePickerDateTo.Value.Date)
            cmd.Parameters.AddWithValue("@ReceiveFromType", dataType)
            cmd.Parameters.AddWithValue("@UserType", UserType)
            cmd.Parameters.AddWithValue("@EntryBy", UserName)
            da.SelectCommand = cmd
            If ds.Tables("PaymentCollection") IsNot Nothing Then ds.Tables("PaymentCollection").Clear()
            da.Fill(ds, "PaymentCollection")
            ' The grid is rebuilt row by row, so its column names must match the names listed in
            ' the loop.
            DataGridView1.Rows.Clear()
            For Each row As DataRow In ds.Tables("PaymentCollection").Rows
                Dim n As Integer = DataGridView1.Rows.Add()
                For Each Column As String In {"ReceiptNo", "ReceiveDate", "ReceiveFromType", "ReceiveFrom", "Currency", "CashPayment", "OtherPayment", "OtherPaymentMethod", "OtherPaymentDetails", "Note", "EntryBy", "Branch", "ReceiveFromID", "PSSRefNo"}
                    DataGridView1.Item(Column, n).Value = row(Column)
                Next
                ' A pending request ('W') takes precedence, so a receipt with both a request and a
                ' PSSRefNo shows yellow.
                DataGridView1.Rows(n).DefaultCellStyle.BackColor = If(row("RequestStatus") = "W", Color.Yellow, If(row("PSSRefNo") <> "", Color.LightGreen, Color.White))
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' The cursor is reset even after an error, because the catch does not leave the method.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shows or prints the money receipt, with its number as a barcode, as
    ''' Airline_Payment_Collection does.
    ''' </summary>
    Private Sub PrintMoneyReceipt(ByVal MoneyReceiptNo As String)
        ' The dates and filters are fixed wide defaults, so only the receipt number selects the
        ' report rows.
        SqlText = "Exec Airline_spReports @ReportName='Collection Payment Receipt', @DateFrom='1/1/2000', @DateTo='1/1/2030', @Administrator=1, @EntryBy='', @BankReconciliationStatus='', @DepositType='', @InvoiceNo='', @ID='', @ReceiptNumber=?, @ReceiveFromType='', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@ReceiptNumber", MoneyReceiptNo)
            da.SelectCommand = cmd
            ' Constraint checking is turned off before this fill, and each row's barcode column is
            ' then overwritten.
            ds.EnforceConstraints = False
            If ds.Tables("PaymentReport") IsNot Nothing Then ds.Tables("PaymentReport").Clear()
            da.Fill(ds, "PaymentReport")
            ' One barcode image is drawn from the receipt number and then stored as bytes in every
            ' returned row.
            DrawBarCode(MoneyReceiptNo, PictureBoxMoneyReceiptBarcode, 1, 18)
            For Each row As DataRow In ds.Tables("PaymentReport").Rows
                row("ReceiptNoBarCode") = ConvertImagetoBytes(PictureBoxMoneyReceiptBarcode.Image)
            Next
            Dim cryRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            cryRpt.Load(ResourcePath & "\Reports\CrystalReport_Airline_PaymentReceipt.rpt")
            cryRpt.SetDataSource(ds.Tables("PaymentReport"))
            ' The report's date parameters come from the list-filter pickers, not from the
            ' receipt's own date.
            cryRpt.SetParameterValue("DateFrom", DateTimePickerDateFrom.Value.Date)
            cryRpt.SetParameterValue("DateTo", DateTimePickerDateTo.Value.Date)
            cryRpt.SetParameterValue("UserName", UserFullName & " (" & UserName & ")")
            ' When the checkbox is ticked, the report opens in a viewer inside the same MDI
            ' parent. Otherwise it goes straight to the printer.
            If CheckBoxDisplayReport.Checked Then
                Dim frm As New Report
                frm.CrystalReportViewer1.ReportSource = cryRpt
                frm.WindowState = FormWindowState.Maximized
                frm.MdiParent = Me.MdiParent
                frm.Show()
            Else
                ReportByPrinter(cryRpt)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub
End Class
