Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class Airline_Payment_Collection_MailParcel
    Inherits Form

    ''' <summary>The receipts of the dates chosen, of this form's receipt type, as the report named.</summary>
    Private Sub CollectionReport(ByVal ReportName As String, ByVal ReportFile As String)
        ' The six "?" markers are bound by position, in the order of the array below: report name,
        ' from date, to date, administrator flag, user name and receipt type. The other report
        ' filters are passed as empty literals.
        SqlText = "Exec Airline_spReports @ReportName=?, @DateFrom=?, @DateTo=?, @Administrator=?, @EntryBy=?, @BankReconciliationStatus='', @DepositType='', @InvoiceNo='', @ID='', @ReceiptNumber='', @ReceiveFromType=?, @Branch='', @Location='', @Currency='', @PaymentMethod=''"
        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            ' The end date gets the time 23:59:59 so that receipts from the whole last day are
            ' included. For example, choosing the same day in both pickers covers that day from
            ' midnight to 23:59:59. Administrators send 1 and everyone else sends 0. The receipt
            ' type is the same value that btnSave_Click stores as ReceiveFromType.
            For Each Value As Object In New Object() {ReportName, DateTimePickerDateFrom.Value.Date, CDate(DateTimePickerDateTo.Value.Date & " 23:59:59"), IIf(UserType = "Administrator", 1, 0), UserName, TextBoxReceiptSampleID.Text}
                cmd.Parameters.AddWithValue("?", Value)
            Next
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            ' Fill adds rows to an existing table, so the rows from the previous report are
            ' cleared first. PrintMoneyReceipt fills this same "PaymentReport" table.
            If ds.Tables("PaymentReport") IsNot Nothing Then ds.Tables("PaymentReport").Clear()
            da.Fill(ds, "PaymentReport")
            Dim CR As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            CR.Load(ResourcePath & "\Reports\" & ReportFile)
            ' The report gets its own copy of the table. A later clear and refill of
            ' "PaymentReport", for example by printing a money receipt, does not change a report
            ' that is already open.
            CR.SetDataSource(ds.Tables("PaymentReport").Copy())
            CR.SetParameterValue("DateFrom", DateTimePickerDateFrom.Value.Date)
            CR.SetParameterValue("DateTo", DateTimePickerDateTo.Value.Date)
            CR.SetParameterValue("UserName", UserFullName & " (" & UserName & ")")
            ' The viewer opens as a sibling MDI child, and the method returns without waiting for
            ' it to close.
            Dim RptFrm As New Report
            RptFrm.CrystalReportViewer1.ReportSource = CR
            RptFrm.WindowState = FormWindowState.Maximized
            RptFrm.MdiParent = MdiParent
            RptFrm.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' This runs after the Try block, so the wait cursor is reset whether the report opened or
        ' an error message was shown.
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ButtonExcessBaggage_Click(sender As Object, e As EventArgs) Handles ButtonExcessBaggage.Click
        ' Uses the same query and filters as the user-wise report, with only the report name and
        ' the report file changed.
        CollectionReport("Payment Collection Excess Baggage", "CrystalReport_Airline_ExcessBaggage_Records.rpt")
    End Sub

    ''' <summary>Opens the receipts of this type in void-request mode.</summary>
    Private Sub ButtonPrepareVoidRequest_Click(sender As Object, e As EventArgs) Handles ButtonPrepareVoidRequest.Click
        ' The edit form receives only its caption and the new button label. The receipt type
        ' appears in the title, and no receipt is passed in.
        Dim oForm As New Airline_Payment_Collection_Edit
        oForm.Text = "Prepare " & TextBoxReceiptSampleID.Text & " VOID Request"
        oForm.ButtonVoid.Text = "Send VOID Request"
        oForm.MdiParent = Me.MdiParent
        oForm.Show()
    End Sub

    ''' <summary>
    ''' Each of the two buttons has four handlers: focus and hover turn the text red, and losing
    ''' focus or the mouse leaving turns it black. Moving the mouse away from a focused button
    ''' therefore shows black while it still has focus.
    ''' </summary>
    Private Sub ButtonPrintMoneyReceipt_GotFocus(sender As Object, e As EventArgs) Handles ButtonPrintMoneyReceipt.GotFocus
        ButtonPrintMoneyReceipt.ForeColor = Color.Red
    End Sub

    Private Sub ButtonPrintMoneyReceipt_LostFocus(sender As Object, e As EventArgs) Handles ButtonPrintMoneyReceipt.LostFocus
        ButtonPrintMoneyReceipt.ForeColor = Color.Black
    End Sub

    Private Sub ButtonPrintMoneyReceipt_MouseHover(sender As Object, e As EventArgs) Handles ButtonPrintMoneyReceipt.MouseHover
        ButtonPrintMoneyReceipt.ForeColor = Color.Red
    End Sub

    Private Sub ButtonPrintMoneyReceipt_MouseLeave(sender As Object, e As EventArgs) Handles ButtonPrintMoneyReceipt.MouseLeave
        ButtonPrintMoneyReceipt.ForeColor = Color.Black
    End Sub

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

    ''' <summary>The branches of the chosen bank, from its accounts.</summary>
    Private Sub ComboBoxBank_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxBank.SelectedIndexChanged
        ' Rows with a null branch are left out, and DISTINCT lists each branch once even if the
        ' bank has several accounts there. The parameter name is only a label, because OLE DB
        ' binds by position.
        cmd = New OleDb.OleDbCommand("select distinct Branch from BankAccounts where BankName=? and Branch is not null", Conn)
        cmd.Parameters.AddWithValue("@BankName", ComboBoxBank.Text)
        da.SelectCommand = cmd
        If ds.Tables("BankBranch") IsNot Nothing Then ds.Tables("BankBranch").Clear()
        da.Fill(ds, "BankBranch")
        PopulateComboV2(ComboBoxBankBranch, ds.Tables("BankBranch"), "Branch", "Branch")
    End Sub

    ''' <summary>The branch's locations; the station it stands in is the origin.</summary>
    Private Sub ComboBoxBranch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxBranch.SelectedIndexChanged
        ' Every location row of the chosen branch is listed.
        cmd = New OleDb.OleDbCommand("select Location from Airline_Branch where Branch=?", Conn)
        cmd.Parameters.AddWithValue("@Branch", ComboBoxBranch.Text)
        da.SelectCommand = cmd
        If ds.Tables("AirlineLocation") IsNot Nothing Then ds.Tables("AirlineLocation").Clear()
        da.Fill(ds, "AirlineLocation")
        PopulateComboV2(ComboBoxLocation, ds.Tables("AirlineLocation"), "Location", "Location")
        ' The city name is the first word of the branch text. For example, a branch "Alpha North"
        ' looks up "Alpha" in Airline_city and puts its CityCode into the origin. A branch with no
        ' space is looked up whole. Setting the origin also raises ComboBoxORG.TextChanged, which
        ' recalculates the excess baggage amount.
        If ComboBoxORG.Visible Then ComboBoxORG.Text = GetSingleData("Airline_city", "CityCode", "select Top 1 CityCode from Airline_city Where CityName=?", ComboBoxBranch.Text.Split(" ")(0).Trim)
    End Sub

    Private Sub ComboBoxORG_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxORG.SelectedIndexChanged
        ' Origin and destination may not match, so the destination is emptied. That change also
        ' recalculates the due amount.
        If ComboBoxDEST.Text = ComboBoxORG.Text Then ComboBoxDEST.Text = ""
    End Sub

    ''' <summary>Cheques list the banks, MFS the financial agents; card payments need no bank.</summary>
    Private Sub ComboBoxOtherPaymentMethod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxOtherPaymentMethod.SelectedIndexChanged
        ' The bank list is shown only for Cheque and MFS. Bank Card and an empty choice hide it.
        ComboBoxBank.Visible = ComboBoxOtherPaymentMethod.Text = "Cheque" Or ComboBoxOtherPaymentMethod.Text = "MFS"
        If ComboBoxOtherPaymentMethod.Text = "MFS" Then
            ' The agent list was filled once on Load and is reused here without a new query.
            PopulateComboV2(ComboBoxBank, ds.Tables("FinancialAgentList"), "AgentName", "AgentName")
        ElseIf ComboBoxOtherPaymentMethod.Text = "Cheque" Then
            PopulateComboV2(ComboBoxBank, ds.Tables("BankList"), "BankName", "BankName")
        End If
    End Sub

    ''' <summary>The clicked column becomes the search column.</summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' A click on a column header gives row -1, and a click on a row header gives column -1.
        ' Both are ignored, so the search column stays as it was.
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Exit Sub
        GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(e.ColumnIndex).HeaderText
        ' col is the column that TextBoxSearchValue_TextChanged filters on. The current filter is
        ' not applied again until the search text changes.
        col = e.ColumnIndex
    End Sub

    ''' <summary>Typing on the list goes into the search box.</summary>
    Private Sub DataGridView1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DataGridView1.KeyPress
        ' Backspace, Enter, Tab and other control keys are left to the grid.
        If Char.IsControl(e.KeyChar) Then Exit Sub
        TextBoxSearchValue.Text &= e.KeyChar
        TextBoxSearchValue.Focus()
        ' The caret is moved to the end so that the next keys continue the text. Changing the text
        ' here already reruns the filter.
        TextBoxSearchValue.SelectionStart = TextBoxSearchValue.Text.Length
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' Both sides are upper-cased, so the match ignores case. Typing "ab" gives "*AB*", which
        ' matches "xAbY". An empty box gives "**", which shows every row. Characters such as "?"
        ' and "#" in the search text act as Like wildcards.
        Dim SearchValue As String = "*" & TextBoxSearchValue.Text.ToUpper & "*"
        ' The grid does not allow hiding the row that holds the current cell, so the current cell
        ' is removed first.
        DataGridView1.CurrentCell = Nothing
        For Each r As DataGridViewRow In DataGridView1.Rows
            ' The new-row placeholder cannot be hidden and is skipped. Convert.ToString turns a
            ' DBNull cell into "", which matches only an empty search.
            If Not r.IsNewRow Then r.Visible = Convert.ToString(r.Cells(col).Value).ToUpper Like SearchValue
        Next
    End Sub

    ''' <summary>The payer is picked by code: the code box takes the focus.</summary>
    Private Sub LabelID_Click(sender As Object, e As EventArgs) Handles LabelID.Click
        TextBoxCode.Focus()
        TextBoxCode.SelectAll()
    End Sub

    ''' <summary>The amount received is the cash and the other payment together.</summary>
    Private Sub TextBoxCashPayment_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCashPayment.TextChanged, TextBoxOtherPayment.TextChanged
        ' This handler serves both boxes. For example, cash "200" and other payment "50.5" show
        ' "250.50".
        LabelTotalAmount.Text = (Val(TextBoxCashPayment.Text) + Val(TextBoxOtherPayment.Text)).ToString("N2")
    End Sub

    ''' <summary>A PNR is kept in capitals; a passenger paid for before under it is filled in.</summary>
    Private Sub TextBoxPNR_LostFocus(sender As Object, e As EventArgs) Handles TextBoxPNR.LostFocus
        ' Lookups run only when the PNR is filled in and no payer has been chosen, so a payer
        ' already picked is never replaced. The most recent receipt for that PNR, by EntryOn,
        ' supplies the values.
        TextBoxPNR.Text = TextBoxPNR.Text.Trim.ToUpper
        If TextBoxPNR.Text = "" Or ComboBoxReceiveFrom.Text <> "" Then Exit Sub
        ComboBoxReceiveFrom.Text = GetSingleData("Airline_Payment_Collection", "ReceiveFrom", "select top 1 ReceiveFrom from Airline_Payment_Collection Where PNR=? order by EntryOn desc", TextBoxPNR.Text)
        ' The contact is filled only while it is still empty, so a number already present is kept.
        If TextBoxReceiveFromContact.Text = "" Then TextBoxReceiveFromContact.Text = GetSingleData("Airline_Payment_Collection", "ReceiveFromContact", "select top 1 coalesce(ReceiveFromContact,'') as ReceiveFromContact from Airline_Payment_Collection Where PNR=? order by EntryOn desc", TextBoxPNR.Text)
    End Sub

    Private Sub ButtonClearForm_Click(sender As Object, e As EventArgs) Handles ButtonClearForm.Click
        clearform()
    End Sub

    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        ' Lists the receipts of this form's receipt type for the chosen dates.
        displaydata(TextBoxReceiptSampleID.Text)
    End Sub

    Private Sub ButtonPrintMoneyReceipt_Click(sender As Object, e As EventArgs) Handles ButtonPrintMoneyReceipt.Click
        ' When no row is selected, nothing is printed. Otherwise the receipt number comes from the
        ' ReceiptNo column of the current row.
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        PrintMoneyReceipt(DataGridView1.Item("ReceiptNo", DataGridView1.CurrentRow.Index).Value)
    End Sub

    Private Sub ButtonPaymentCollectionReport_Click(sender As Object, e As EventArgs) Handles ButtonPaymentCollectionReport.Click
        CollectionReport("Payment Collection User Wise", "CrystalReport_Airline_PaymentRecords.rpt")
    End Sub

    ''' <summary>The customers of the type chosen are the ones listed to pay.</summary>
    Private Sub ComboboxReceiveFromType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboboxReceiveFromType.SelectedIndexChanged
        ' Only active customers of the chosen type are offered, with an empty name first.
        cmd = New OleDb.OleDbCommand("select '' as CustomerName Union select CUSTOMER_NAME as CustomerName from customer Where CustomerActive=1 and CUSTOMER_TYPE=?", Conn)
        cmd.Parameters.AddWithValue("@Type", ComboboxReceiveFromType.Text)
        da.SelectCommand = cmd
        If ds.Tables("CustomerListOnType") IsNot Nothing Then ds.Tables("CustomerListOnType").Clear()
        da.Fill(ds, "CustomerListOnType")
        PopulateComboV2(ComboBoxReceiveFrom, ds.Tables("CustomerListOnType"), "CustomerName", "CustomerName")
    End Sub

    ''' <summary>The customer's code and mobile number come with its name.</summary>
    Private Sub ComboBoxReceiveFrom_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxReceiveFrom.SelectedIndexChanged
        ' Emptying the name leaves the code and contact as they are.
        If ComboBoxReceiveFrom.Text = "" Then Exit Sub
        TextBoxReceiveFromContact.Text = GetSingleData("Customer", "Mobile", "select top 1 coalesce(CUSTOMER_MOBILE,'') as Mobile from Customer Where CUSTOMER_NAME=?", ComboBoxReceiveFrom.Text)
        Dim Code As String = GetSingleData("Customer", "Code", "select top 1 CUSTOMER_CODE as Code from Customer Where CUSTOMER_NAME=?", ComboBoxReceiveFrom.Text)
        ' Writing the code raises TextBoxCode_TextChanged. That handler finds the same name
        ' already in the combo and stops, so the two handlers do not keep calling each other.
        If TextBoxCode.Text <> Code Then TextBoxCode.Text = Code
    End Sub

    Private Sub TextBoxCode_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCode.TextChanged
        ' Each change to the code looks up the customer with that code.
        Dim Name As String = GetSingleData("Customer", "Name", "select CUSTOMER_NAME as Name from Customer Where CUSTOMER_CODE=?", TextBoxCode.Text)
        ' A code with no customer, or one already matching the shown name, changes nothing.
        If Name = "" Or ComboBoxReceiveFrom.Text = Name Then Exit Sub
        ComboBoxReceiveFrom.Text = Name
        ' The handler is called directly so that the contact and code are refreshed even when
        ' setting the text raises no selection change.
        ComboBoxReceiveFrom_SelectedIndexChanged(ComboBoxReceiveFrom, e)
    End Sub

    ''' <summary>Excess baggage: the weight times the flight's rate per kg on the route.</summary>
    Private Sub TextBoxExcessWeight_TextChanged(sender As Object, e As EventArgs) Handles TextBoxExcessWeight.TextChanged, TextBoxFlightNo.TextChanged, ComboBoxORG.TextChanged, ComboBoxDEST.TextChanged
        ' Any of the four boxes triggers a recalculation. The rate is the amount per weight band
        ' divided by the kilograms in the band. For example, 500 per 5 kg gives 100, and 12 kg
        ' then gives 1200. When no rate exists for the flight and route, Val gives 0 and the
        ' amount shows 0.
        LabelDueAmount.Text = Val(TextBoxExcessWeight.Text) * Val(GetSingleData("Airline_ExcessBaggageRates", "AmtPerUnitExcessWeight", "Select top 1 [AmtPerExcessWeight]/[PerKg] as AmtPerUnitExcessWeight from [Airline_ExcessBaggageRates] Where FlightNo=? and [ORG]=? and [DEST]=?", TextBoxFlightNo.Text, ComboBoxORG.Text, ComboBoxDEST.Text))
    End Sub

End Class
