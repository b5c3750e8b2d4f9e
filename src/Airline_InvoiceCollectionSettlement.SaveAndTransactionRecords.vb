' Settles a customer's received payments against one unsettled invoice and its ticket items. Load
' fills the branch, customer-type and customer-name lists and locks branch and location to the
' login user's branch, and Shown then sets the location and the frmShown flag. Picking a customer
' loads totals and unsettled invoices through LoadTransactionRecords and open payments through
' DisplayPaymentData. Save builds one batch of UPDATE statements whose positional parameters are
' appended in the same order as their ? marks, runs the batch in a single transaction, and then
' reloads the invoices. The methods share the dataset, adapter, command, connection and query-text
' fields, so each one resets the table it fills.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class Airline_InvoiceCollectionSettlement
    Inherits System.Windows.Forms.Form

    Private Sub Airline_InvoiceCollectionSettlement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Dropping every cached table first means each list below is built from a fresh fill
        ' rather than from rows left by an earlier opening of the form.
        ds.Tables.Clear()
        ' Moves the start date three months before whatever the picker holds. DateAdd clamps the
        ' day when the target month is shorter, so the 31st lands on that month's last day.
        DateTimePickerDateFrom.Value = DateAdd(DateInterval.Month, -3, DateTimePickerDateFrom.Value)

        ' The union with an empty string gives the list a blank first choice, and UNION also drops
        ' duplicate branch names.
        SqlText = "select '' as Branch union select Branch from Airline_Branch"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' Fill appends to an existing table, so clearing it first stops rows from a previous fill
        ' piling up in the list.
        If ds.Tables("Airline_Collection_Branch") IsNot Nothing Then
            ds.Tables("Airline_Collection_Branch").Clear()
        End If
        da.Fill(ds, "Airline_Collection_Branch")
        If ds.Tables("Airline_Collection_Branch").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxBranch, ds.Tables("Airline_Collection_Branch"), "Branch", "Branch")
        End If
        'SET BRANCH ACCORDING TO LOGINUSER
        ComboBoxBranch.Text = GetSingleValue("Branch", "select Branch,Location from Airline_Branch Where Location=(Select top 1 JobArea from EmployeeData Where EmployeeID=? order by JoiningDateTime Desc)", UserName)
        ' Both boxes are locked, so settlements are stamped with the branch and location of the
        ' user's most recent job-area record and not with a user choice.
        ComboBoxBranch.Enabled = False
        ComboBoxLocation.Enabled = False
        'RECEIVED FROM TYPE
        SqlText = "select distinct CUSTOMER_TYPE from customer Where CustomerActive=1"
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        If ds.Tables("CUSTOMER_TYPE") IsNot Nothing Then
            ds.Tables("CUSTOMER_TYPE").Clear()
        End If
        da.Fill(ds, "CUSTOMER_TYPE")
        PopulateComboV2(ComboboxReceiveFromType, ds.Tables("CUSTOMER_TYPE"), "CUSTOMER_TYPE", "CUSTOMER_TYPE")
        ' This default matches the hard-coded 'IC' in the customer query that follows, so the name
        ' list agrees with the selected type when the form opens.
        ComboboxReceiveFromType.Text = "IC"
        'RECEIVED FROM
        SqlText = "select '' as CustomerName Union select CUSTOMER_NAME as CustomerName from customer Where CustomerActive=1 and CUSTOMER_TYPE = 'IC'"
        ' This first customer query fixes the type in the SQL text instead of binding the combo
        ' value, unlike the later reload on a type change.
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("CustomerListOnType") IsNot Nothing Then
            ds.Tables("CustomerListOnType").Clear()
        End If
        da.Fill(ds, "CustomerListOnType")
        If ds.Tables("CustomerListOnType").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxCustomerName, ds.Tables("CustomerListOnType"), "CustomerName", "CustomerName")
        End If

        Me.WindowState = FormWindowState.Maximized 'Form maximum
    End Sub

    ''' <summary>
    ''' The location is filled here, after Load has finished, from the same branch lookup that set
    ''' the branch.
    ''' </summary>
    Private Sub Airline_CreateCreditInvoice_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'SET LOCATION ACCORDING TO LOGINUSER
        ComboBoxLocation.Text = GetSingleValue("Location", "select Branch,Location from Airline_Branch Where Location=(Select top 1 JobArea from EmployeeData Where EmployeeID=? order by JoiningDateTime Desc)", UserName)
        ' The flag is raised last, so type-combo changes fired while loading, such as setting
        ' "IC", skip the customer reload. Only changes made after the form appears re-query names.
        frmShown = 1
    End Sub

    ''' <summary>
    ''' Binds each value to a positional ? parameter, fills a throwaway table, and returns the named
    ''' field of the first row as text. It returns "" when there are no rows or the field is null,
    ''' so a SUM over no matching invoices gives "" and Val turns it into 0.
    ''' </summary>
    Private Function GetSingleValue(ByVal FieldName As String, ByVal Query As String, ByVal ParamArray Values() As String) As String
        Dim command As New OleDb.OleDbCommand(Query, Conn)
        ' OleDb ignores parameter names, so Values must come in the same order as the ? marks in
        ' Query.
        For Each value As String In Values
            command.Parameters.AddWithValue("?", value)
        Next
        Dim adapter As New OleDb.OleDbDataAdapter(command)
        Dim table As New DataTable
        adapter.Fill(table)
        If table.Rows.Count > 0 AndAlso Not IsDBNull(table.Rows(0)(FieldName)) Then
            Return table.Rows(0)(FieldName).ToString
        End If
        Return ""
    End Function

    'VALIED CHECK
    Private Function NotValiedData() As Boolean
        Dim Validate As Boolean = False



        Return Validate
    End Function

    ''' <summary>
    ''' Writes payment, invoice-item and invoice settlements in one batch. Every statement appended
    ''' to UpdateQuery is followed by AddWithValue calls in exactly its ? order, because the whole
    ''' batch shares one positional parameter list.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonSave.Click
        Dim UpdateQuery As String = ""
        Dim result As Integer
        ' The command exists before the query text is built so that parameters can be added
        ' statement by statement; its text is replaced just before execution.
        Dim cmd As New OleDb.OleDbCommand(SqlText, Conn)

        Call SingleQuoteReplace(Me)
        If NotValiedData() = True Then
            Exit Sub
        End If

        If (MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No) Then
            Exit Sub
        End If
        Dim SettleAmount As Double = 0
        Dim SettleStatus As Boolean = False
        Dim ReceiptsNos As String = ""
        'Update Not Settled Payment Status
        UpdateQuery = ""
        ' Only rows ticked in Settle that also have a positive settle amount produce a statement.
        ' Each one adds two parameters, the amount and then the receipt number.
        For i As Integer = 0 To DataGridViewPayments.Rows.Count - 1
            If DataGridViewPayments.Item("Settle", i).Value = 1 Then
                If Val(DataGridViewPayments.Item("PaymentSettleAmount", i).Value.ToString.Replace(",", "")) > 0 Then
                    ' Receipts build up as "# R1# R2". Mid(…, 2) later drops the first "#", which
                    ' stores " R1# R2".
                    ReceiptsNos &= "# " & DataGridViewPayments.Item("ReceiptNo", i).Value
                    ' A zero balance means the payment is used up, so it is flagged settled and
                    ' its settled amount becomes the whole received amount.
                    If Val(DataGridViewPayments.Item("Balance", i).Value.ToString.Replace(",", "")) = 0 Then
                        UpdateQuery &= " Update Airline_Payment_Collection set issettle=1, SettleAmount=? Where [ReceiptNo]=?;"
                        cmd.Parameters.AddWithValue("?", DataGridViewPayments.Item("ReceiveAmount", i).Value.ToString.Replace(",", ""))
                        cmd.Parameters.AddWithValue("?", Convert.ToString(DataGridViewPayments.Item("ReceiptNo", i).Value))
                    Else
                        UpdateQuery &= " Update Airline_Payment_Collection set SettleAmount=? Where [ReceiptNo]=?;"
                        ' A partial settlement stores the received amount minus the remaining
                        ' balance. For example, 10,000 received with a 2,500 balance stores
                        ' "7500".
                        cmd.Parameters.AddWithValue("?", CStr(Val(DataGridViewPayments.Item("ReceiveAmount", i).Value.ToString.Replace(",", "")) - Val(DataGridViewPayments.Item("Balance", i).Value.ToString.Replace(",", ""))))
                        cmd.Parameters.AddWithValue("?", Convert.ToString(DataGridViewPayments.Item("ReceiptNo", i).Value))
                    End If
                End If
            End If
        Next
        ' If no payment row qualified, nothing is saved at all, even when invoice items carry
        ' settle amounts.
        If ReceiptsNos = "" Then
            Exit Sub
        End If
        'Update Not Settled Invoice Items Status
        For i As Integer = 0 To DataGridViewInvoiceItems.Rows.Count - 1
            ' The stored item settlement is cumulative, so an earlier 3,000 plus 2,000 now is
            ' written as 5000.
            SettleAmount = Val(DataGridViewInvoiceItems.Item("PreviousSettleItemAmount", i).Value.ToString.Replace(",", "")) + Val(DataGridViewInvoiceItems.Item("SettleItemAmount", i).Value.ToString.Replace(",", ""))
            ' An item counts as settled only when its remaining unsettled amount reads zero. The
            ' flag is sent as the text "True" or "False".
            SettleStatus = IIf(Val(DataGridViewInvoiceItems.Item("UnsettleAmount", i).Value.ToString.Replace(",", "")) = 0, True, False)
            ' Items with nothing settled this time add neither a statement nor parameters, which
            ' keeps the parameter list in step with the ? marks.
            If Val(DataGridViewInvoiceItems.Item("SettleItemAmount", i).Value.ToString.Replace(",", "")) > 0 Then
                UpdateQuery &= "Update Airline_InvoiceItems set IsSettled=?,SettlementOn=getdate(),SettlementBy=?, SettlementBranch=?,SettlementLocation=?,SettlementAmount=?,SettlementRemarks=? Where InvoiceNumber=? and TicketNumber=?;"
                cmd.Parameters.AddWithValue("?", CStr(SettleStatus))
                cmd.Parameters.AddWithValue("?", UserName)
                cmd.Parameters.AddWithValue("?", ComboBoxBranch.Text)
                cmd.Parameters.AddWithValue("?", ComboBoxLocation.Text)
                cmd.Parameters.AddWithValue("?", CStr(SettleAmount))
                cmd.Parameters.AddWithValue("?", Convert.ToString(DataGridViewInvoiceItems.Item("SettlementItemRemarks", i).Value))
                cmd.Parameters.AddWithValue("?", Convert.ToString(DataGridViewInvoiceItems.Item("ItemInvoiceNo", i).Value))
                cmd.Parameters.AddWithValue("?", Convert.ToString(DataGridViewInvoiceItems.Item("TicketNumber", i).Value))
            End If
        Next
        'Update Not Settled Invoice Status
        If DataGridViewInvoice.CurrentRow Is Nothing Then Exit Sub
        ' Only the grid's current invoice row is settled, with the same rule of previous plus
        ' this-time amount.
        SettleAmount = Val(DataGridViewInvoice.Item("PreviousInvoiceSettle", DataGridViewInvoice.CurrentRow.Index).Value.ToString.Replace(",", "")) + Val(DataGridViewInvoice.Item("SettlementInvoiceAmount", DataGridViewInvoice.CurrentRow.Index).Value.ToString.Replace(",", ""))
        UpdateQuery &= " Update Airline_Invoice set IsSettled=?,SettlementOn=getdate(),SettlementBy=?, SettlementBranch=?,SettlementLocation=?,SettlementAmount=?,SettlementRemarks=?,SettlementReceipts=? Where InvoiceNumber=? and InvoiceTo=?;"
        ' The invoice is flagged settled only when its unsettled amount is zero.
        cmd.Parameters.AddWithValue("?", CStr(IIf(Val(DataGridViewInvoice.Item("UnsettlementInvoiceAmount", DataGridViewInvoice.CurrentRow.Index).Value.ToString.Replace(",", "")) = 0, True, False)))
        cmd.Parameters.AddWithValue("?", UserName)
        cmd.Parameters.AddWithValue("?", ComboBoxBranch.Text)
        cmd.Parameters.AddWithValue("?", ComboBoxLocation.Text)
        cmd.Parameters.AddWithValue("?", CStr(SettleAmount))
        cmd.Parameters.AddWithValue("?", Convert.ToString(DataGridViewInvoice.Item("SettlementInvoiceRemarks", DataGridViewInvoice.CurrentRow.Index).Value))
        ' The receipt list collected above is stored on the invoice as its settlement receipts.
        cmd.Parameters.AddWithValue("?", Mid(ReceiptsNos, 2))
        cmd.Parameters.AddWithValue("?", Convert.ToString(DataGridViewInvoice.Item("InvoiceNo", DataGridViewInvoice.CurrentRow.Index).Value))
        cmd.Parameters.AddWithValue("?", Convert.ToString(DataGridViewInvoice.Item("InvoiceTo", DataGridViewInvoice.CurrentRow.Index).Value))

        If UpdateQuery = "" Then
            Exit Sub
        End If

        cmd.CommandType = CommandType.Text
        cmd.CommandText = UpdateQuery

        ' The whole batch runs as one command inside one transaction, so payments, items and the
        ' invoice are updated together or not at all.
        Conn.Open()
        Dim tx As OleDb.OleDbTransaction = Conn.BeginTransaction()
        cmd.Transaction = tx
        Try
            result = cmd.ExecuteNonQuery()
            tx.Commit()

        Catch ex As Exception
            ' On any failure every statement is undone, the message is shown and the connection is
            ' closed before leaving, so the grids keep what the user entered.
            tx.Rollback()
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()

        ' Only the invoice grid and the totals are reloaded after a save; the payment grid keeps
        ' its current rows until it is shown again.
        LoadTransactionRecords(ComboBoxCustomerName.Text)

    End Sub

    ''' <summary>
    ''' Reloads the customer names for the chosen type, but only once frmShown is set in Shown.
    ''' </summary>
    Private Sub ComboboxReceiveFromType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboboxReceiveFromType.SelectedIndexChanged
        If frmShown = 0 Then
            Exit Sub
        End If
        'RECEIVED FROM
        SqlText = "select '' as CustomerName Union select CUSTOMER_NAME as CustomerName from customer Where CustomerActive=1 and CUSTOMER_TYPE = ?"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        ' The type is trimmed before binding, so padded combo text still matches CUSTOMER_TYPE.
        cmd.Parameters.AddWithValue("?", ComboboxReceiveFromType.Text.Trim)
        da.SelectCommand = cmd
        If ds.Tables("CustomerListOnType") IsNot Nothing Then
            ds.Tables("CustomerListOnType").Clear()
        End If
        da.Fill(ds, "CustomerListOnType")
        If ds.Tables("CustomerListOnType").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxCustomerName, ds.Tables("CustomerListOnType"), "CustomerName", "CustomerName")
        End If
    End Sub
    Private Sub ComboBoxCustomerName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCustomerName.SelectedIndexChanged
        ' The item grid is cleared on every customer change, even when the new name is blank,
        ' while the invoice and payment grids keep their rows.
        DataGridViewInvoiceItems.Rows.Clear()
        If ComboBoxCustomerName.Text = "" Then
            Exit Sub
        End If
        LoadTransactionRecords(ComboBoxCustomerName.Text)
        DisplayPaymentData(ComboboxReceiveFromType.Text.Trim, ComboBoxCustomerName.Text)
    End Sub

    Private Sub LoadTransactionRecords(ByVal CustomerName As String)
        Dim DaTable As DataTable
        Dim iRow As Integer
        Try
            'LOAD TOTAL INVOICE AMOUNT
            LabelTotalInvoiceAmount.Text = Val(GetSingleValue("TotalInvoiceAmount", "select sum(InvoiceAmount) as TotalInvoiceAmount from Airline_Invoice Where InvoiceTo=?", CustomerName)).ToString("N0")
            'LOAD TOTAL PAYMENT AMOUNT
            LabelTotalPaymentReceive.Text = Val(GetSingleValue("TotalPayment", "SELECT sum([CashPayment]+[OtherPayment]) as TotalPayment FROM [Airline_Payment_Collection] where PaymentStatus=1 and ReceiveFromType=? and ReceiveFrom=?", ComboboxReceiveFromType.Text.Trim, CustomerName)).ToString("N0")
            ' Labels are re-read after N0 formatting, so commas are stripped before Val, which
            ' would otherwise stop at the first comma. For example, "12,500" minus "10,000" shows
            ' 2,500.
            LabelTotalDue.Text = Val(Val(LabelTotalInvoiceAmount.Text.Replace(",", "")) - Val(LabelTotalPaymentReceive.Text.Replace(",", ""))).ToString("N0")

            'LOAD TOTAL SETTELED AMOUNT
            LabelSetteledAmount.Text = Val(GetSingleValue("TotalSettlementAmount", "select sum(coalesce(SettlementAmount,0)) as TotalSettlementAmount from Airline_Invoice Where InvoiceTo=?", CustomerName)).ToString("N0")
            'LOAD TOTAL UNSETTELED AMOUNT
            LabelUnsetteledAmount.Text = Val(Val(LabelTotalInvoiceAmount.Text.Replace(",", "")) - Val(LabelSetteledAmount.Text.Replace(",", ""))).ToString("N0")

            'INVOICE LOAD
            SqlText = "select *  from Airline_Invoice Where IsSettled <> 1 and InvoiceTo=? and InvoiceAmount>0"
            ' Only invoices not yet settled that have a positive amount are offered for
            ' settlement.
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", CustomerName)
            da.SelectCommand = cmd
            If ds.Tables("InvoiceToSettle") IsNot Nothing Then
                ds.Tables("InvoiceToSettle").Clear()
            End If
            da.Fill(ds, "InvoiceToSettle")

            ' The grid is rebuilt with one row per invoice, so iRow always equals i.
            DataGridViewInvoice.Rows.Clear()
            DaTable = ds.Tables("InvoiceToSettle")
            iRow = 0
            For i As Integer = 0 To DaTable.Rows.Count - 1

                DataGridViewInvoice.Rows.Add()

                DataGridViewInvoice.Item("InvoiceNo", iRow).Value = DaTable.Rows(i)("InvoiceNumber")
                DataGridViewInvoice.Item("InvoiceCurrency", iRow).Value = DaTable.Rows(i)("InvoiceCurrency")
                DataGridViewInvoice.Item("InvoiceDate", iRow).Value = CDate(DaTable.Rows(i)("InvoiceDate"))
                DataGridViewInvoice.Item("InvoiceEntryBy", iRow).Value = DaTable.Rows(i)("EntryBy")
                DataGridViewInvoice.Item("EntryOn", iRow).Value = DaTable.Rows(i)("EntryOn")
                DataGridViewInvoice.Item("InvoiceAmount", iRow).Value = DaTable.Rows(i)("InvoiceAmount")
                ' A null stored settlement is kept as is. Save reads it through ToString and Val,
                ' so it counts as 0.
                DataGridViewInvoice.Item("PreviousInvoiceSettle", iRow).Value = DaTable.Rows(i)("SettlementAmount")
                DataGridViewInvoice.Item("InvoiceNote", iRow).Value = DaTable.Rows(i)("InvoiceNote")
                DataGridViewInvoice.Item("InvoiceTo", iRow).Value = DaTable.Rows(i)("InvoiceTo")
                DataGridViewInvoice.Item("InvoiceBranch", iRow).Value = DaTable.Rows(i)("Branch")
                DataGridViewInvoice.Item("dgvLocation", iRow).Value = DaTable.Rows(i)("Location")
                ' Starts blank for the user to fill in; Save turns a blank into 0 through Val.
                DataGridViewInvoice.Item("SettlementInvoiceAmount", iRow).Value = ""
                ' Null remarks show as empty text, so existing remarks can be edited and saved
                ' back.
                DataGridViewInvoice.Item("SettlementInvoiceRemarks", iRow).Value = IIf(IsDBNull(DaTable.Rows(i)("SettlementRemarks")), "", DaTable.Rows(i)("SettlementRemarks"))

                iRow += 1

            Next
            DaTable = Nothing

        Catch ex As Exception
            ' Errors are only shown, so any rows already added stay in the grid.
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Lets the user refresh the payment grid, for example after a save, which reloads only
    ''' invoices.
    ''' </summary>
    Private Sub ButtonShowPaymentRecords_Click(sender As Object, e As EventArgs) Handles ButtonShowPaymentRecords.Click
        DisplayPaymentData(ComboboxReceiveFromType.Text.Trim, ComboBoxCustomerName.Text)
    End Sub

    ''' <summary>
    ''' Lists the customer's active payments of the given receipt type that are not settled yet,
    ''' with what each has settled before and the balance still free to settle.
    ''' </summary>
    Private Sub DisplayPaymentData(ByVal ReceiveFromType As String, ByVal CustomerName As String)
        Try
            ' Coalesce treats a payment never settled as 0 previously settled and a null IsSettle
            ' as not settled. Rows come oldest first by receive date.
            SqlText = "SELECT *, coalesce(SettleAmount,0) as PreviousSettle FROM [Airline_Payment_Collection] where PaymentStatus=1 and coalesce(IsSettle,0)<>1 and ReceiveFromType=? and ReceiveFrom=? order by ReceiveDate"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", ReceiveFromType)
            cmd.Parameters.AddWithValue("?", CustomerName)
            da.SelectCommand = cmd
            If ds.Tables("PaymentsToSettle") IsNot Nothing Then ds.Tables("PaymentsToSettle").Clear()
            da.Fill(ds, "PaymentsToSettle")
            DataGridViewPayments.Rows.Clear()
            For Each row As DataRow In ds.Tables("PaymentsToSettle").Rows
                Dim n As Integer = DataGridViewPayments.Rows.Add()
                ' Values are copied by name, so the grid needs columns named exactly like these
                ' result fields.
                For Each Column As String In {"ReceiptNo", "ReceiveDate", "ReceiveFromType", "ReceiveFromID", "ReceiveFrom", "Branch", "PSSRefNo", "PNR", "Currency", "CashPayment", "OtherPayment", "PreviousSettle", "OtherPaymentMethod", "EntryBy", "OtherPaymentDetails", "Note", "InvoiceNumber", "FlightNumber"}
                    DataGridViewPayments.Item(Column, n).Value = row(Column)
                Next
                ' The received amount is cash plus other payment. Val of a null's text is 0, so a
                ' missing part adds nothing.
                DataGridViewPayments.Item("ReceiveAmount", n).Value = Val(row("CashPayment").ToString) + Val(row("OtherPayment").ToString)
                ' The settle amount starts at 0, so a row the user leaves untouched fails Save's
                ' positive-amount check.
                DataGridViewPayments.Item("PaymentSettleAmount", n).Value = 0
                ' The balance is received minus previously settled. For example, 8,000 cash plus
                ' 2,000 other with 3,000 settled before gives 7000, and Save treats a balance of 0
                ' as full settlement.
                DataGridViewPayments.Item("Balance", n).Value = DataGridViewPayments.Item("ReceiveAmount", n).Value - Val(row("PreviousSettle").ToString)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
