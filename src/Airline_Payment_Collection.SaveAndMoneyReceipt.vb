' Lists received payment collections for a date range, records new collections and prints their
' money receipts through a Crystal report. A two-letter receipt type code, taken from
' ComboBoxReceiptSample into TextBoxReceiptSampleID, drives both the list filter in displaydata
' and the payer type and receipt number prefix in btnSave_Click. Saving inserts the row, reads
' back the server-built receipt number, then refreshes the list, prints that receipt and clears
' the entry, in that order. All methods share the form fields SqlText, cmd, da, ds and Conn, and
' each named DataSet table is emptied before it is filled again.
Imports System.Data.SqlClient
Imports System.Data.DataTable
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class Airline_Payment_Collection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one SELECT from the code and the user type, then rebuilds the grid from it. Example:
    ''' code "EC" for a non-administrator keeps only Passenger rows entered by UserName in the
    ''' picked range. An administrator gets the same query without the EntryBy filter.
    ''' </summary>
    Private Sub displaydata(ByVal dataType As String)
        Call SingleQuoteReplace(Me)
        ' This default query applies to any code other than the five below, including an empty
        ' one, and has no ReceiveFromType filter. Doubling quotes in UserName keeps a name
        ' containing an apostrophe from ending the SQL literal.
        SqlText = "SELECT [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[EntryOn],[Branch],coalesce([PSSRefNo],'') as PSSRefNo, coalesce(ReceiveFromID,'') as ReceiveFromID FROM [Airline_Payment_Collection] where PaymentStatus=1 and [ReceiveDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [ReceiveDate]<='" & DateTimePickerDateTo.Value.Date & "' and EntryBy='" & Replace(UserName, "'", "''") & "'"
        If UserType = "Administrator" Then
            SqlText = "SELECT [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[EntryOn],[Branch],coalesce([PSSRefNo],'') as PSSRefNo, coalesce(ReceiveFromID,'') as ReceiveFromID FROM [Airline_Payment_Collection] where PaymentStatus=1 and [ReceiveDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [ReceiveDate]<='" & DateTimePickerDateTo.Value.Date & "'"
        End If

        ' Each branch overwrites SqlText from scratch, so it repeats the user-scoped query first
        ' and then the administrator override.
        If dataType = "AD" Then
            SqlText = "SELECT [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[EntryOn],[Branch],coalesce([PSSRefNo],'') as PSSRefNo, coalesce(ReceiveFromID,'') as ReceiveFromID FROM [Airline_Payment_Collection] where PaymentStatus=1 and [ReceiveDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [ReceiveDate]<='" & DateTimePickerDateTo.Value.Date & "' and ReceiveFromType='Agency(Debit)' and EntryBy='" & Replace(UserName, "'", "''") & "'"
            If UserType = "Administrator" Then
                SqlText = "SELECT [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[EntryOn],[Branch],coalesce([PSSRefNo],'') as PSSRefNo, coalesce(ReceiveFromID,'') as ReceiveFromID FROM [Airline_Payment_Collection] where PaymentStatus=1 and [ReceiveDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [ReceiveDate]<='" & DateTimePickerDateTo.Value.Date & "' and ReceiveFromType='Agency(Debit)'"
            End If
        ElseIf dataType = "AC" Then
            SqlText = "SELECT [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[EntryOn],[Branch],coalesce([PSSRefNo],'') as PSSRefNo, coalesce(ReceiveFromID,'') as ReceiveFromID FROM [Airline_Payment_Collection] where PaymentStatus=1 and [ReceiveDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [ReceiveDate]<='" & DateTimePickerDateTo.Value.Date & "' and ReceiveFromType='Agency(Credit)' and EntryBy='" & Replace(UserName, "'", "''") & "'"
            If UserType = "Administrator" Then
                SqlText = "SELECT [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[EntryOn],[Branch],coalesce([PSSRefNo],'') as PSSRefNo, coalesce(ReceiveFromID,'') as ReceiveFromID FROM [Airline_Payment_Collection] where PaymentStatus=1 and [ReceiveDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [ReceiveDate]<='" & DateTimePickerDateTo.Value.Date & "' and ReceiveFromType='Agency(Credit)'"
            End If
        ElseIf dataType = "EC" Then
            SqlText = "SELECT [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[EntryOn],[Branch],coalesce([PSSRefNo],'') as PSSRefNo, coalesce(ReceiveFromID,'') as ReceiveFromID FROM [Airline_Payment_Collection] where PaymentStatus=1 and [ReceiveDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [ReceiveDate]<='" & DateTimePickerDateTo.Value.Date & "' and ReceiveFromType='Passenger' and EntryBy='" & Replace(UserName, "'", "''") & "'"
            If UserType = "Administrator" Then
                SqlText = "SELECT [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[EntryOn],[Branch],coalesce([PSSRefNo],'') as PSSRefNo, coalesce(ReceiveFromID,'') as ReceiveFromID FROM [Airline_Payment_Collection] where PaymentStatus=1 and [ReceiveDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [ReceiveDate]<='" & DateTimePickerDateTo.Value.Date & "' and ReceiveFromType='Passenger'"
            End If
        ElseIf dataType = "OC" Then
            SqlText = "SELECT [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[EntryOn],[Branch],coalesce([PSSRefNo],'') as PSSRefNo, coalesce(ReceiveFromID,'') as ReceiveFromID FROM [Airline_Payment_Collection] where PaymentStatus=1 and [ReceiveDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [ReceiveDate]<='" & DateTimePickerDateTo.Value.Date & "' and ReceiveFromType='Customer' and EntryBy='" & Replace(UserName, "'", "''") & "'"
            If UserType = "Administrator" Then
                SqlText = "SELECT [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[EntryOn],[Branch],coalesce([PSSRefNo],'') as PSSRefNo, coalesce(ReceiveFromID,'') as ReceiveFromID FROM [Airline_Payment_Collection] where PaymentStatus=1 and [ReceiveDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [ReceiveDate]<='" & DateTimePickerDateTo.Value.Date & "' and ReceiveFromType='Customer'"
            End If
        ElseIf dataType = "MR" Then
            SqlText = "SELECT [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[EntryOn],[Branch],coalesce([PSSRefNo],'') as PSSRefNo, coalesce(ReceiveFromID,'') as ReceiveFromID FROM [Airline_Payment_Collection] where PaymentStatus=1 and [ReceiveDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [ReceiveDate]<='" & DateTimePickerDateTo.Value.Date & "' and ReceiveFromType='MR' and EntryBy='" & Replace(UserName, "'", "''") & "'"
            If UserType = "Administrator" Then
                SqlText = "SELECT [ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[EntryOn],[Branch],coalesce([PSSRefNo],'') as PSSRefNo, coalesce(ReceiveFromID,'') as ReceiveFromID FROM [Airline_Payment_Collection] where PaymentStatus=1 and [ReceiveDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [ReceiveDate]<='" & DateTimePickerDateTo.Value.Date & "' and ReceiveFromType='MR'"
            End If
        End If
        ' The Catch below does not rethrow, so the cursor is reset at the end even when the query
        ' fails.
        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' Fill adds to an existing table, so old rows are cleared first; otherwise an earlier
            ' search's rows would stay in the list.
            If (ds.Tables("PaymentCollection") Is Nothing) = False Then
                ds.Tables("PaymentCollection").Clear()
            End If
            da.Fill(ds, "PaymentCollection")
            DataGridView1.Rows.Clear()

            With ds.Tables("PaymentCollection")
                ' n is the grid row just added; it always equals i, because each pass adds exactly
                ' one row.
                Dim n As Integer = 0
                For i = 0 To .Rows.Count - 1
                    DataGridView1.Rows.Add()
                    DataGridView1.Item("ReceiptNo", n).Value = .Rows(i).Item("ReceiptNo")
                    DataGridView1.Item("ReceiveDate", n).Value = .Rows(i).Item("ReceiveDate")
                    DataGridView1.Item("ReceiveFromType", n).Value = .Rows(i).Item("ReceiveFromType")
                    DataGridView1.Item("ReceiveFrom", n).Value = .Rows(i).Item("ReceiveFrom")
                    DataGridView1.Item("Currency", n).Value = .Rows(i).Item("Currency")
                    DataGridView1.Item("CashPayment", n).Value = .Rows(i).Item("CashPayment")
                    DataGridView1.Item("OtherPayment", n).Value = .Rows(i).Item("OtherPayment")
                    DataGridView1.Item("OtherPaymentMethod", n).Value = .Rows(i).Item("OtherPaymentMethod")
                    DataGridView1.Item("OtherPaymentDetails", n).Value = .Rows(i).Item("OtherPaymentDetails")
                    DataGridView1.Item("Note", n).Value = .Rows(i).Item("Note")
                    DataGridView1.Item("EntryBy", n).Value = .Rows(i).Item("EntryBy")
                    DataGridView1.Item("Branch", n).Value = .Rows(i).Item("Branch")
                    DataGridView1.Item("ReceiveFromID", n).Value = .Rows(i).Item("ReceiveFromID")
                    DataGridView1.Item("PSSRefNo", n).Value = .Rows(i).Item("PSSRefNo")

                    ' The SQL coalesces PSSRefNo to an empty string, so this comparison never
                    ' meets a database null. Rows with a reference are green and the rest white.
                    If DataGridView1.Item("PSSRefNo", n).Value <> "" Then
                        DataGridView1.Rows(n).DefaultCellStyle.BackColor = Color.LightGreen
                    Else
                        DataGridView1.Rows(n).DefaultCellStyle.BackColor = Color.White
                    End If

                    ' One extra query per listed receipt finds its void request. The inner
                    ' coalesce turns a request with no status into 'W'. The outer one yields an
                    ' empty string when there is no request at all.
                    SqlText = "Select " &
                            "coalesce((select coalesce(RequestStatus,'W') from AlnoLia_VOID_Requests where Module='Airline' and RequestForm='PaymentCollection' and ID=ReceiptNo and [Date]=ReceiveDate),'') as RequestStatus " &
                            "FROM [Airline_Payment_Collection] " &
                            "WHERE [ReceiptNo]= '" & Replace(.Rows(i).Item("ReceiptNo").ToString(), "'", "''") & "'"

                    ' Yellow replaces the green or white set above, but only for a waiting
                    ' request; any other status leaves the earlier colour.
                    If GetSingleData("AlnoLia_VOID_Requests", "RequestStatus", SqlText) = "W" Then
                        DataGridView1.Rows(n).DefaultCellStyle.BackColor = Color.Yellow
                    End If

                    n = n + 1

                Next
            End With
        Catch ex As Exception
            ' Rows added before the error stay in the grid.
            MessageBox.Show(ex.Message)
        End Try

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ButtonShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShow.Click

        ' An empty code falls to the default query, so every payer type is listed.
        displaydata(TextBoxReceiptSampleID.Text)
    End Sub

    Private Sub ComboBoxReceiptSample_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxReceiptSample.SelectedIndexChanged
        ' The code is the last two characters of the trimmed combo text; for example, an entry
        ' ending in "EC" gives "EC". Trimming first keeps trailing spaces from shifting the two
        ' characters taken.
        TextBoxReceiptSampleID.Text = Microsoft.VisualBasic.Right(ComboBoxReceiptSample.Text.Trim, 2)
        displaydata(TextBoxReceiptSampleID.Text)
        ComboBoxReceiveFrom.Focus()
    End Sub

    Private Sub ButtonPrintMoneyReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrintMoneyReceipt.Click
        If DataGridView1.Rows.Count > 0 Then
            ' Prints the receipt of the grid's current row.
            PrintMoneyReceipt(DataGridView1.Item("ReceiptNo", DataGridView1.CurrentRow.Index).Value)
        End If
    End Sub

    Private Sub PrintMoneyReceipt(ByVal MoneyReceiptNo As String)
        ' The wide fixed date range and @Administrator=1 leave the receipt number as the only
        ' filter that narrows the report.
        SqlText = "Exec Airline_spReports @ReportName='Collection Payment Receipt', @DateFrom='1/1/2000', @DateTo='1/1/2030', @Administrator=1, @EntryBy='', @BankReconciliationStatus='', @DepositType='', @InvoiceNo='', @ID='', @ReceiptNumber='" & Replace(MoneyReceiptNo, "'", "''") & "', @ReceiveFromType='', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' The fill and the later writes to the barcode column are not checked against DataSet
            ' constraints.
            ds.EnforceConstraints = False
            If (ds.Tables("PaymentReport") Is Nothing) = False Then
                ds.Tables("PaymentReport").Clear()
            End If
            da.Fill(ds, "PaymentReport")


            Dim ReceiptNo As String
            PictureBoxMoneyReceiptBarcode.Image = Nothing
            ' The barcode text comes from the grid's current row, not from MoneyReceiptNo, so a
            ' current row must exist when this runs.
            ReceiptNo = DataGridView1.Item("ReceiptNo", DataGridView1.CurrentRow.Index).Value
            Call DrawBarCode(ReceiptNo, PictureBoxMoneyReceiptBarcode, 1, 18)
            ' The same image bytes go into ReceiptNoBarCode on every returned row so that the
            ' report can show the barcode. The procedure's result must include that column.
            Dim ReceiptNoBarCodeByte() As Byte = ConvertImagetoBytes(PictureBoxMoneyReceiptBarcode.Image)
            For ii As Integer = 0 To ds.Tables("PaymentReport").Rows.Count - 1
                ds.Tables("PaymentReport").Rows(ii).Item("ReceiptNoBarCode") = ReceiptNoBarCodeByte
            Next


        Catch ex As OleDb.OleDbException
            ' Only OleDbException is caught here. It ends the method before any report is loaded
            ' and resets the cursor first.
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Try
            Dim cryRpt As New ReportDocument
            cryRpt.Load(ResourcePath & "\Reports\CrystalReport_Airline_PaymentReceipt.rpt")
            cryRpt.SetDataSource(ds.Tables("PaymentReport"))

            ' The report's date parameters show the form's list range, not the fixed range used to
            ' fetch the receipt.
            cryRpt.SetParameterValue("DateFrom", DateTimePickerDateFrom.Value.Date)
            cryRpt.SetParameterValue("DateTo", DateTimePickerDateTo.Value.Date)
            cryRpt.SetParameterValue("UserName", UserFullName & " (" & UserName & ")")

            ' When checked, the report opens in a maximised viewer under this form's MDI parent;
            ' otherwise it goes straight to the printer.
            If CheckBoxDisplayReport.Checked = True Then
                Dim frm As New Report
                frm.CrystalReportViewer1.ReportSource = cryRpt
                frm.WindowState = FormWindowState.Maximized
                frm.MdiParent = Me.MdiParent
                frm.Show()
            Else
                Call ReportByPrinter(cryRpt)
            End If

            ds.Tables("PaymentReport").Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub MembershipPayment_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        frmshown = 1
        ' Sets the location to the one whose branch row matches the job area of the user's most
        ' recent EmployeeData record, ordered by JoiningDateTime.
        ComboBoxLocation.Text = GetSingleData("Airline_Branch", "Location", "select Branch,Location from Airline_Branch Where Location=(Select top 1 JobArea from EmployeeData Where EmployeeID='" & Replace(UserName, "'", "''") & "' order by JoiningDateTime Desc)")

    End Sub


    ''' <summary>
    ''' Saves the collection as the IC and Mail Parcel collection forms do: the receipt number is
    ''' the type code, the year's last two digits and a yearly sequence per payer type, the payer
    ''' type being the one displaydata lists for the code. A customer's credit drops by the amount.
    ''' The list is refreshed, the money receipt printed and the entry cleared.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim Code As String = TextBoxReceiptSampleID.Text
        ' Any code other than AD, AC, EC or OC maps to "MR". Validation rejects an empty code, so
        ' "MR" is reached only by a non-empty code.
        Dim FromType As String = If(Code = "AD", "Agency(Debit)", If(Code = "AC", "Agency(Credit)", If(Code = "EC", "Passenger", If(Code = "OC", "Customer", "MR"))))
        ' Val reads non-numeric text as 0. So cash "abc" with other "0" totals 0 and is rejected,
        ' and a positive other payment also needs a method.
        If Code = "" Or Trim(ComboBoxReceiveFrom.Text) = "" Or Trim(ComboboxCurrency.Text) = "" Or Val(TextBoxCashPayment.Text) + Val(TextBoxOtherPayment.Text) <= 0 Or (Val(TextBoxOtherPayment.Text) > 0 And ComboBoxOtherPaymentMethod.Text = "") Then
            MessageBox.Show("Provide receipt type, " & LabelReceiveFrom.Text & ", currency, payment amount and method", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If MessageBox.Show("Do you want to save this record?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        Dim ReceiptNo As String = ""
        ' The receipt number is built on the server as code, two year digits and an 8-digit
        ' sequence. The sequence is one more than the highest last-8 value among this payer type's
        ' rows entered this year. If that highest value is 00000041, an EC receipt gets EC, the
        ' year digits and 00000042. That makes 12 characters, the size of @ReceiptNo. Station,
        ' Sector and PSSRefNo are written as empty literals.
        SqlText = "Declare @ReceiptNo varchar(12)=(select ? + right(Year(getdate()),2) + (select right('00000000'+cast(isnull(max(right(ReceiptNo,8)),0)+1 as varchar(10)),8) as ReceiptNo from [Airline_Payment_Collection] where ReceiveFromType=? and year(EntryOn)=Year(getdate()))); " &
            "INSERT INTO [Airline_Payment_Collection]([ReceiptNo],[ReceiveDate],[ReceiveFromType],[ReceiveFrom],[ReceiveFromContact],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Note],[EntryBy],[InvoiceNumber],[PNR],[FlightNumber],[ExcessWeight],[Station],[Sector],[TicketNo],[FlightDate],[Branch],[Location],[ORG],[DEST],[BankCardNo],[AuthorizationCode],[ReceiveFromID],[PSSRefNo]) VALUES(" &
            "@ReceiptNo,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,'','',?,?,?,?,?,?,?,?,?,'');" &
            If(FromType = "Customer", " Update Customer set CurrentCredit=coalesce(CurrentCredit,0)-? Where Customer_Code=?;", "") & " Select @ReceiptNo as MoneyReceipt;"
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            ' OLE DB placeholders are positional, so this array must follow the ? order in
            ' SqlText: Code and FromType for the number, then 15 values up to ExcessWeight, then 9
            ' from TicketNo to ReceiveFromID. Connecting flights join with "#" only when
            ' non-blank: "123", "456", "" gives "123#456". Blank card parts become XXXX, so
            ' "1234", "", "", "5678" gives "1234-XXXX-XXXX-5678". ORG and DEST are stored only
            ' while their boxes are visible.
            For Each Value As Object In New Object() {Code, FromType, DateTimePickerReceiveDate.Value.Date, FromType, ComboBoxReceiveFrom.Text, TextBoxReceiveFromContact.Text, ComboboxCurrency.Text, Val(TextBoxCashPayment.Text), Val(TextBoxOtherPayment.Text), ComboBoxOtherPaymentMethod.Text,
                    ComboBoxBank.Text & ", " & ComboBoxBankBranch.Text & "#" & TextBoxChequeNo.Text & "#" & DateTimePickerChequeDate.Value.Date & "#" & TextBoxPaymentMethodDetails.Text, TextBoxNote.Text, UserName, TextBoxInvoiceNumber.Text, TextBoxPNR.Text,
                    TextBoxFlightNo.Text & If(TextBoxFlightCon1.Text.Trim <> "", "#" & TextBoxFlightCon1.Text.Trim, "") & If(TextBoxFlightCon2.Text.Trim <> "", "#" & TextBoxFlightCon2.Text.Trim, ""), Val(TextBoxExcessWeight.Text), TextBoxTicketNo.Text, DateTimePickerFlightDate.Value.Date,
                    ComboBoxBranch.Text, ComboBoxLocation.Text, If(ComboBoxORG.Visible, ComboBoxORG.Text, ""), If(ComboBoxDEST.Visible, ComboBoxDEST.Text, ""),
                    String.Join("-", {TextBoxBankCardPart1.Text, TextBoxBankCardPart2.Text, TextBoxBankCardPart3.Text, TextBoxBankCardPart4.Text}.Select(Function(Part) If(Part = "", "XXXX", Part))), TextBoxAuthorizationCode.Text, If(ComboBoxReceiveFrom.SelectedValue, "").ToString}
                cmd.Parameters.AddWithValue("?", Value)
            Next
            ' These two values match the Customer update, which is appended only for this payer
            ' type. Any other type would leave them unused. The credit drops by cash plus other
            ' payment.
            If FromType = "Customer" Then
                cmd.Parameters.AddWithValue("?", Val(TextBoxCashPayment.Text) + Val(TextBoxOtherPayment.Text))
                cmd.Parameters.AddWithValue("?", If(ComboBoxReceiveFrom.SelectedValue, "").ToString)
            End If
            ' The batch runs through Fill so that its final SELECT returns the new number as a row
            ' in the ReceiptNo table.
            da.SelectCommand = cmd
            If ds.Tables("ReceiptNo") IsNot Nothing Then ds.Tables("ReceiptNo").Clear()
            da.Fill(ds, "ReceiptNo")
            ' If no row comes back, ReceiptNo stays empty and the print step below gets an empty
            ' number.
            If ds.Tables("ReceiptNo").Rows.Count > 0 Then ReceiptNo = ds.Tables("ReceiptNo").Rows(0)(0)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' Fill opens a closed connection itself and closes it again, so closing here does not
            ' stop the later queries.
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        ' The new receipt shows in the list only if its receive date is inside the list range.
        displaydata(Code)
        ' Printing runs before the form is cleared. The barcode is drawn from whatever row is
        ' current in the refreshed grid.
        PrintMoneyReceipt(ReceiptNo)
        ButtonClearForm_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Clears the payer and payment entries; the receipt type, branch, location, currency and
    ''' dates stay for the next receipt.
    ''' </summary>
    Private Sub ButtonClearForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClearForm.Click
        For Each Box As Control In New Control() {ComboBoxReceiveFrom, TextBoxReceiveFromContact, TextBoxInvoiceNumber, TextBoxTicketNo, TextBoxPNR, TextBoxFlightNo, TextBoxFlightCon1, TextBoxFlightCon2, TextBoxPaymentMethodDetails, TextBoxNote, TextBoxExcessWeight, TextBoxCashPayment, TextBoxOtherPayment,
                TextBoxBankCardPart1, TextBoxBankCardPart2, TextBoxBankCardPart3, TextBoxBankCardPart4, TextBoxAuthorizationCode, TextBoxChequeNo, TextBoxCode, ComboBoxOtherPaymentMethod, ComboBoxBank, ComboBoxBankBranch}
            Box.Text = ""
        Next
    End Sub

    ''' <summary>
    ''' Prints the report on the POS printer, as many copies as the copies box says, as the
    ''' IC and Mail Parcel collection forms do.
    ''' </summary>
    Private Sub ReportByPrinter(ByVal Report As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        ' The report's own margins are applied again before printing.
        Report.PrintOptions.ApplyPageMargins(Report.PrintOptions.PageMargins)
        ' An empty printer name leaves the report's own printer choice in place.
        If PosPrinterName <> "" Then Report.PrintOptions.PrinterName = PosPrinterName
        ' Copies come from Val of the combo text, so non-numeric text gives 0. The pages are
        ' printed uncollated, and start and end page 0 select the whole report.
        Report.PrintToPrinter(CInt(Val(ComboBoxCopies.Text)), False, 0, 0)
    End Sub
End Class
