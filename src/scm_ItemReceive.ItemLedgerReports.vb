' Builds item-ledger Crystal reports for a date range and keeps the receive form's net invoice
' amount current. Both report methods share the form-level command, adapter and dataset. Each
' fills a "StockInReport" table from one stored-procedure call, binds it to the ledger report
' file, passes in the dates, company, user and summary flag, and shows the result in a maximized
' window under the same MDI parent. The two differ only in the record name sent to the procedure.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class scm_ItemReceive
    Inherits System.Windows.Forms.Form

    Public Sub ItemLedgerByGroupReport(ByVal DateFrom As Date, ByVal DateTo As Date, ByVal Summary As Boolean)

        ' Nothing runs when the grid is empty, although the query itself reads only the two dates.
        If DataGridView1.Rows.Count <= 0 Then Exit Sub

        ' Only the two ? markers are bound. OleDb binds them by position, not by name, so the
        ' AddWithValue calls must stay in DateFrom, DateTo order. Every other procedure argument
        ' is a fixed literal.
        SqlText = "Exec scm_spRecords @RecordName='scm_ItemLedgerLotWiseByGroup', @DateFrom=?, @DateTo=?, @Administrator=1, @EntryBy='', @BankReconciliationStatus='', @DepositType='', @InvoiceNo='', @ID='22000004', @ReceiptNumber='', @ReceiveFromType='Department 1', @Branch='', @Location='', @Currency='', @PaymentMethod=''"

        Me.Cursor = Cursors.WaitCursor


        Try

            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@DateFrom", DateFrom)
            cmd.Parameters.AddWithValue("@DateTo", DateTo)

            da.SelectCommand = cmd

            ' Constraints are switched off so the fill does not throw on keys or nulls in the
            ' returned rows. Clearing the table first stops rows from an earlier run piling up in
            ' the shared dataset.
            ds.EnforceConstraints = False
            If ds.Tables("StockInReport") IsNot Nothing Then ds.Tables("StockInReport").Clear()
            da.Fill(ds, "StockInReport")

            Dim ReportDoc As New ReportDocument
            ' Both ledger methods load this same report file. The parameter names set below must
            ' exist in it, or the call throws and the Catch shows the message.
            ReportDoc.Load(ResourcePath & "\Reports\" & "CrystalReport_scm_ItemLedger.rpt")
            ReportDoc.SetDataSource(ds.Tables("StockInReport"))


            ReportDoc.SetParameterValue("DateFrom", DateFrom)
            ReportDoc.SetParameterValue("DateTo", DateTo)
            ReportDoc.SetParameterValue("Company", companyTitle)
            ReportDoc.SetParameterValue("UserName", UserName)
            ReportDoc.SetParameterValue("Summary", Summary)

            Dim ReportForm As New Report
            ReportForm.CrystalReportViewer1.ReportSource = ReportDoc
            ReportForm.WindowState = FormWindowState.Maximized
            ' Sharing this form's MDI parent opens the viewer inside the same container window.
            ReportForm.MdiParent = Me.MdiParent
            ReportForm.Show()

            ' The table is emptied once the viewer is shown, so the shared dataset carries no rows
            ' into the next report.
            ds.Tables("StockInReport").Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        ' This line sits after the Try block, so the cursor is restored whether the report
        ' succeeded or failed.
        Me.Cursor = Cursors.Default

    End Sub

    Public Sub ItemLedgerReport(ByVal DateFrom As Date, ByVal DateTo As Date, ByVal Summary As Boolean)

        If DataGridView1.Rows.Count <= 0 Then Exit Sub

        ' This is the ungrouped ledger; it differs from the grouped query only in the record name.
        SqlText = "Exec scm_spRecords @RecordName='scm_ItemLedgerLotWise', @DateFrom=?, @DateTo=?, @Administrator=1, @EntryBy='', @BankReconciliationStatus='', @DepositType='', @InvoiceNo='', @ID='22000004', @ReceiptNumber='', @ReceiveFromType='Department 1', @Branch='', @Location='', @Currency='', @PaymentMethod=''"

        Me.Cursor = Cursors.WaitCursor


        Try

            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@DateFrom", DateFrom)
            cmd.Parameters.AddWithValue("@DateTo", DateTo)

            da.SelectCommand = cmd

            ds.EnforceConstraints = False
            If ds.Tables("StockInReport") IsNot Nothing Then ds.Tables("StockInReport").Clear()
            da.Fill(ds, "StockInReport")

            Dim ReportDoc As New ReportDocument
            ReportDoc.Load(ResourcePath & "\Reports\" & "CrystalReport_scm_ItemLedger.rpt")
            ReportDoc.SetDataSource(ds.Tables("StockInReport"))


            ReportDoc.SetParameterValue("DateFrom", DateFrom)
            ReportDoc.SetParameterValue("DateTo", DateTo)
            ReportDoc.SetParameterValue("Company", companyTitle)
            ReportDoc.SetParameterValue("UserName", UserName)
            ReportDoc.SetParameterValue("Summary", Summary)

            Dim ReportForm As New Report
            ReportForm.CrystalReportViewer1.ReportSource = ReportDoc
            ReportForm.WindowState = FormWindowState.Maximized
            ReportForm.MdiParent = Me.MdiParent
            ReportForm.Show()

            ds.Tables("StockInReport").Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub ButtonItemLedgerByGroup_Click(sender As Object, e As EventArgs)

        ' Date strips the time, so DateTo arrives as midnight of the chosen day.
        ItemLedgerByGroupReport(DTPFrom.Value.Date, DTPTo.Value.Date, CheckBoxSummary.Checked)

    End Sub

    Private Sub ButtonPOStatus_Click(sender As Object, e As EventArgs)
        ' The end date gets 23:59:59 appended and is reparsed with CDate, so a To date of day D
        ' becomes D 23:59:59 and the whole last day is covered.
        scm_PurchaseOrder.SupplierWisePOStatus(DTPFrom.Value.Date, CDate(DTPTo.Value.Date & " 23:59:59.000"))
    End Sub

    Private Sub TextBoxInc_Insurance_TextChanged(sender As Object, e As EventArgs)
        ' Each charge-box handler does nothing but call CalculateChargeAmount.
        CalculateChargeAmount()
    End Sub

    Private Sub TextBoxInc_Transport_TextChanged(sender As Object, e As EventArgs)
        CalculateChargeAmount()
    End Sub

    Private Sub TextBoxInc_CNF_TextChanged(sender As Object, e As EventArgs)
        CalculateChargeAmount()
    End Sub

    Private Sub TextBoxInc_Freight_TextChanged(sender As Object, e As EventArgs)
        CalculateChargeAmount()
    End Sub

    Private Sub TextBoxInc_Rework_TextChanged(sender As Object, e As EventArgs)
        CalculateChargeAmount()
    End Sub

    Private Sub TextBoxInc_LCCom_TextChanged(sender As Object, e As EventArgs)
        CalculateChargeAmount()
    End Sub

    Private Sub TextBoxInc_Bank_TextChanged(sender As Object, e As EventArgs)
        CalculateChargeAmount()
    End Sub

    Private Sub TextBoxInc_Custom_TextChanged(sender As Object, e As EventArgs)
        CalculateChargeAmount()
    End Sub

    Private Sub TextBoxInc_Port_TextChanged(sender As Object, e As EventArgs)
        CalculateChargeAmount()
    End Sub

    Private Sub TextBoxInc_Misc_TextChanged(sender As Object, e As EventArgs)
        CalculateChargeAmount()
    End Sub

    Private Sub TextBoxTotalTradePrice_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTotalTradePrice.TextChanged
        SetNetInvoiceAmount()
    End Sub

    Private Sub SetNetInvoiceAmount()
        ' Val returns 0 for empty or non-numeric text, so a blank box counts as zero. Math.Round
        ' uses banker's rounding: trade 1000 + VAT 150 + charges 24.5 − discount 50 = 1124.5,
        ' which rounds to 1124.
        TextBoxNetInvoiceAmount.Text = CStr(Math.Round(Val(TextBoxTotalTradePrice.Text) + Val(TextBoxTotalVAT.Text) + Val(TextBoxCharges.Text) - Val(TextBoxLessDiscountAmount.Text)))
    End Sub

    Private Sub TextBoxTotalVAT_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTotalVAT.TextChanged
        SetNetInvoiceAmount()
    End Sub

End Class
