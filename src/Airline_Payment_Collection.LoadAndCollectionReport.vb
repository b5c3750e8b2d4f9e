Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class Airline_Payment_Collection
    Inherits Form

    ''' <summary>Fills the lists the receipt is made from, as the IC and MP collection forms do.</summary>
    Private Sub Airline_Payment_Collection_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Runs when the form loads. Every list below is filled through the shared da into the
        ' shared ds, so each table is cleared before Fill; otherwise a second load would add
        ' duplicate rows.
        WindowState = FormWindowState.Maximized
        ' The search label names column 0 until a cell click picks another column.
        GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(0).HeaderText
        ' BDT is set only when no currency is present yet, so a value already there is kept.
        If ComboboxCurrency.Text = "" Then ComboboxCurrency.Text = "BDT"
        ' Each pair is a dataset table name and the query that fills it. The blank row from the
        ' UNION gives each list an empty first choice. FinancialAgentList is not bound here; it is
        ' kept for when MFS is chosen as the other payment method.
        For Each List As String() In {New String() {"BankList", "select '' as BankName Union select Distinct BankName from bank"}, New String() {"FinancialAgentList", "select '' as AgentName Union select 'bKash' Union select 'Rocket' Union select 'Nogod'"},
                New String() {"AirlineBranch", "select '' as Branch union select Branch from Airline_Branch"}, New String() {"Airline_OtherPaymentMethod", "select '' as OtherPaymentMethod union select 'Bank Card' union select 'Cheque' union select 'MFS'"}}
            da.SelectCommand = New OleDb.OleDbCommand(List(1), Conn)
            If ds.Tables(List(0)) IsNot Nothing Then ds.Tables(List(0)).Clear()
            da.Fill(ds, List(0))
        Next
        ' BankList is bound now, and the same table is bound again later when Cheque is chosen.
        PopulateComboV2(ComboBoxBank, ds.Tables("BankList"), "BankName", "BankName")
        PopulateComboV2(ComboBoxBranch, ds.Tables("AirlineBranch"), "Branch", "Branch")
        PopulateComboV2(ComboBoxOtherPaymentMethod, ds.Tables("Airline_OtherPaymentMethod"), "OtherPaymentMethod", "OtherPaymentMethod")
        ' The bank box stays hidden until Cheque or MFS is chosen as the other payment method.
        ComboBoxBank.Visible = False
        ' Each city box gets its own table, named after the control, so the six lists are separate
        ' DataTables and clearing one does not empty another. The same query therefore runs six
        ' times.
        For Each City As ComboBox In {ComboBoxORG, ComboBoxDEST, ComboBoxFlightCon1ORG, ComboBoxFlightCon1DEST, ComboBoxFlightCon2ORG, ComboBoxFlightCon2DEST}
            da.SelectCommand = New OleDb.OleDbCommand("select '' as CityCode, '' as CityName union select CityCode, CityName from Airline_City", Conn)
            If ds.Tables(City.Name) IsNot Nothing Then ds.Tables(City.Name).Clear()
            da.Fill(ds, City.Name)
            PopulateComboV2(City, ds.Tables(City.Name), "CityCode", "CityCode")
        Next
        ' The default branch is the one whose Location equals the job area on the user's latest
        ' EmployeeData record by JoiningDateTime. Setting the text can change the selection and so
        ' run the branch handler that fills the locations and the origin.
        ComboBoxBranch.Text = GetSingleData("Airline_Branch", "Branch", "select Branch,Location from Airline_Branch Where Location=(Select top 1 JobArea from EmployeeData Where EmployeeID=? order by JoiningDateTime Desc)", UserName)
    End Sub

    ''' <summary>The receipts of the dates chosen, of this form's receipt type, as the report named.</summary>
    Private Sub CollectionReport(ByVal ReportName As String, ByVal ReportFile As String)
        ' Only the report name, dates, admin flag, user and payer type vary; the other procedure
        ' arguments are fixed empty strings. OleDb parameters are matched by position, so the loop
        ' below must add values in the order of the ? marks.
        SqlText = "Exec Airline_spReports @ReportName=?, @DateFrom=?, @DateTo=?, @Administrator=?, @EntryBy=?, @BankReconciliationStatus='', @DepositType='', @InvoiceNo='', @ID='', @ReceiptNumber='', @ReceiveFromType=?, @Branch='', @Location='', @Currency='', @PaymentMethod=''"
        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            ' The end date is moved to 23:59:59 of the chosen day so that receipts from late that
            ' day are included. The admin flag is 1 only for Administrator. The receipt type maps
            ' AD to Agency(Debit), AC to Agency(Credit), EC to Passenger and OC to Customer; any
            ' other code becomes MR.
            For Each Value As Object In New Object() {ReportName, DateTimePickerDateFrom.Value.Date, CDate(DateTimePickerDateTo.Value.Date & " 23:59:59"), IIf(UserType = "Administrator", 1, 0), UserName, If(TextBoxReceiptSampleID.Text = "AD", "Agency(Debit)", If(TextBoxReceiptSampleID.Text = "AC", "Agency(Credit)", If(TextBoxReceiptSampleID.Text = "EC", "Passenger", If(TextBoxReceiptSampleID.Text = "OC", "Customer", "MR"))))}
                cmd.Parameters.AddWithValue("?", Value)
            Next
            da.SelectCommand = cmd
            ' This setting applies to the whole shared dataset and stays off after the method
            ' returns.
            ds.EnforceConstraints = False
            If ds.Tables("PaymentReport") IsNot Nothing Then ds.Tables("PaymentReport").Clear()
            da.Fill(ds, "PaymentReport")
            Dim CR As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            CR.Load(ResourcePath & "\Reports\" & ReportFile)
            ' The report gets a copy of the table, so a later Clear of PaymentReport in the shared
            ' dataset does not empty a report that is already open.
            CR.SetDataSource(ds.Tables("PaymentReport").Copy())
            ' The report header shows the picked dates, not the 23:59:59 end time used in the
            ' query.
            CR.SetParameterValue("DateFrom", DateTimePickerDateFrom.Value.Date)
            CR.SetParameterValue("DateTo", DateTimePickerDateTo.Value.Date)
            CR.SetParameterValue("UserName", UserFullName & " (" & UserName & ")")
            Dim RptFrm As New Report
            RptFrm.CrystalReportViewer1.ReportSource = CR
            RptFrm.WindowState = FormWindowState.Maximized
            ' The viewer opens as a child of the same MDI parent as this form.
            RptFrm.MdiParent = MdiParent
            RptFrm.Show()
        Catch ex As Exception
            ' Any failure in the query or the report shows only its message. The cursor is reset
            ' after the Try block, on both paths.
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ButtonExcessBaggage_Click(sender As Object, e As EventArgs) Handles ButtonExcessBaggage.Click
        ' The report name selects the query inside the procedure, and the file name selects the
        ' layout under ResourcePath\Reports.
        CollectionReport("Payment Collection Excess Baggage", "CrystalReport_Airline_ExcessBaggage_Records.rpt")
    End Sub

    ''' <summary>Opens the receipts of this type in void-request mode.</summary>
    Private Sub ButtonPrepareVoidRequest_Click(sender As Object, e As EventArgs) Handles ButtonPrepareVoidRequest.Click
        ' The edit form is changed only in its caption and the text of its void button; the
        ' receipt type appears only in the caption, e.g. "Prepare EC VOID Request".
        Dim oForm As New Airline_Payment_Collection_Edit
        oForm.Text = "Prepare " & TextBoxReceiptSampleID.Text & " VOID Request"
        oForm.ButtonVoid.Text = "Send VOID Request"
        oForm.MdiParent = Me.MdiParent
        oForm.Show()
    End Sub

    ''' <summary>
    ''' Gaining focus and hovering both turn the text red, and losing either turns it black. A
    ''' button the mouse has left therefore goes black even while it still has focus.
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

    ''' <summary>
    ''' These handlers follow the same red/black rule as the print button.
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

    ''' <summary>The branches of the chosen bank, from its accounts.</summary>
    Private Sub ComboBoxBank_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxBank.SelectedIndexChanged
        ' Only non-null branches are listed. A bank with no accounts gives an empty list, and so
        ' does an agent name picked from the MFS list.
        cmd = New OleDb.OleDbCommand("select distinct Branch from BankAccounts where BankName=? and Branch is not null", Conn)
        cmd.Parameters.AddWithValue("@BankName", ComboBoxBank.Text)
        da.SelectCommand = cmd
        If ds.Tables("BankBranch") IsNot Nothing Then ds.Tables("BankBranch").Clear()
        da.Fill(ds, "BankBranch")
        PopulateComboV2(ComboBoxBankBranch, ds.Tables("BankBranch"), "Branch", "Branch")
    End Sub

    ''' <summary>The branch's locations; the station it stands in is the origin.</summary>
    Private Sub ComboBoxBranch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxBranch.SelectedIndexChanged
        ' This query has no blank row, so the location list starts at the branch's first location.
        cmd = New OleDb.OleDbCommand("select Location from Airline_Branch where Branch=?", Conn)
        cmd.Parameters.AddWithValue("@Branch", ComboBoxBranch.Text)
        da.SelectCommand = cmd
        If ds.Tables("AirlineLocation") IsNot Nothing Then ds.Tables("AirlineLocation").Clear()
        da.Fill(ds, "AirlineLocation")
        PopulateComboV2(ComboBoxLocation, ds.Tables("AirlineLocation"), "Location", "Location")
        ' The origin city is looked up by the first word of the branch name, e.g. branch "Sylhet
        ' Office" looks up the city named "Sylhet". This runs only while the origin box is shown,
        ' which is for EC receipts.
        If ComboBoxORG.Visible Then ComboBoxORG.Text = GetSingleData("Airline_city", "CityCode", "select Top 1 CityCode from Airline_city Where CityName=?", ComboBoxBranch.Text.Split(" ")(0).Trim)
    End Sub

    Private Sub ComboBoxORG_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxORG.SelectedIndexChanged
        ' Emptying the destination also runs the destination's TextChanged handler, which
        ' recalculates the amounts.
        If ComboBoxDEST.Text = ComboBoxORG.Text Then ComboBoxDEST.Text = ""
    End Sub

    ''' <summary>Cheques list the banks, MFS the financial agents; card payments need no bank.</summary>
    Private Sub ComboBoxOtherPaymentMethod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxOtherPaymentMethod.SelectedIndexChanged
        ' For any other method, such as Bank Card, the bank box is hidden but its list is left as
        ' it was.
        ComboBoxBank.Visible = ComboBoxOtherPaymentMethod.Text = "Cheque" Or ComboBoxOtherPaymentMethod.Text = "MFS"
        If ComboBoxOtherPaymentMethod.Text = "MFS" Then
            PopulateComboV2(ComboBoxBank, ds.Tables("FinancialAgentList"), "AgentName", "AgentName")
        ElseIf ComboBoxOtherPaymentMethod.Text = "Cheque" Then
            PopulateComboV2(ComboBoxBank, ds.Tables("BankList"), "BankName", "BankName")
        End If
    End Sub

    ''' <summary>The clicked column becomes the search column.</summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Clicks on the column header (row -1) or the row header (column -1) are ignored, so only
        ' a data cell can set the search column.
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Exit Sub
        GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(e.ColumnIndex).HeaderText
        ' col is the column index that the search filter reads.
        col = e.ColumnIndex
    End Sub

    ''' <summary>Typing on the list goes into the search box.</summary>
    Private Sub DataGridView1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DataGridView1.KeyPress
        ' Backspace, Enter and other control keys are left to the grid.
        If Char.IsControl(e.KeyChar) Then Exit Sub
        TextBoxSearchValue.Text &= e.KeyChar
        TextBoxSearchValue.Focus()
        ' The caret is moved to the end so that further typing appends to the search.
        TextBoxSearchValue.SelectionStart = TextBoxSearchValue.Text.Length
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' Like with * on both sides matches the text anywhere in the cell, and upper-casing both
        ' sides ignores case. An empty search becomes "**", which matches every row.
        Dim SearchValue As String = "*" & TextBoxSearchValue.Text.ToUpper & "*"
        ' The current cell is cleared first because DataGridView cannot hide the row that holds
        ' the current cell.
        DataGridView1.CurrentCell = Nothing
        For Each r As DataGridViewRow In DataGridView1.Rows
            ' The placeholder new row is skipped because it cannot be hidden.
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
        ' Val reads the leading number and gives 0 for empty text, e.g. "1500" and "250.5" show
        ' 1,750.50, with group and decimal marks from the current culture.
        LabelTotalAmount.Text = (Val(TextBoxCashPayment.Text) + Val(TextBoxOtherPayment.Text)).ToString("N2")
    End Sub

    ''' <summary>A PNR is kept in capitals; a passenger paid for before under it is filled in.</summary>
    Private Sub TextBoxPNR_LostFocus(sender As Object, e As EventArgs) Handles TextBoxPNR.LostFocus
        TextBoxPNR.Text = TextBoxPNR.Text.Trim.ToUpper
        ' The lookups run only for a non-empty PNR while no payer is entered, so a name the user
        ' typed is never overwritten.
        If TextBoxPNR.Text = "" Or ComboBoxReceiveFrom.Text <> "" Then Exit Sub
        ' Both lookups take the most recent receipt by EntryOn for this PNR.
        ComboBoxReceiveFrom.Text = GetSingleData("Airline_Payment_Collection", "ReceiveFrom", "select top 1 ReceiveFrom from Airline_Payment_Collection Where PNR=? order by EntryOn desc", TextBoxPNR.Text)
        If TextBoxReceiveFromContact.Text = "" Then TextBoxReceiveFromContact.Text = GetSingleData("Airline_Payment_Collection", "ReceiveFromContact", "select top 1 coalesce(ReceiveFromContact,'') as ReceiveFromContact from Airline_Payment_Collection Where PNR=? order by EntryOn desc", TextBoxPNR.Text)
    End Sub

    ''' <summary>Agency receipts list the agencies of the type chosen.</summary>
    Private Sub ComboboxReceiveFromType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboboxReceiveFromType.SelectedIndexChanged
        ' OC and EC payers are not agencies, so the agency-type filter applies only to AD and the
        ' other agency types.
        If TextBoxReceiptSampleID.Text = "OC" Or TextBoxReceiptSampleID.Text = "EC" Then Exit Sub
        cmd = New OleDb.OleDbCommand("select '' as AGENCY_CODE, '' as AGENCY_NAME UNION select AGENCY_CODE, AGENCY_NAME from Airline_Agency Where AGENCY_TYPE=?", Conn)
        cmd.Parameters.AddWithValue("@Type", ComboboxReceiveFromType.Text)
        da.SelectCommand = cmd
        If ds.Tables("Agency") IsNot Nothing Then ds.Tables("Agency").Clear()
        da.Fill(ds, "Agency")
        ' The list shows agency names while the agency code is kept as the value.
        PopulateComboV2(ComboBoxReceiveFrom, ds.Tables("Agency"), "AGENCY_NAME", "AGENCY_CODE")
    End Sub

    ''' <summary>Each leg's excess baggage follows its flight number; a connection starts where the leg before it ends.</summary>
    Private Sub TextBoxFlightNo_TextChanged(sender As Object, e As EventArgs) Handles TextBoxFlightNo.TextChanged
        ' setDueAmount recalculates all three legs, not only the leg that changed.
        setDueAmount()
    End Sub

    Private Sub TextBoxFlightCon1_TextChanged(sender As Object, e As EventArgs) Handles TextBoxFlightCon1.TextChanged
        ' When a connection flight number is entered, the connection's origin is set to the main
        ' destination; it is cleared when the number is blanked. setDueAmount is called after this
        ' so the leg is priced with the new origin.
        ComboBoxFlightCon1ORG.Text = IIf(TextBoxFlightCon1.Text.Trim = "", "", ComboBoxDEST.Text)
        setDueAmount()
    End Sub

    Private Sub TextBoxFlightCon2_TextChanged(sender As Object, e As EventArgs) Handles TextBoxFlightCon2.TextChanged
        ' The second connection's origin follows the first connection's destination in the same
        ' way.
        ComboBoxFlightCon2ORG.Text = IIf(TextBoxFlightCon2.Text.Trim = "", "", ComboBoxFlightCon1DEST.Text)
        setDueAmount()
    End Sub

End Class
