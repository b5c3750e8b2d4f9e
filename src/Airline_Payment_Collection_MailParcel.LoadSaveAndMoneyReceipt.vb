' Records mail-parcel payment receipts and prints a money receipt for each one. On load, the form
' fills its lookup combo boxes from the database. On save, it validates the input, finds the
' payer's customer code, and sends one batch that numbers and inserts the receipt and lowers the
' customer's credit. It then refreshes the receipt list, prints the new receipt and clears the
' entry fields. Every query shares the fields SqlText, cmd, da, ds and Conn, and clears its own
' named table in ds before filling it, because Fill appends rows to a table that already exists.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class Airline_Payment_Collection_MailParcel
    Inherits System.Windows.Forms.Form

    Private Sub MembershipPayment_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Removes every table from the shared dataset ds, so the next time the form opens its
        ' lists are rebuilt from empty tables.
        ds.Tables.Clear()
    End Sub
    Private Sub Airline_Payment_Collection_MailParcel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ds.Tables.Clear()
        ' The search box caption follows the header text of the grid's first column.
        GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(0).HeaderText

        ComboboxCurrency.Text = "BDT"

        ' Each lookup query unions a blank row with the real values, so every combo offers an
        ' empty choice.
        SqlText = "select '' as BankName Union select Distinct BankName from bank "
        da.SelectCommand = New System.Data.OleDb.OleDbCommand(SqlText, Conn)
        If ds.Tables("BankList") IsNot Nothing Then ds.Tables("BankList").Clear()
        da.Fill(ds, "BankList")
        PopulateComboV2(ComboBoxBank, ds.Tables("BankList"), "BankName", "BankName")


        ' This fills a "FinancialAgentList" table in ds from fixed values and binds no combo to
        ' it.
        SqlText = "select '' as AgentName Union select 'bKash' Union select 'Rocket' Union select 'Nogod'"
        da.SelectCommand = New System.Data.OleDb.OleDbCommand(SqlText, Conn)
        If ds.Tables("FinancialAgentList") IsNot Nothing Then ds.Tables("FinancialAgentList").Clear()
        da.Fill(ds, "FinancialAgentList")

        SqlText = "select '' as Branch union select Branch from Airline_Branch"
        da.SelectCommand = New System.Data.OleDb.OleDbCommand(SqlText, Conn)
        If ds.Tables("AirlineBranch") IsNot Nothing Then ds.Tables("AirlineBranch").Clear()
        da.Fill(ds, "AirlineBranch")
        PopulateComboV2(ComboBoxBranch, ds.Tables("AirlineBranch"), "Branch", "Branch")

        SqlText = "select '' as CityCode, '' as CityName union select CityCode, CityName from Airline_City"
        da.SelectCommand = New System.Data.OleDb.OleDbCommand(SqlText, Conn)
        If ds.Tables("CityCode") IsNot Nothing Then ds.Tables("CityCode").Clear()
        da.Fill(ds, "CityCode")
        PopulateComboV2(ComboBoxORG, ds.Tables("CityCode"), "CityCode", "CityCode")

        ' This is the same query as the origin list but goes into a separate table, so the ORG and
        ' DEST combos bind to different DataTables and choosing a city in one does not move the
        ' other.
        SqlText = "select '' as CityCode, '' as CityName union select CityCode, CityName from Airline_City"
        da.SelectCommand = New System.Data.OleDb.OleDbCommand(SqlText, Conn)
        If ds.Tables("CityDest") IsNot Nothing Then ds.Tables("CityDest").Clear()
        da.Fill(ds, "CityDest")
        PopulateComboV2(ComboBoxDEST, ds.Tables("CityDest"), "CityCode", "CityCode")
        ' The default branch is the Airline_Branch row whose Location equals the JobArea of the
        ' user's most recent EmployeeData row, ordered by JoiningDateTime.
        ComboBoxBranch.Text = GetSingleData("Airline_Branch", "Branch", "select Branch,Location from Airline_Branch Where Location=(Select top 1 JobArea from EmployeeData Where EmployeeID='" & UserName & "' order by JoiningDateTime Desc)")

        SqlText = "select '' as OtherPaymentMethod union select 'Bank Card' union select 'Cheque' union select 'MFS'"
        da.SelectCommand = New System.Data.OleDb.OleDbCommand(SqlText, Conn)
        If ds.Tables("Airline_OtherPaymentMethod") IsNot Nothing Then ds.Tables("Airline_OtherPaymentMethod").Clear()
        da.Fill(ds, "Airline_OtherPaymentMethod")
        PopulateComboV2(ComboBoxOtherPaymentMethod, ds.Tables("Airline_OtherPaymentMethod"), "OtherPaymentMethod", "OtherPaymentMethod")
        ' The bank combo starts hidden.
        ComboBoxBank.Visible = False

        ComboBoxReceiptSample.Text = "Mail Parcel Collection"

        SqlText = "select distinct CUSTOMER_TYPE from customer Where CustomerActive=1"
        da.SelectCommand = New System.Data.OleDb.OleDbCommand(SqlText, Conn)
        If ds.Tables("CUSTOMER_TYPE") IsNot Nothing Then ds.Tables("CUSTOMER_TYPE").Clear()
        da.Fill(ds, "CUSTOMER_TYPE")
        ' The payer-type list holds the distinct CUSTOMER_TYPE values of active customers only.
        PopulateComboV2(ComboboxReceiveFromType, ds.Tables("CUSTOMER_TYPE"), "CUSTOMER_TYPE", "CUSTOMER_TYPE")


        ' Users other than the administrator cannot change origin or destination. The combos stay
        ' visible, so their text is still saved.
        If UserType <> "Administrator" Then
            ComboBoxORG.Enabled = False
            ComboBoxDEST.Enabled = False
        End If



    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim ReceiveFromID As String
        If NotValidData() Then
            Exit Sub
        End If


        ' The payer's code is looked up by exact customer name. With duplicate names, the row the
        ' server returns first is used.
        Dim CustomerCommand As New OleDbCommand("Select top 1 Customer_Code from Customer Where Customer_Name=?", Conn)
        CustomerCommand.Parameters.AddWithValue("@Customer_Name", ComboBoxReceiveFrom.Text)
        Dim CustomerTable As New System.Data.DataTable()
        Using CustomerAdapter As New OleDbDataAdapter(CustomerCommand)
            CustomerAdapter.Fill(CustomerTable)
        End Using
        ' An empty ReceiveFromID means no customer has that name, and the save stops at the next
        ' check.
        ReceiveFromID = If(CustomerTable.Rows.Count > 0, CustomerTable.Rows(0).Item(0).ToString(), "")

        If ReceiveFromID = "" Then
            MessageBox.Show("Select Customer", belnelor)
            ComboBoxReceiveFrom.Focus()
        Else
            If MessageBox.Show("Do you want to save this record?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
            Dim ReceiptNo As String = ""
            ' Blank card parts become XXXX. For example, parts 1234, blank, blank, 5678 give
            ' "1234-XXXX-XXXX-5678", and all blank gives "XXXX-XXXX-XXXX-XXXX". The value is saved
            ' even when no card is used.
            Dim CardNo As String = IIf(TextBoxBankCardPart1.Text = "", "XXXX", TextBoxBankCardPart1.Text) & "-" & IIf(TextBoxBankCardPart2.Text = "", "XXXX", TextBoxBankCardPart2.Text) & "-" & IIf(TextBoxBankCardPart3.Text = "", "XXXX", TextBoxBankCardPart3.Text) & "-" & IIf(TextBoxBankCardPart4.Text = "", "XXXX", TextBoxBankCardPart4.Text)

            Dim CurrentCredit As Double = 0
            ' Val reads the leading number and gives 0 for non-numeric text. For example, "1500"
            ' and "500.5" give 2000.5, which NotValidData has already required to be above zero.
            CurrentCredit = Val(TextBoxCashPayment.Text) + Val(TextBoxOtherPayment.Text)

            ' The receipt number is the first parameter, then the last two digits of the current
            ' year, then an 8-digit sequence: one more than the largest last-8-characters value
            ' among this year's receipts of the same type, zero-padded. If the largest is 00000041
            ' the next is 00000042. With no rows, isnull yields 0, so the sequence starts at
            ' 00000001. A two-character prefix fills the 12-character variable exactly.
            SqlText = "Declare @ReceiptNo varchar(12)=(select ? + right(Year(getdate()),2) + (select right('00000000'+cast(isnull(max(right(ReceiptNo,8)),0)+1 as varchar(10)),8) as ReceiptNo from [Airline_Payment_Collection] where ReceiveFromType=? and year(EntryOn)=Year(getdate()))); " &
                "INSERT INTO [Airline_Payment_Collection]([ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[ReceiveFromContact],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[InvoiceNumber],[PNR],[FlightNumber],[ExcessWeight],[Station],[Sector],[TicketNo],[FlightDate],[Branch],[Location],[ORG],[DEST],[BankCardNo],[AuthorizationCode],[ReceiveFromID],[PSSRefNo]) VALUES(" &
                "@ReceiptNo,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,'','',?,?,?,?,?,?,?,?,?,'');" &
                " Update Customer set CurrentCredit=coalesce(CurrentCredit,0)-? Where Customer_Code=?;" &
                " Select @ReceiptNo as MoneyReceipt;"

            Try
                ' OleDb binds "?" placeholders by position and ignores the parameter names. The 28
                ' values below must stay in placeholder order: 2 for the number, 15 and then 9 for
                ' the insert, and 2 for the credit update.
                cmd = New OleDbCommand(SqlText, Conn)
                ' The receipt-type text is used three times: as the number prefix, as the type
                ' that scopes the sequence, and as the stored ReceiveFromType.
                cmd.Parameters.AddWithValue("@ReceiptPrefix", TextBoxReceiptSampleID.Text)
                cmd.Parameters.AddWithValue("@ReceiptType", TextBoxReceiptSampleID.Text)
                cmd.Parameters.AddWithValue("@ReceiveDate", CDate(DateTimePickerReceiveDate.Value.Date))
                cmd.Parameters.AddWithValue("@ReceiveFromType", TextBoxReceiptSampleID.Text)
                cmd.Parameters.AddWithValue("@ReceiveFrom", ComboBoxReceiveFrom.Text)
                cmd.Parameters.AddWithValue("@ReceiveFromContact", TextBoxReceiveFromContact.Text)
                cmd.Parameters.AddWithValue("@Currency", ComboboxCurrency.Text)
                cmd.Parameters.AddWithValue("@CashPayment", Val(TextBoxCashPayment.Text))
                cmd.Parameters.AddWithValue("@OtherPayment", Val(TextBoxOtherPayment.Text))
                cmd.Parameters.AddWithValue("@OtherPaymentMethod", ComboBoxOtherPaymentMethod.Text)
                ' The other-payment details are stored as one string of the form "bank,
                ' branch#cheque no#cheque date#details". The date is turned into text in the
                ' current culture's format.
                cmd.Parameters.AddWithValue("@OtherPaymentDetails", ComboBoxBank.Text & ", " & ComboBoxBankBranch.Text & "#" & TextBoxChequeNo.Text & "#" & CDate(DateTimePickerChequeDate.Value.Date) & "#" & TextBoxPaymentMethodDetails.Text)
                cmd.Parameters.AddWithValue("@Note", TextBoxNote.Text)
                cmd.Parameters.AddWithValue("@EntryBy", UserName)
                cmd.Parameters.AddWithValue("@InvoiceNumber", TextBoxInvoiceNumber.Text)
                cmd.Parameters.AddWithValue("@PNR", TextBoxPNR.Text)
                ' Connecting flights are appended with "#" only when they are non-blank. For
                ' example, "X1" with connection "X2" and a blank second connection gives "X1#X2".
                cmd.Parameters.AddWithValue("@FlightNumber", TextBoxFlightNo.Text & IIf(TextBoxFlightCon1.Text.Trim() <> "", "#" & TextBoxFlightCon1.Text.Trim(), "") & IIf(TextBoxFlightCon2.Text.Trim() <> "", "#" & TextBoxFlightCon2.Text.Trim(), ""))
                cmd.Parameters.AddWithValue("@ExcessWeight", Val(TextBoxExcessWeight.Text))
                cmd.Parameters.AddWithValue("@TicketNo", TextBoxTicketNo.Text)
                cmd.Parameters.AddWithValue("@FlightDate", DateTimePickerFlightDate.Value.Date)
                cmd.Parameters.AddWithValue("@Branch", ComboBoxBranch.Text)
                cmd.Parameters.AddWithValue("@Location", ComboBoxLocation.Text)
                ' A hidden origin or destination combo is saved as an empty string, not as its
                ' leftover text.
                cmd.Parameters.AddWithValue("@ORG", If(ComboBoxORG.Visible, ComboBoxORG.Text, ""))
                cmd.Parameters.AddWithValue("@DEST", If(ComboBoxDEST.Visible, ComboBoxDEST.Text, ""))
                cmd.Parameters.AddWithValue("@BankCardNo", CardNo)
                cmd.Parameters.AddWithValue("@AuthorizationCode", TextBoxAuthorizationCode.Text)
                cmd.Parameters.AddWithValue("@ReceiveFromID", ReceiveFromID)
                ' The customer's credit is lowered by cash plus other payment. The update matches
                ' on the code looked up above.
                cmd.Parameters.AddWithValue("@CurrentCredit", CurrentCredit)
                cmd.Parameters.AddWithValue("@Customer_Code", ReceiveFromID)
                da.SelectCommand = cmd
                If ds.Tables("ReceiptNo") IsNot Nothing Then ds.Tables("ReceiptNo").Clear()
                ' Only the batch's final SELECT returns rows, so the "ReceiptNo" table ends up
                ' holding the new number.
                da.Fill(ds, "ReceiptNo")

                If ds.Tables("ReceiptNo").Rows.Count > 0 Then
                    ReceiptNo = ds.Tables("ReceiptNo").Rows(0).Item(0)
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Conn.Close()
                Exit Sub
            End Try
            ' Refresh, print and clear run only after a successful batch. If no row came back,
            ' ReceiptNo is still "" when it is passed to the printout.
            Conn.Close()
            displaydata(TextBoxReceiptSampleID.Text)
            PrintMoneyReceipt(ReceiptNo)
            clearform()
        End If
    End Sub
    ''' <summary>
    ''' Resets the entry fields after a save. Branch, location, origin, currency and the dates are
    ''' not reset, so they carry over to the next receipt. The receipt sample is cleared even though
    ''' the load handler set it.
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
        Dim myMargins As CrystalDecisions.Shared.PageMargins
        ' The report's own page margins are read and applied back unchanged.
        myMargins = Report.PrintOptions.PageMargins
        Report.PrintOptions.ApplyPageMargins(myMargins)
        ' An empty PosPrinterName leaves the printer set in the report.
        If PosPrinterName <> "" Then
            Report.PrintOptions.PrinterName = PosPrinterName
        End If
        ' The copy count comes from Val of the combo text, so "3" prints three copies and blank
        ' text gives 0. Collation is off, and a start and end page of 0 print all pages.
        Report.PrintToPrinter(CInt(Val(ComboBoxCopies.Text)), False, 0, 0)
    End Sub

    ''' <summary>
    ''' True, with a message, when the payer, the currency or the amount is missing.
    ''' </summary>
    Private Function NotValidData() As Boolean
        ' The checks run in order, and only the first failure is reported, with its control
        ' focused. For example, cash 0 and other 0 fail on the amount, and other 500 with no
        ' method fails on the method.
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
        ' The admin test is a parameter compared inside SQL, so one query serves both kinds of
        ' user. The void-request subquery must match at most one row per receipt. A matching
        ' request with a null status counts as waiting ("W"), and no request gives "".
        SqlText = "SELECT [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[Branch],coalesce([PSSRefNo],'') as PSSRefNo, coalesce(ReceiveFromID,'') as ReceiveFromID, coalesce((select coalesce(RequestStatus,'W') from AlnoLia_VOID_Requests where Module='Airline' and RequestForm='PaymentCollection' and ID=ReceiptNo and [Date]=ReceiveDate),'') as RequestStatus FROM [Airline_Payment_Collection] where PaymentStatus=1 and [ReceiveDate]>=? and [ReceiveDate]<=? and ReceiveFromType=? and (?='Administrator' or EntryBy=?)"
        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@DateFrom", DateTimePickerDateFrom.Value.Date)
            cmd.Parameters.AddWithValue("@DateTo", DateTimePickerDateTo.Value.Date)
            cmd.Parameters.AddWithValue("@ReceiveFromType", dataType)
            cmd.Parameters.AddWithValue("@UserType", UserType)
            cmd.Parameters.AddWithValue("@EntryBy", UserName)
            da.SelectCommand = cmd
            If ds.Tables("PaymentCollection") IsNot Nothing Then ds.Tables("PaymentCollection").Clear()
            da.Fill(ds, "PaymentCollection")
            ' The grid is filled cell by cell, so every name in the column list must also be a
            ' column name in DataGridView1. RequestStatus is only used for the row color.
            DataGridView1.Rows.Clear()
            For Each row As DataRow In ds.Tables("PaymentCollection").Rows
                Dim n As Integer = DataGridView1.Rows.Add()
                For Each Column As String In {"ReceiptNo", "ReceiveDate", "ReceiveFromType", "ReceiveFrom", "Currency", "CashPayment", "OtherPayment", "OtherPaymentMethod", "OtherPaymentDetails", "Note", "EntryBy", "Branch", "ReceiveFromID", "PSSRefNo"}
                    DataGridView1.Item(Column, n).Value = row(Column)
                Next
                ' A waiting void request turns the row yellow even when the row also has a booking
                ' reference. Otherwise, a non-empty PSSRefNo turns it light green, and all other
                ' rows are white.
                DataGridView1.Rows(n).DefaultCellStyle.BackColor = If(row("RequestStatus") = "W", Color.Yellow, If(row("PSSRefNo") <> "", Color.LightGreen, Color.White))
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shows or prints the money receipt, with its number as a barcode, as
    ''' Airline_Payment_Collection does.
    ''' </summary>
    Private Sub PrintMoneyReceipt(ByVal MoneyReceiptNo As String)
        ' The date range is fixed and wide and the other filters are blank, so only the receipt
        ' number narrows the procedure's result.
        SqlText = "Exec Airline_spReports @ReportName='Collection Payment Receipt', @DateFrom='1/1/2000', @DateTo='1/1/2030', @Administrator=1, @EntryBy='', @BankReconciliationStatus='', @DepositType='', @InvoiceNo='', @ID='', @ReceiptNumber=?, @ReceiveFromType='', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@ReceiptNumber", MoneyReceiptNo)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If ds.Tables("PaymentReport") IsNot Nothing Then ds.Tables("PaymentReport").Clear()
            da.Fill(ds, "PaymentReport")
            ' The barcode is drawn into the picture box first, and its image bytes are then
            ' written into the ReceiptNoBarCode column of every returned row. That column must
            ' therefore be present in the procedure's result.
            DrawBarCode(MoneyReceiptNo, PictureBoxMoneyReceiptBarcode, 1, 18)
            For Each row As DataRow In ds.Tables("PaymentReport").Rows
                row("ReceiptNoBarCode") = ConvertImagetoBytes(PictureBoxMoneyReceiptBarcode.Image)
            Next
            Dim cryRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            cryRpt.Load(ResourcePath & "\Reports\CrystalReport_Airline_PaymentReceipt.rpt")
            cryRpt.SetDataSource(ds.Tables("PaymentReport"))
            ' The report's date parameters come from the list pickers, not from the receipt's own
            ' date.
            cryRpt.SetParameterValue("DateFrom", DateTimePickerDateFrom.Value.Date)
            cryRpt.SetParameterValue("DateTo", DateTimePickerDateTo.Value.Date)
            cryRpt.SetParameterValue("UserName", UserFullName & " (" & UserName & ")")
            ' When the checkbox is ticked, the report opens in a maximized viewer under the same
            ' MDI parent. Otherwise it goes straight to the printer through ReportByPrinter.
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
