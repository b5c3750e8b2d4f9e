' Records payments against outstanding mail-parcel sales and prints their money receipts. ShowData
' loads parcels that still have credit into DataGridView1 through LoadDataP and ticks every row,
' and ticking fires DataGridView1_CellValueChanged, which rebuilds the summary text boxes.
' btnSave_Click checks the inputs with NotValidData, takes one new receipt number and spreads the
' entered amount over the ticked rows, inserting one Airline_PaymentAdjustment row per parcel. It
' then reloads both grids. The form-level SqlText, cmd, da, ds and Conn are shared by every method
' here, so each method sets SqlText and cmd again before use.
Imports System.Data.OleDb
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio


Partial Public Class Airline_MailParcel_Payment
    Inherits Form

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim I As Integer
        Dim RowsAffected As Integer
        Dim SqlTextD As String
        Dim CMD As New OleDbCommand(SqlText, Conn)    'Database Connection Command
        Dim ReceiptNo As String = ""
        Dim AmountPay As Double
        Dim BankCardNo As String
        SingleQuoteReplace(Me)
        If NotValidData() = True Then Exit Sub

        AmountPay = Val(TextBoxCashPayment.Text) + Val(TextBoxOtherPayment.Text)
        ' Empty card parts become "XXXX"; for example, with only the first part "1234" filled in,
        ' the value is "1234-XXXX-XXXX-XXXX".
        BankCardNo = IIf(TextBoxBankCardPart1.Text = "", "XXXX", TextBoxBankCardPart1.Text) & "-" & _
        IIf(TextBoxBankCardPart2.Text = "", "XXXX", TextBoxBankCardPart2.Text) & "-" & _
        IIf(TextBoxBankCardPart3.Text = "", "XXXX", TextBoxBankCardPart3.Text) & "-" & _
        IIf(TextBoxBankCardPart4.Text = "", "XXXX", TextBoxBankCardPart4.Text)

        ' Builds the next receipt number as 'MP', the last two digits of the current year, and an
        ' eight-digit counter: the last eight characters of this year's highest ReceiptNumber plus
        ' one, zero-padded. With no rows this year, isnull gives 0, so the counter is 00000001; a
        ' highest counter of 00000041 gives 00000042.
        SqlText = "select 'MP' + right(Year(getdate()),2) + right('00000000' + cast(cast(right(isnull(max(ReceiptNumber),0),8) as Numeric(18,0))+1 as varchar(10)),8) as ReceiptNo from Airline_PaymentAdjustment where year(EntryOn)=Year(getdate())"
        ' The number is fetched once before the loop, so every row inserted by this save shares
        ' the same receipt number.
        ReceiptNo = GetSingleData("Airline_PaymentAdjustment", "ReceiptNo", SqlText)

        With DataGridView1
            For I = 0 To .Rows.Count - 1
                ' Rows are paid in grid order until AmountPay is used up. Once it reaches zero or
                ' below, the remaining ticked rows are skipped.
                If .Item("SelectParcelID", I).Value And AmountPay > 0 Then
                    ' These totals are blanked by clearfields once the save finishes.
                    TextBoxParcelID.Text = TextBoxParcelID.Text & .Item("ParcelID", I).Value & " ,"
                    TextBoxTotalAmount.Text = Val(TextBoxTotalAmount.Text) + Val(.Item("Total", I).Value)
                    TextBoxCreditAmount.Text = Val(TextBoxCreditAmount.Text) + Val(.Item("Credit", I).Value)
                    SqlTextD = "INSERT INTO Airline_PaymentAdjustment " & _
                                "([ParcelID],[SalesDate],[EntryBy],[ReceiptNumber],[AdjustmentDate],[PaymentBy],[Currency],[CashPayment],[OtherPayment],[OtherPaymentMethod],[OtherPaymentDetails],[Remarks],[BankCardNo],[AuthorizationCode]) " & _
                                 "VALUES " & _
                                "(?,?,?,?,?,?,?,?,?,?,?,?,?,?)"


                    CMD.CommandType = CommandType.Text
                    CMD.CommandText = SqlTextD
                    CMD.Parameters.Clear()
                    ' The "?" placeholders are bound by position, so the order of these
                    ' AddWithValue calls must match the column list above.
                    CMD.Parameters.AddWithValue("@ParcelID", Convert.ToString(.Item("ParcelID", I).Value))
                    CMD.Parameters.AddWithValue("@SalesDate", Convert.ToString(.Item("SaleDates", I).FormattedValue))
                    CMD.Parameters.AddWithValue("@EntryBy", If(UserName, ""))
                    CMD.Parameters.AddWithValue("@ReceiptNumber", If(ReceiptNo, ""))
                    CMD.Parameters.AddWithValue("@AdjustmentDate", CStr(DateTimePickerAdjustmentDate.Value.Date))
                    CMD.Parameters.AddWithValue("@PaymentBy", TextBoxPaymentBy.Text)
                    CMD.Parameters.AddWithValue("@Currency", ComboboxCurrency.Text)
                    ' Each row gets the smaller of the remaining amount and its credit.
                    ' NotValidData allows only one of cash or other to be non-zero, so only that
                    ' column is filled. For example, 150 over credits of 100 and 80 gives 100 to
                    ' the first row and 50 to the second.
                    CMD.Parameters.AddWithValue("@CashPayment", Convert.ToString(IIf(Val(TextBoxCashPayment.Text) > 0, IIf(AmountPay > Val(.Item("Credit", I).Value), Val(.Item("Credit", I).Value), AmountPay), 0)))
                    CMD.Parameters.AddWithValue("@OtherPayment", Convert.ToString(IIf(Val(TextBoxOtherPayment.Text) > 0, IIf(AmountPay > Val(.Item("Credit", I).Value), Val(.Item("Credit", I).Value), AmountPay), 0)))
                    CMD.Parameters.AddWithValue("@OtherPaymentMethod", ComboBoxOtherPaymentMethod.Text)
                    ' Bank, branch, cheque number, cheque date and free-text details are packed
                    ' into one field, separated by "#".
                    CMD.Parameters.AddWithValue("@OtherPaymentDetails", ComboBoxBank.Text & ", " & ComboBoxBankBranch.Text & "#" & TextBoxChequeNo.Text & "#" & DateTimePickerChequeDate.Value.Date & "#" & TextBoxOtherPaymentDetails.Text)
                    CMD.Parameters.AddWithValue("@Remarks", TextBoxRemarks.Text)
                    CMD.Parameters.AddWithValue("@BankCardNo", Convert.ToString(BankCardNo))
                    CMD.Parameters.AddWithValue("@AuthorizationCode", TextBoxAuthorizationCode.Text)

                    ' The connection is opened and closed for each row. If an insert fails, the
                    ' method exits after the message, and the rows already inserted stay in the
                    ' table.
                    Conn.Open() 'Open Connection                 
                    Try
                        RowsAffected = CMD.ExecuteNonQuery
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                        Conn.Close()
                        Exit Sub
                    End Try
                    Conn.Close() 'Close Connection
                    ' This can go negative; in the example above, 50 minus 80 leaves -30, which
                    ' stops further allocation.
                    AmountPay = AmountPay - Val(.Item("Credit", I).Value)
                End If
            Next
        End With

        MessageBox.Show("Amount Received", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        ' Reloads the unpaid list, so parcels whose credit is now fully paid drop out of
        ' DataGridView1.
        ShowData()
        clearfields()
        ' The upper bound is moved to the end of the day so that payments entered on the "to" date
        ' are included.
        showAdjustmentPayments(DateTimePickerAdjustmentFrom.Value.Date, CDate(DateTimePickerAdjustmentTo.Value.Date & " 23:59:59.000"))
    End Sub

    ''' <summary>
    ''' Returns True after showing a message and focusing the offending control. The checks run in
    ''' order, and the first failure wins. If no branch returns, for example with cash only and no
    ''' bank card, the function ends with the Boolean default False.
    ''' </summary>
    Private Function NotValidData() As Boolean

        If Trim(TextBoxParcelID.Text) = "" Then
            MessageBox.Show("Please select the sales record.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxParcelID.Focus()
            Return True
        ElseIf Trim(TextBoxCashPayment.Text) = "" And Trim(TextBoxOtherPayment.Text) = "" Then
            MessageBox.Show("Please enter the amount", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxCashPayment.Focus()
            Return True
        ElseIf Val(TextBoxCashPayment.Text) + Val(TextBoxOtherPayment.Text) <= 0 Then
            MessageBox.Show("Please enter the amount", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxCashPayment.Focus()
            Return True
        ElseIf Val(TextBoxCashPayment.Text) > 0 And Val(TextBoxOtherPayment.Text) > 0 Then
            MessageBox.Show("When paying cash can not use other", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxCashPayment.Focus()
            Return True
        ElseIf Val(TextBoxOtherPayment.Text) > 0 And ComboBoxOtherPaymentMethod.Text = "" Then
            MessageBox.Show("Select other payment method", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            ComboBoxOtherPaymentMethod.Focus()
            Return True
        ElseIf ComboBoxOtherPaymentMethod.Text = "Bank Card" Then
            If TextBoxBankCardPart1.Text = "" Then
                MessageBox.Show("Provide first 4 digit of bank card", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                TextBoxBankCardPart1.Focus()
                Return True
            End If
            If TextBoxAuthorizationCode.Text = "" Then
                MessageBox.Show("Provide autorization code", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                TextBoxAuthorizationCode.Focus()
                Return True
            End If
            Return False
        End If

    End Function
    Private Sub LoadDataP(ByVal SqlText As String, ByVal ParamArray Values() As Object)
        Dim I, J As Integer
        cmd = New OleDbCommand(SqlText, Conn)    'Database Connection Command
        For I = 0 To Values.Length - 1
            cmd.Parameters.AddWithValue("@p" & I, Values(I))
        Next
        da.SelectCommand = cmd
        ' Clears the previous result first, so repeated loads don't add the same rows to table
        ' SALES again.
        If ds.Tables("SALES") IsNot Nothing Then ds.Tables("SALES").Clear()
        da.Fill(ds, "SALES")
        DataGridView1.Rows.Clear()
        With ds.Tables("SALES")
            J = 0
            For I = 0 To .Rows.Count - 1
                ' Grid rows are added one for one with table rows, so J always equals I.
                DataGridView1.Rows.Add()
                DataGridView1.Item("ParcelID", J).Value = .Rows(I)("ParcelID")
                DataGridView1.Item("SaleDates", J).Value = .Rows(I)("Sales Date")
                DataGridView1.Item("Total", J).Value = .Rows(I)("Total")
                DataGridView1.Item("Discounts", J).Value = .Rows(I)("Discount")
                DataGridView1.Item("VAT", J).Value = .Rows(I)("VAT")
                DataGridView1.Item("Credit", J).Value = .Rows(I)("Credit")
                DataGridView1.Columns("SaleDates").DefaultCellStyle.Format = "yyyy-MM-dd HH:mm:ss.fff"
                DataGridView1.Item("Customer", J).Value = .Rows(I)("CustomerName")
                J = J + 1

            Next
        End With
        ' LoadDataFromGrid reads DataGridView1.CurrentRow, which has no row to point at when the
        ' grid is empty.
        If ds.Tables("SALES").Rows.Count > 0 Then
            LoadDataFromGrid()

        End If
    End Sub

    Private Sub LoadDataFromGrid()
        Dim RowIndex As Integer
        RowIndex = DataGridView1.CurrentRow.Index

        With DataGridView1
        End With


    End Sub
    ''' <summary>
    ''' The save button text turns red while it has focus or the mouse is over it, and black again
    ''' when either ends.
    ''' </summary>
    Private Sub btnSave_GotFocus(sender As Object, e As EventArgs) Handles btnSave.GotFocus
        btnSave.ForeColor = Color.Red
    End Sub
    Private Sub btnSave_LostFocus(sender As Object, e As EventArgs) Handles btnSave.LostFocus
        btnSave.ForeColor = Color.Black
    End Sub
    Private Sub btnSave_MouseHover(sender As Object, e As EventArgs) Handles btnSave.MouseHover
        btnSave.ForeColor = Color.Red
    End Sub

    Private Sub btnSave_MouseLeave(sender As Object, e As EventArgs) Handles btnSave.MouseLeave
        btnSave.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Recomputes the summary from every ticked row each time any cell changes. ShowData ticks all
    ''' rows on load, so this also runs then. Paid is total minus credit; for example, totals of 500
    ''' with credit 200 show 300.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        Dim I As Integer

        TextBoxParcelID.Text = ""
        TextBoxTotalAmount.Text = 0
        TextBoxCreditAmount.Text = 0
        With DataGridView1
            For I = 0 To .Rows.Count - 1
                If .Item("SelectParcelID", I).Value Then
                    TextBoxParcelID.Text = TextBoxParcelID.Text & .Item("ParcelID", I).Value & " ,"
                    TextBoxTotalAmount.Text = Val(TextBoxTotalAmount.Text) + Val(.Item("Total", I).Value)
                    TextBoxCreditAmount.Text = Val(TextBoxCreditAmount.Text) + Val(.Item("Credit", I).Value)
                End If
            Next
        End With
        TextBoxPaidAmount.Text = Val(TextBoxTotalAmount.Text) - Val(TextBoxCreditAmount.Text)

    End Sub
    Private Sub DataGridView2_UserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs) Handles DataGridView2.UserDeletingRow
        Exit Sub
    End Sub
    ''' <summary>
    ''' Both sale bounds combine the date picker's date with the separate time picker's time.
    ''' </summary>
    Private Sub ShowData()
        saleDateFrom = DateTimePickerSaleDateFrom.Value.Date.ToShortDateString & " " & DateTimePickerSaleTimeFrom.Value.ToLongTimeString
        saleDateTo = DateTimePickerSaleDateTo.Value.Date.ToShortDateString & " " & DateTimePickerSaleTimeTo.Value.ToLongTimeString

        ' Credit is Due minus the sum of all cash and other payments already recorded for the same
        ' ParcelID and sale date. Only active parcels with credit above zero inside the sale range
        ' are listed.
        SqlText = "select sales.ParcelID, ParcelDate as [Sales Date], NetBill as Total, Discount, VAT,Due-isnull(FartherPayment,0) as Credit, Charge as [Charges], ParcelSender as CustomerName from Airline_Mail_Parcel as SALES Left outer join (select ParcelID, SalesDate, isnull(sum(CashPayment+OtherPayment),0) as FartherPayment from Airline_PaymentAdjustment group by ParcelID, SalesDate) as PA On SALES.ParcelID = PA.ParcelID and SALES.ParcelDate=PA.SalesDate where Sales.Active=1 and isnull(Due,0)-isnull(FartherPayment,0)>0 and Sales.ParcelDate BETWEEN '" & saleDateFrom & "' AND '" & saleDateTo & "' and ParcelSenderType=? and isnull(Due,0)-isnull(FartherPayment,0)>0"
        ' A corporate sender with a chosen customer adds a second placeholder, so two values are
        ' passed. Otherwise only the sender type is passed.
        If ComboBoxParcelSenderType.Text = "Corporate" And ComboBoxCustomer.Text <> "" Then
            SqlText = "select sales.ParcelID, ParcelDate as [Sales Date], NetBill as Total, Discount, VAT,Due-isnull(FartherPayment,0) as Credit, Charge as [Charges], ParcelSender as CustomerName from Airline_Mail_Parcel as SALES Left outer join (select ParcelID, SalesDate, isnull(sum(CashPayment+OtherPayment),0) as FartherPayment from Airline_PaymentAdjustment group by ParcelID, SalesDate) as PA On SALES.ParcelID = PA.ParcelID and SALES.ParcelDate=PA.SalesDate where Sales.Active=1 and isnull(Due,0)-isnull(FartherPayment,0)>0 and Sales.ParcelDate BETWEEN '" & saleDateFrom & "' AND '" & saleDateTo & "' and ParcelSenderType=? and ParcelSender=? and isnull(Due,0)-isnull(FartherPayment,0)>0"
            LoadDataP(SqlText, ComboBoxParcelSenderType.Text, ComboBoxCustomer.Text)
        Else
            LoadDataP(SqlText, ComboBoxParcelSenderType.Text)
        End If

        Dim K As Integer
        With DataGridView1
            For K = 0 To .Rows.Count - 1
                ' Ticking every row pre-selects all outstanding parcels and fills the totals
                ' through DataGridView1_CellValueChanged.
                .Item("SelectParcelID", K).Value = True
            Next
        End With
    End Sub
    ''' <summary>
    ''' Only the amount and summary boxes are cleared. The payment method, bank, card and remarks
    ''' fields keep their values for the next save.
    ''' </summary>
    Private Sub clearfields()
        TextBoxParcelID.Text = ""
        TextBoxTotalAmount.Text = ""
        TextBoxPaidAmount.Text = ""
        TextBoxCreditAmount.Text = ""
        TextBoxCashPayment.Text = ""
        TextBoxOtherPayment.Text = ""
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxSearchValue.TextChanged
        If GroupBoxSearch.Text = "Search by - Barcode Qty" Then
            Exit Sub
        End If
        ' Surrounding the text with "*" and upper-casing both sides makes the Like test a
        ' case-insensitive "contains" match; for example, "ab" becomes "*AB*" and matches "XABY".
        Dim SearchValue As String = "*" & TextBoxSearchValue.Text.ToUpper & "*"
        Dim I As Integer
        With DataGridView1
            For I = 0 To .Rows.Count - 1
                ' Filters on the column last clicked, which DataGridView1_CellClick stores in col.
                .Rows.Item(I).Visible = IIf(.Item(col, I).Value.ToString.ToUpper Like SearchValue, True, False)
            Next
        End With

    End Sub
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Clicks on the column header row (-1) or the row header column (-1) leave the search
        ' column unchanged.
        If e.RowIndex = -1 Then Exit Sub
        If e.ColumnIndex <> -1 Then
            GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(e.ColumnIndex).HeaderText
            col = e.ColumnIndex
        Else
            Exit Sub
        End If
    End Sub
    Private Sub ButtonPrintMoneyReceipt_Click(sender As Object, e As EventArgs) Handles ButtonPrintMoneyReceipt.Click
        If TextBoxReceiptNo.Text = "" Then
            MessageBox.Show("Provide Receipt No.")
        Else
            PrintMoneyReceipt(TextBoxReceiptNo.Text)
        End If
    End Sub
    Private Sub PrintMoneyReceipt(ReceiptNo As String)
        ' Only EntryBy and ReceiptNumber are bound by position. The other procedure arguments are
        ' fixed literals.
        SqlText = "Exec Airline_spReports @ReportName='Mail Parcel Payment Receipt', @DateFrom='1/1/2000', @DateTo='1/1/2000', @Administrator=0, @EntryBy=?, @BankReconciliationStatus='', @DepositType='', @InvoiceNo='', @ID='', @ReceiptNumber=?, @ReceiveFromType='', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
        Me.Cursor = Cursors.WaitCursor

        Try
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@EntryBy", If(UserName, ""))
            cmd.Parameters.AddWithValue("@ReceiptNumber", If(ReceiptNo, ""))
            da.SelectCommand = cmd
            ' Constraint checking is turned off before the fill, so rows returned by the procedure
            ' are loaded into SalesPaymentsDetails without ds enforcing keys.
            ds.EnforceConstraints = False
            If ds.Tables("SalesPaymentsDetails") IsNot Nothing Then ds.Tables("SalesPaymentsDetails").Clear()
            da.Fill(ds, "SalesPaymentsDetails")


            Dim rptDoc As New ReportDocument
            ' The report file is read from the Reports folder under ResourcePath, and its data is
            ' the table filled just above.
            rptDoc.Load(ResourcePath & "\Reports\CrystalReport_Airline_MailParcel_DuePaymentReceipt.rpt")
            rptDoc.SetDataSource(ds.Tables("SalesPaymentsDetails"))
            rptDoc.SetParameterValue("DateFrom", Now.Date)
            rptDoc.SetParameterValue("DateFrom", Now.Date)
            rptDoc.SetParameterValue("UserName", UserName)
            Dim frmReport As Report = New Report
            frmReport.CrystalReportViewer1.ReportSource = rptDoc
            frmReport.WindowState = FormWindowState.Maximized
            ' The viewer opens as a maximized child of the same MDI parent as this form.
            frmReport.MdiParent = Me.MdiParent
            frmReport.Show()
            If IsNothing(rptDoc) = False Then
                rptDoc = Nothing
            End If


        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
        ' The cursor is reset on both the success and the error path.
        Me.Cursor = Cursors.Default

    End Sub


    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        ShowData()

    End Sub

    Private Sub ButtonShowPaymentAdjustment_Click(sender As Object, e As EventArgs) Handles ButtonShowPaymentAdjustment.Click
        showAdjustmentPayments(DateTimePickerAdjustmentFrom.Value.Date, CDate(DateTimePickerAdjustmentTo.Value.Date & " 23:59:59.000"))

    End Sub

    ''' <summary>
    ''' Lists the payments received against mail parcels (Airline_PaymentAdjustment) whose
    ''' adjustment date lies between DateFrom and DateTo.
    ''' </summary>
    Private Sub showAdjustmentPayments(ByVal DateFrom As Date, ByVal DateTo As Date)
        Try
            ' Both bounds are inclusive. Callers pass the end date with 23:59:59 so that the whole
            ' last day is covered.
            SqlText = "select ParcelID, SalesDate, AdjustmentDate, ReceiptNumber, CashPayment, OtherPayment, OtherPaymentMethod, EntryBy, EntryOn from Airline_PaymentAdjustment Where AdjustmentDate>=? and AdjustmentDate<=? order by EntryOn"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@DateFrom", DateFrom)
            cmd.Parameters.AddWithValue("@DateTo", DateTo)
            da.SelectCommand = cmd
            If ds.Tables("AdjustmentPayments") IsNot Nothing Then ds.Tables("AdjustmentPayments").Clear()
            da.Fill(ds, "AdjustmentPayments")
            DataGridView2.Rows.Clear()
            For Each row As DataRow In ds.Tables("AdjustmentPayments").Rows
                ' The first grid column gets an empty string, and the remaining values follow the
                ' order of the select list.
                DataGridView2.Rows.Add("", row("ParcelID"), row("SalesDate"), row("AdjustmentDate"), row("ReceiptNumber"), row("CashPayment"), row("OtherPayment"), row("OtherPaymentMethod"), row("EntryBy"), row("EntryOn"))
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
End Class
