Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Data.OleDb

Partial Public Class Airline_MailParcel
    Inherits Form

    ''' <summary>The parcel list opened by Search Mail Parcel; it closes with this form.</summary>
    Dim ParcelSearch As Airline_MailParcel_Edit

    Private Sub ButtonMailParcelReportEntryBy_Click(sender As Object, e As EventArgs) Handles ButtonMailParcelReportEntryBy.Click
        ' The end date is pushed to 23:59:59 of the chosen day, so the range covers the whole last
        ' day. For example, From the 5th and To the 7th passes the 5th at 00:00 through the 7th at
        ' 23:59:59 to MailParcelChargeFeeEntryBy.
        MailParcelChargeFeeEntryBy(DateTimePickerFrom.Value.Date, CDate(DateTimePickerTo.Value.Date & " 23:59:59.000"))
    End Sub

    ''' <summary>
    ''' Writes the active parcels of the date range (as the parcel report lists them) to an Excel
    ''' workbook in the operation reports folder.
    ''' </summary>
    Private Sub ButtonMailParcelinExcel_Click(sender As Object, e As EventArgs) Handles ButtonMailParcelinExcel.Click
        ' The OLE DB placeholders are positional, so values bind in the order they are added: the
        ' two dates first, then EntryBy. The EntryBy placeholder is appended only for users who
        ' are not Administrator, so administrators export every user's parcels and others export
        ' only their own entries.
        SqlText = "select ParcelID, ParcelDate, ParcelSender, ParcelReceiver, Sector, FlightNo, TotalBill, VAT, Charge, Discount, NetBill, CashPayment, OtherPayment, Due, EntryBy from Airline_Mail_Parcel where Active=1 and ParcelDate>=? and ParcelDate<=?" & IIf(UserType = "Administrator", "", " and EntryBy=?")
        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@DateFrom", DateTimePickerFrom.Value.Date)
            cmd.Parameters.AddWithValue("@DateTo", CDate(DateTimePickerTo.Value.Date & " 23:59:59"))
            ' This parameter is added under exactly the same condition that appended the third
            ' placeholder, which keeps the parameter count equal to the number of placeholders in
            ' SqlText.
            If UserType <> "Administrator" Then cmd.Parameters.AddWithValue("@EntryBy", UserName)
            da.SelectCommand = cmd
            ' Fill adds rows to an existing table of that name rather than replacing it, so the
            ' cached table is cleared first to keep an earlier export's rows out of this one.
            If dsSales.Tables("MailParcelExcel") IsNot Nothing Then dsSales.Tables("MailParcelExcel").Clear()
            da.Fill(dsSales, "MailParcelExcel")
            Dim FileName As String = "D:\Belnelor\ERPReports\OperationReports\Mail Parcel.xls"
            ' The folder is created when needed, and the old workbook is deleted so that SaveAs
            ' does not meet an existing file of the same name.
            If Not IO.Directory.Exists("D:\Belnelor\ERPReports\OperationReports\") Then IO.Directory.CreateDirectory("D:\Belnelor\ERPReports\OperationReports\")
            If IO.File.Exists(FileName) Then IO.File.Delete(FileName)
            ' Excel is started through COM by its ProgID, so it must be installed on the machine;
            ' the workbook and sheet are then handled through the Interop types.
            Dim xcel As Object = CreateObject("Excel.Application")
            Dim NewBooK As Microsoft.Office.Interop.Excel.Workbook = xcel.WorkBooks.Add
            ' Worksheets on the application refers to the active workbook, which at this point is
            ' the one just added.
            Dim NewSheeT As Microsoft.Office.Interop.Excel.Worksheet = xcel.Worksheets(1)
            NewSheeT.Name = "Mail Parcel"
            With dsSales.Tables("MailParcelExcel")
                ' Row 1 holds the column names in bold. Excel cells are 1-based, so table column c
                ' goes to Excel column c + 1.
                For c As Integer = 0 To .Columns.Count - 1
                    NewSheeT.Cells(1, c + 1) = .Columns(c).ColumnName
                    NewSheeT.Cells(1, c + 1).Font.Bold = True
                Next
                ' Data starts at Excel row 2, below the header, and every value is written as its
                ' ToString text. For example, table row 0, column 3 lands in cell (2, 4).
                For r As Integer = 0 To .Rows.Count - 1
                    For c As Integer = 0 To .Columns.Count - 1
                        NewSheeT.Cells(r + 2, c + 1) = .Rows(r)(c).ToString
                    Next
                Next
            End With
            ' The workbook is saved before Close so that Close has nothing left to ask about, and
            ' Quit then ends the Excel instance started above.
            NewBooK.SaveAs(FileName)
            NewBooK.Close()
            xcel.Quit()
            MessageBox.Show("Saved as " & FileName, belnelor)
        Catch ex As Exception
            ' A failure at any step (the query, the folder or Excel) is shown as a message. The
            ' cursor reset after the Try block runs in both cases.
            MessageBox.Show(ex.Message, belnelor)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>Opens the parcel list in void-request mode.</summary>
    Private Sub ButtonPrepareVoidRequest_Click(sender As Object, e As EventArgs) Handles ButtonPrepareVoidRequest.Click
        ' Each click opens a fresh list window under the same MDI parent. The caption given to
        ' ButtonVoid is what sets this window apart as a void request.
        Dim oForm As New Airline_MailParcel_Edit
        oForm.Text = "Prepare VOID Request"
        oForm.ButtonVoid.Text = "Send VOID Request"
        oForm.MdiParent = Me.MdiParent
        oForm.Show()
    End Sub

    ''' <summary>Opens the parcel list as a picker that writes the chosen parcel number here.</summary>
    Private Sub ButtonSearchMailParcel_Click(sender As Object, e As EventArgs) Handles ButtonSearchMailParcel.Click
        ' The window is kept in the field so that the Closing handler can close it. A second click
        ' replaces the reference with a new window.
        ParcelSearch = New Airline_MailParcel_Edit
        ParcelSearch.Text = "Search MailParcel"
        ParcelSearch.passTextbox(TextBoxParcelID, 1, "Airline_MailParcel")
        ParcelSearch.MdiParent = Me.MdiParent
        ParcelSearch.Show()
    End Sub

    ''' <summary>A returned item's amount comes back from the return form into the return box, as the POS sale does.</summary>
    Private Sub ButtonProductReturn_Click(sender As Object, e As EventArgs) Handles ButtonProductReturn.Click
        Dim StockInProduct As New StockInProductReturn
        StockInProduct.TopMost = True
        StockInProduct.Text = "Product return in sale"
        ' The shared global is pointed at this form's return box before the modal dialog opens.
        ' What the dialog writes there raises TextBoxReturnAmount_TextChanged below, which
        ' reprices the sale.
        TextBoxProductReturnAmountGlobal = TextBoxReturnAmount
        StockInProduct.ShowDialog()
    End Sub

    Private Sub TextBoxReturnAmount_TextChanged(sender As Object, e As EventArgs) Handles TextBoxReturnAmount.TextChanged
        ' The mirrored value is shown first, then salescalculatetotal runs again so that the
        ' totals take in the new return amount.
        TextBoxReturnAmountDisplay.Text = TextBoxReturnAmount.Text
        salescalculatetotal()
    End Sub

    Private Sub TextBoxTotalDue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTotalDue.TextChanged
        LabelTotalDue.Text = TextBoxTotalDue.Text
        ' Only the whole part is put into words: 1234.75 is floored to 1234 before NumberToWords.
        ' Text that is not numeric leaves the earlier words in place. The amount-given handler
        ' then runs so that its result follows the new due.
        If IsNumeric(TextBoxTotalDue.Text) Then LabelMessage.Text = NumberToWords(CLng(Math.Floor(CDbl(TextBoxTotalDue.Text))))
        TextBoxAmountGiven_TextChanged(sender, e)
    End Sub

    Private Sub TextBoxTotalQuantity_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTotalQuantity.TextChanged
        LabelQty.Text = TextBoxTotalQuantity.Text
    End Sub

    Private Sub TextBoxDiscountPercent_TextChanged(sender As Object, e As EventArgs) Handles TextBoxDiscountPercent.TextChanged
        ' Text that is not numeric counts as 0 for either the total or the percent; otherwise the
        ' discount is total × percent × 0.01. For example, a total of 2000 at 5 percent gives 100,
        ' shown as "100.00". The amount box is overwritten only while it is disabled, so an amount
        ' typed by hand is kept.
        calculatedamount = IIf(Not IsNumeric(TextBoxTotalAmount.Text), 0, TextBoxTotalAmount.Text) * IIf(Not IsNumeric(TextBoxDiscountPercent.Text), 0, TextBoxDiscountPercent.Text) * 0.01
        If TextBoxTotalDiscount.Enabled = False Then TextBoxTotalDiscount.Text = calculatedamount.ToString("N2")
        salescalculatetotal()
    End Sub

    Private Sub TextBoxCustomerDiscountPercent_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCustomerDiscountPercent.TextChanged
        ' This follows the same rule as the plain discount. For example, a total of 1500 at 10
        ' percent writes "150.00" into a disabled customer-discount box, and salescalculatetotal
        ' then reprices.
        calculatedamount = IIf(Not IsNumeric(TextBoxTotalAmount.Text), 0, TextBoxTotalAmount.Text) * IIf(Not IsNumeric(TextBoxCustomerDiscountPercent.Text), 0, TextBoxCustomerDiscountPercent.Text) * 0.01
        If TextBoxCustomerDiscountAmount.Enabled = False Then TextBoxCustomerDiscountAmount.Text = calculatedamount.ToString("N2")
        salescalculatetotal()
    End Sub

    Private Sub TextBoxCustomerDiscountAmount_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBoxCustomerDiscountAmount.MouseClick
        ' Selecting all on click lets a typed amount replace the old one instead of being inserted
        ' into it.
        TextBoxCustomerDiscountAmount.SelectAll()
    End Sub

    ''' <summary>Each label switches its pair between entering the percent (the first click) and entering the amount.</summary>
    Private Sub LabelVAT_Click(sender As Object, e As EventArgs) Handles LabelVAT.Click
        ' The second line reads the state the first line just set, so the pair always ends in
        ' opposite states, with exactly one box enabled. The next three labels toggle their own
        ' pairs the same way.
        TextBoxTotalVAT.Enabled = Not TextBoxTotalVAT.Enabled
        TextBoxVATPercent.Enabled = Not TextBoxTotalVAT.Enabled
    End Sub

    Private Sub LabelCharges_Click(sender As Object, e As EventArgs) Handles LabelCharges.Click
        TextBoxTotalServiceCharge.Enabled = Not TextBoxTotalServiceCharge.Enabled
        TextBoxServiceChargePercent.Enabled = Not TextBoxTotalServiceCharge.Enabled
    End Sub

    Private Sub LabelDiscount_Click(sender As Object, e As EventArgs) Handles LabelDiscount.Click
        TextBoxTotalDiscount.Enabled = Not TextBoxTotalDiscount.Enabled
        TextBoxDiscountPercent.Enabled = Not TextBoxTotalDiscount.Enabled
    End Sub

    Private Sub LabelCustomerDiscount_Click(sender As Object, e As EventArgs) Handles LabelCustomerDiscount.Click
        TextBoxCustomerDiscountAmount.Enabled = Not TextBoxCustomerDiscountAmount.Enabled
        TextBoxCustomerDiscountPercent.Enabled = Not TextBoxCustomerDiscountAmount.Enabled
    End Sub

    ''' <summary>The whole due is paid in cash.</summary>
    Private Sub LabelCashPayment_Click(sender As Object, e As EventArgs) Handles LabelCashPayment.Click
        ' Cash takes whatever the other payment and the remaining due leave over. Commas are
        ' stripped because Val stops at the first comma, so Val("1,250.00") would give 1. For
        ' example, a total due of "1,250.00", other payment 200 and due 50 give a cash payment of
        ' 1000.
        TextBoxCashPayment.Text = Val(Replace(TextBoxTotalDue.Text, ",", "")) - Val(TextBoxOtherPayment.Text) - Val(TextBoxDue.Text)
    End Sub

    ''' <summary>Cheques list the banks, MFS the financial agents; card payments need no bank.</summary>
    Private Sub ComboBoxOtherPaymentMethod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxOtherPaymentMethod.SelectedIndexChanged
        ' The bank list is visible only for Cheque or MFS. Choosing any other method hides it but
        ' does not empty it.
        ComboBoxBank.Visible = ComboBoxOtherPaymentMethod.Text = "Cheque" Or ComboBoxOtherPaymentMethod.Text = "MFS"
        If ComboBoxOtherPaymentMethod.Text = "MFS" Then
            PopulateComboV2(ComboBoxBank, ds.Tables("FinancialAgentList"), "AgentName", "AgentName")
        ElseIf ComboBoxOtherPaymentMethod.Text = "Cheque" Then
            PopulateComboV2(ComboBoxBank, ds.Tables("BankList"), "BankName", "BankName")
        End If
    End Sub

    ''' <summary>The branches of the chosen bank, from its accounts.</summary>
    Private Sub ComboBoxBank_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxBank.SelectedIndexChanged
        ' This fetches the distinct, non-null branches of the bank's accounts. The cached table is
        ' cleared before each fill so that branches of the previously chosen bank do not linger.
        cmd = New OleDbCommand("select distinct Branch from BankAccounts where BankName=? and Branch is not null", Conn)
        cmd.Parameters.AddWithValue("@BankName", ComboBoxBank.Text)
        da.SelectCommand = cmd
        If ds.Tables("MailParcelBankBranch") IsNot Nothing Then ds.Tables("MailParcelBankBranch").Clear()
        da.Fill(ds, "MailParcelBankBranch")
        PopulateComboV2(ComboBoxBankBranch, ds.Tables("MailParcelBankBranch"), "Branch", "Branch")
    End Sub

    ''' <summary>A customer typed rather than picked is taken as picked.</summary>
    Private Sub ComboBoxCustomer_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxCustomer.LostFocus
        ' When the combo text already matches the sender box, the customer is taken as applied and
        ' nothing runs. Otherwise the selection handler runs as if an entry had been picked.
        If ComboBoxCustomer.Text <> TextBoxParcelSender.Text Then ComboBoxCustomer_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>A route leg may not end where it starts; the next leg starts where the last one ends.</summary>
    Private Sub ComboBoxORG_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxORG.SelectedIndexChanged
        If ComboBoxDEST.Text = ComboBoxORG.Text Then ComboBoxDEST.Text = ""
    End Sub

    Private Sub ComboBoxDEST_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxDEST.SelectedIndexChanged
        ' The connection-1 origin follows this destination only while connection 1 has a flight
        ' number. Without one, TextBoxFlightCon1_TextChanged keeps that origin empty.
        If TextBoxFlightCon1.Text.Trim <> "" Then ComboBoxFlightCon1ORG.Text = ComboBoxDEST.Text
    End Sub

    Private Sub ComboBoxFlightCon1ORG_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxFlightCon1ORG.SelectedIndexChanged
        If ComboBoxFlightCon1DEST.Text = ComboBoxFlightCon1ORG.Text Then ComboBoxFlightCon1DEST.Text = ""
    End Sub

    Private Sub ComboBoxFlightCon1DEST_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxFlightCon1DEST.SelectedIndexChanged
        ' Likewise, the connection-2 origin follows the connection-1 destination only while
        ' connection 2 has a flight number.
        If TextBoxFlightCon2.Text.Trim <> "" Then ComboBoxFlightCon2ORG.Text = ComboBoxFlightCon1DEST.Text
    End Sub

    Private Sub ComboBoxFlightCon2ORG_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxFlightCon2ORG.SelectedIndexChanged
        If ComboBoxFlightCon2DEST.Text = ComboBoxFlightCon2ORG.Text Then ComboBoxFlightCon2DEST.Text = ""
    End Sub

    Private Sub ComboBoxFlightCon2DEST_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxFlightCon2DEST.SelectedIndexChanged
        If ComboBoxFlightCon2DEST.Text = ComboBoxFlightCon2ORG.Text Then ComboBoxFlightCon2ORG.Text = ""
    End Sub

    ''' <summary>
    ''' A new flight number makes the shown rates stale: the item is picked again for it. A
    ''' connecting flight starts where the leg before it ends; without its number its route is cleared.
    ''' </summary>
    Private Sub TextBoxFlightNo_TextChanged(sender As Object, e As EventArgs) Handles TextBoxFlightNo.TextChanged
        ' Clearing the item name and its rate boxes makes the item be chosen again, so its rates
        ' are read for the new flight.
        ComboBoxItemName.Text = ""
        TextBoxItemFixedRate.Text = ""
        TextBoxItemMaxQuantityForFixedRate.Text = ""
        TextBoxItemIncrementRatePerPc.Text = ""
    End Sub

    Private Sub TextBoxFlightCon1_TextChanged(sender As Object, e As EventArgs) Handles TextBoxFlightCon1.TextChanged
        ' With a flight number, the origin copies the main destination. Clearing the number
        ' empties both ends of connection 1. Later changes to the main destination reach this
        ' origin only through ComboBoxDEST_SelectedIndexChanged.
        ComboBoxFlightCon1ORG.Text = IIf(TextBoxFlightCon1.Text.Trim = "", "", ComboBoxDEST.Text)
        If TextBoxFlightCon1.Text.Trim = "" Then ComboBoxFlightCon1DEST.Text = ""
    End Sub

    Private Sub TextBoxFlightCon2_TextChanged(sender As Object, e As EventArgs) Handles TextBoxFlightCon2.TextChanged
        ' This works the same way one leg further: connection 2 starts at the connection-1
        ' destination, and both of its ends clear when its flight number is removed.
        ComboBoxFlightCon2ORG.Text = IIf(TextBoxFlightCon2.Text.Trim = "", "", ComboBoxFlightCon1DEST.Text)
        If TextBoxFlightCon2.Text.Trim = "" Then ComboBoxFlightCon2DEST.Text = ""
    End Sub

    ''' <summary>
    ''' The row clicked becomes the row being priced: its own rates go back into the rate boxes that
    ''' recalculateqty reads.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' RowIndex -1 is the column header row and is ignored. A click on the row header
        ' (ColumnIndex -1) keeps the previous col but still selects the row as currentRowNumber.
        If e.RowIndex = -1 Then Exit Sub
        If e.ColumnIndex <> -1 Then col = e.ColumnIndex
        currentRowNumber = e.RowIndex
        With DataGridView1
            ' Val reads the leading number of each cell, so text that is not numeric yields 0. The
            ' weight-named grid columns feed the quantity-named boxes, for example
            ' ItemMaxWeightForFixedRate goes into TextBoxItemMaxQuantityForFixedRate. FR1, M1 and
            ' IR1 belong to connection 1, and FR2, M2 and IR2 to connection 2.
            TextBoxItemFixedRate.Text = Val(.Item("ItemFixedRate", e.RowIndex).Value)
            TextBoxItemMaxQuantityForFixedRate.Text = Val(.Item("ItemMaxWeightForFixedRate", e.RowIndex).Value)
            TextBoxItemIncrementRatePerPc.Text = Val(.Item("ItemIncrementRatePerKG", e.RowIndex).Value)
            TextBoxItemCon1Rate.Text = Val(.Item("FR1", e.RowIndex).Value)
            TextBoxItemMaxQtyCon1.Text = Val(.Item("M1", e.RowIndex).Value)
            TextBoxItemIncrRateCon1.Text = Val(.Item("IR1", e.RowIndex).Value)
            TextBoxItemCon2Rate.Text = Val(.Item("FR2", e.RowIndex).Value)
            TextBoxItemMaxQtyCon2.Text = Val(.Item("M2", e.RowIndex).Value)
            TextBoxItemIncrRateCon2.Text = Val(.Item("IR2", e.RowIndex).Value)
        End With
    End Sub

    ''' <summary>A click on the grid outside a cell ends the cell being typed, so its value counts.</summary>
    Private Sub DataGridView1_Click(sender As Object, e As EventArgs) Handles DataGridView1.Click
        ' Committing the edit here means later handlers read the typed value rather than the
        ' cell's previous value.
        DataGridView1.EndEdit()
    End Sub

    Private Sub DataGridView1_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        ' recalculateqty runs with -1 each time rows leave the grid, whether they are deleted by
        ' the user or cleared in code.
        recalculateqty(-1)
    End Sub

    Private Sub TextBoxItemCode_Click(sender As Object, e As EventArgs) Handles TextBoxItemCode.Click
        TextBoxItemCode.SelectAll()
    End Sub

    ''' <summary>Enter on an item code adds the item again, as a second scan does.</summary>
    Private Sub TextBoxItemCode_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxItemCode.KeyUp
        ' When no item is named yet, Enter does nothing. Otherwise the selection handler is called
        ' directly with empty event arguments, as a repeat pick.
        If e.KeyCode = Keys.Enter AndAlso ComboBoxItemName.Text <> "" Then ComboBoxItemName_SelectedIndexChanged(ComboBoxItemName, EventArgs.Empty)
    End Sub

    ''' <summary>A known sender's or receiver's contact and address come from their last parcel.</summary>
    Private Sub TextBoxParcelSender_LostFocus(sender As Object, e As EventArgs) Handles TextBoxParcelSender.LostFocus
        ' A blank name, or a contact already filled in, ends the lookup, so typed details are
        ' never overwritten. The address is skipped too in that case, even if it is empty. Both
        ' lookups take the most recent parcel by EntryOn, and coalesce turns a stored null into an
        ' empty string.
        If TextBoxParcelSender.Text.Trim = "" Or TextBoxParcelSenderContact.Text <> "" Then Exit Sub
        TextBoxParcelSenderContact.Text = GetSingleData("Airline_Mail_Parcel", "ParcelSenderContact", "select top 1 coalesce(ParcelSenderContact,'') as ParcelSenderContact from Airline_Mail_Parcel Where ParcelSender=? order by EntryOn desc", TextBoxParcelSender.Text.Trim)
        If TextBoxParcelSenderAddress.Text = "" Then TextBoxParcelSenderAddress.Text = GetSingleData("Airline_Mail_Parcel", "ParcelSenderAddress", "select top 1 coalesce(ParcelSenderAddress,'') as ParcelSenderAddress from Airline_Mail_Parcel Where ParcelSender=? order by EntryOn desc", TextBoxParcelSender.Text.Trim)
    End Sub

    Private Sub TextBoxParcelReceiver_LostFocus(sender As Object, e As EventArgs) Handles TextBoxParcelReceiver.LostFocus
        ' The receiver side follows the same rules: nothing is fetched for a blank name or an
        ' existing contact, and the address is fetched only when its box is empty.
        If TextBoxParcelReceiver.Text.Trim = "" Or TextBoxParcelReceiverContact.Text <> "" Then Exit Sub
        TextBoxParcelReceiverContact.Text = GetSingleData("Airline_Mail_Parcel", "ParcelReceiverContact", "select top 1 coalesce(ParcelReceiverContact,'') as ParcelReceiverContact from Airline_Mail_Parcel Where ParcelReceiver=? order by EntryOn desc", TextBoxParcelReceiver.Text.Trim)
        If TextBoxParcelReceiverAddress.Text = "" Then TextBoxParcelReceiverAddress.Text = GetSingleData("Airline_Mail_Parcel", "ParcelReceiverAddress", "select top 1 coalesce(ParcelReceiverAddress,'') as ParcelReceiverAddress from Airline_Mail_Parcel Where ParcelReceiver=? order by EntryOn desc", TextBoxParcelReceiver.Text.Trim)
    End Sub

    ''' <summary>The corporate due is booked in the name of the person who authorized it.</summary>
    Private Sub TextBoxAuthorizePersonName_LostFocus(sender As Object, e As EventArgs) Handles TextBoxAuthorizePersonName.LostFocus, TextBoxAuthorizePersonDesignation.LostFocus
        ' This handler serves both the name box and the designation box. Each part is appended
        ' with ", " only when it is not blank. For example, customer "X Ltd", name "A" and a blank
        ' designation give "X Ltd, A".
        If ComboBoxParcelSenderType.Text <> "Corporate" Then Exit Sub
        TextBoxDueDetails.Text = ComboBoxCustomer.Text & IIf(TextBoxAuthorizePersonName.Text.Trim = "", "", ", " & TextBoxAuthorizePersonName.Text.Trim) & IIf(TextBoxAuthorizePersonDesignation.Text.Trim = "", "", ", " & TextBoxAuthorizePersonDesignation.Text.Trim)
    End Sub

    Private Sub Airline_MailParcel_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The picker may already have been closed by the user, and calling Close on a disposed
        ' form throws. The IsDisposed check avoids that.
        If ParcelSearch IsNot Nothing AndAlso Not ParcelSearch.IsDisposed Then ParcelSearch.Close()
    End Sub

End Class
