' Loads the department item receipt for the challan number typed into the form, reading the final
' tables first and the drafts when those hold nothing, and fills the header fields and the grid.
' VatModification recomputes the form-level totals and showCurrentState writes them back to the
' text boxes. Changes to those boxes drive the alternate VAT net amount through VATModified.
' NotValidData checks the header and the grid lines, and PrintReport sends the same challan
' through a stored report procedure into a Crystal report. The queries share the form's
' connection, command, adapter, dataset and SqlText fields, so each step clears its named dataset
' table before filling it.
Imports System
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class scm_DepartmentItemReceive
    Inherits System.Windows.Forms.Form

    Private Function getGRN() As String
        ' Builds a yyMM prefix from the server clock, then the highest number after this month's
        ' prefix, in receipts and in other challans' drafts, plus one padded to five digits; with
        ' 00041 the highest so far the suffix is 00042.
        Return GetSingleData("scm_DepartmentItemReceiveMaster", "GRNNo", "select right(cast(year(getdate()) as char(4)),2)+ right('0' + cast(month(getdate()) as varchar(2)),2)+ right('00000000' + cast(coalesce(max(cast(right(GRN,5) as Numeric(18,0))),0)+1 as varchar(5)),5) as GRNNo  from (select GRN from scm_DepartmentItemReceiveMaster union all select GRN from scm_DepartmentItemReceiveMasterDraft where CHALLAN_NUMBER<>?) t where left(GRN,4)=right(cast(year(getdate()) as char(4)),2)+ right('0' + cast(month(getdate()) as varchar(2)),2)", TextBoxInvoiceNumber.Text.Trim)
    End Function
    ''' <summary>
    ''' Returns True at the first failed check, after showing its message and moving focus or
    ''' selection to the control or row at fault. The checks run in this order: source, alternate
    ''' VAT, invoice number, then each line's product, quantity, unit price and unit VAT.
    ''' </summary>
    Private Function NotValidData() As Boolean
        Dim notValid As Boolean = False
        If ComboBoxReceiveFrom.Text = "" Then
            MessageBox.Show("Provide Receive From.", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            notValid = True
            ComboBoxReceiveFrom.Focus()
        ElseIf Not IsNumeric(TextBoxTotalVATModified.Text) Then
            MessageBox.Show("Provide Numeric value", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            notValid = True
            TextBoxTotalVATModified.Focus()
        ElseIf DataGridView1.Rows.Count > 1 And TextBoxInvoiceNumber.Text = "" Then
            MessageBox.Show("Provide Invoice Number", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            notValid = True
            TextBoxInvoiceNumber.Focus()
        ElseIf DataGridView1.Rows.Count > 1 Then
            ' Stops at Count - 2 so the trailing new-entry row is skipped.
            For i As Integer = 0 To DataGridView1.Rows.Count - 2
                If DataGridView1.Item("ProductCode", i).Value = "" Then
                    MessageBox.Show("Select Product", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    notValid = True
                    DataGridView1.Rows(i).Selected = True
                    Exit For
                End If
                ' Thousand separators are stripped and written back into the cell, so a quantity
                ' typed as 1,250 is stored as 1250 and passes IsNumeric. The cleaned value stays
                ' in the grid even when a later check fails.
                DataGridView1.Item("Qty", i).Value = Replace(CStr(DataGridView1.Item("Qty", i).Value), ",", "")
                If Not IsNumeric(DataGridView1.Item("Qty", i).Value) Then
                    MessageBox.Show("Provide valid quantity", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    notValid = True
                    DataGridView1.Rows(i).Selected = True
                    Exit For
                End If
                DataGridView1.Item("UnitPrice", i).Value = Replace(CStr(DataGridView1.Item("UnitPrice", i).Value), ",", "")
                If Not IsNumeric(DataGridView1.Item("UnitPrice", i).Value) Then
                    MessageBox.Show("Provide unit price", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    notValid = True
                    DataGridView1.Rows(i).Selected = True
                    Exit For
                End If
                DataGridView1.Item("UnitVAT", i).Value = Replace(CStr(DataGridView1.Item("UnitVAT", i).Value), ",", "")
                If Not IsNumeric(DataGridView1.Item("UnitVAT", i).Value) Then
                    MessageBox.Show("Provide Unit VAT", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    notValid = True
                    DataGridView1.Rows(i).Selected = True
                    Exit For
                End If
            Next
        End If
        Return notValid
    End Function
    ''' <summary>
    ''' Runs on every change to the invoice number, so each keystroke resets the form and looks the
    ''' number up again. A number with no record leaves an empty grid, the current date and the
    ''' current user as receiver.
    ''' </summary>
    Private Sub TextBoxInvoiceNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxInvoiceNumber.TextChanged
        clearValues()
        DataGridView1.Rows.Clear()
        DateTimePickerDeliveryDate.Value = Now
        TextBoxReceivedBy.Text = UserName
        ShowExistingRecord()
    End Sub
    ''' <summary>
    ''' Zeroes the form-level amounts that VatModification and RowsRemoved build on, and blanks the
    ''' header fields that a loaded record would fill.
    ''' </summary>
    Private Sub clearValues()
        PreviousOutstandingAmount = 0
        TotalOutstandingAmount = 0
        TotalTradePrice = 0
        TotalInventorySalePrice = 0
        TotalVAT = 0
        NetInvoiceAmount = 0
        AdjustmentAmount = 0
        LessDiscountAmount = 0
        TextBoxOrderNo.Text = ""
        TextBoxGRN.Text = ""
        TextBoxRemarks.Text = ""
        TextBoxLessDiscountAmount.Text = 0
    End Sub
    Private Sub ShowExistingRecord()

        Try
            LabelSaveAs.Text = ""
            ' The left join keeps lines whose product code has no match in scm_Items, with their
            ' item columns empty. Ordering by SLNo restores the saved line order.
            SqlText = "select * from scm_DepartmentItemReceiveMaster m inner join scm_DepartmentItemReceive r on m.CHALLAN_NUMBER=r.CHALLAN_NUMBER left outer join scm_Items i on r.PRODUCT_CODE=i.ItemCode where m.CHALLAN_NUMBER=? Order by SLNo"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@ChallanNumber", TextBoxInvoiceNumber.Text)
            da.SelectCommand = cmd
            ' Fill appends to an existing table, so the table left from the previous lookup is
            ' cleared first; otherwise rows from two challans would mix.
            If ds.Tables("ExistingInvoiceRecords") IsNot Nothing Then
                ds.Tables("ExistingInvoiceRecords").Clear()
            End If
            da.Fill(ds, "ExistingInvoiceRecords")
            DataGridView1.Rows.Clear()
            If ds.Tables("ExistingInvoiceRecords").Rows.Count > 0 Then 'query final table
                LabelSaveAs.Text = "Final"
                With ds.Tables("ExistingInvoiceRecords")
                    ' Header fields are read from the first row, since every joined row repeats
                    ' the master columns.
                    TextBoxOrderNo.Text = .Rows(0).Item("ORDER_REF_NUMBER")
                    TextBoxGRN.Text = .Rows(0).Item("GRN")
                    DateTimePickerDeliveryDate.Value = .Rows(0).Item("RECEIVE_DATE")
                    TextBoxRemarks.Text = .Rows(0).Item("REMARKS")
                    TextBoxReceivedBy.Text = .Rows(0).Item("RECEIVED_BY")
                    TextBoxTotalTradePrice.Text = .Rows(0).Item("TotalTradePrice")
                    TextBoxTotalSalePrice.Text = .Rows(0).Item("TotalSalePrice")
                    TextBoxTotalVAT.Text = .Rows(0).Item("TotalVAT")
                    TextBoxLessDiscountAmount.Text = .Rows(0).Item("LessDiscountAmount")
                    Dim n As Integer = 0 'get serial number to use as index about datagridview
                    For index = 0 To ds.Tables("ExistingInvoiceRecords").Rows.Count - 1
                        DataGridView1.Rows.Add()
                        DataGridView1.Item("SN", n).Value = n + 1
                        DataGridView1.Item("ProductCode", n).Value = .Rows(index).Item("PRODUCT_CODE")
                        DataGridView1.Item("ItemThickness", n).Value = .Rows(index).Item("ItemThickness")
                        DataGridView1.Item("ItemCategory", n).Value = .Rows(index).Item("ItemCategory")
                        DataGridView1.Item("ItemGrade", n).Value = .Rows(index).Item("ItemGrade")
                        DataGridView1.Item("dgvProductName", n).Value = .Rows(index).Item("ItemName")
                        DataGridView1.Item("Qty", n).Value = .Rows(index).Item("QUANTITY")
                        DataGridView1.Item("dgvWeight", n).Value = .Rows(index).Item("WEIGHT")
                        DataGridView1.Item("dgvSize", n).Value = .Rows(index).Item("SIZE")
                        DataGridView1.Item("UnitPrice", n).Value = .Rows(index).Item("PRICE")
                        DataGridView1.Item("UnitVAT", n).Value = .Rows(index).Item("VAT")
                        DataGridView1.Item("Stock", n).Value = .Rows(index).Item("ItemStockInHand")
                        DataGridView1.Item("Batch", n).Value = .Rows(index).Item("BATCH")
                        DataGridView1.Item("ExpireDate", n).Value = .Rows(index).Item("ExpireDate")
                        n = n + 1
                    Next
                    ' The alternate VAT box is set before the alternate net amount. Its
                    ' TextChanged runs VATModified with the totals that clearValues zeroed, and
                    ' the stored net amount written on the next line then replaces that result.
                    TextBoxTotalVATModified.Text = .Rows(0).Item("TotalVATModified")
                    TextBoxNetInvoiceAmountModified.Text = .Rows(0).Item("NetInvoiceAmountModified")
                End With
            Else
                ' Reached only when the final tables have no lines for this challan. The same
                ' shape is read from the draft tables, and when those are empty too the method
                ' returns with the form still cleared and LabelSaveAs blank.
                SqlText = "select * from scm_DepartmentItemReceiveMasterDraft m inner join scm_DepartmentItemReceiveDraft r on m.CHALLAN_NUMBER=r.CHALLAN_NUMBER left outer join scm_Items i on r.PRODUCT_CODE=i.ItemCode where m.CHALLAN_NUMBER=? Order by SLNo"
                cmd = New OleDbCommand(SqlText, Conn)
                cmd.Parameters.AddWithValue("@ChallanNumber", TextBoxInvoiceNumber.Text)
                da.SelectCommand = cmd
                If ds.Tables("ExistingInvoiceRecordsDraft") IsNot Nothing Then
                    ds.Tables("ExistingInvoiceRecordsDraft").Clear()
                End If
                da.Fill(ds, "ExistingInvoiceRecordsDraft")
                With ds.Tables("ExistingInvoiceRecordsDraft")
                    If .Rows.Count = 0 Then
                        Exit Sub
                    End If
                    ' LabelSaveAs records which tables the record came from, and PrintReport
                    ' passes it to the report as ReportType.
                    LabelSaveAs.Text = "Draft"
                    TextBoxOrderNo.Text = .Rows(0).Item("ORDER_REF_NUMBER")
                    TextBoxGRN.Text = .Rows(0).Item("GRN")
                    DateTimePickerDeliveryDate.Value = .Rows(0).Item("RECEIVE_DATE")
                    TextBoxRemarks.Text = .Rows(0).Item("REMARKS")
                    TextBoxReceivedBy.Text = .Rows(0).Item("RECEIVED_BY")
                    TextBoxTotalTradePrice.Text = .Rows(0).Item("TotalTradePrice")
                    TextBoxTotalSalePrice.Text = .Rows(0).Item("TotalSalePrice")
                    TextBoxTotalVAT.Text = .Rows(0).Item("TotalVAT")
                    TextBoxLessDiscountAmount.Text = .Rows(0).Item("LessDiscountAmount")
                    Dim n As Integer = 0 'get serial number to use as index about datagridview
                    For index = 0 To ds.Tables("ExistingInvoiceRecordsDraft").Rows.Count - 1
                        DataGridView1.Rows.Add()
                        DataGridView1.Item("SN", n).Value = n + 1
                        DataGridView1.Item("ProductCode", n).Value = .Rows(index).Item("PRODUCT_CODE")
                        DataGridView1.Item("ItemThickness", n).Value = .Rows(index).Item("ItemThickness")
                        DataGridView1.Item("ItemCategory", n).Value = .Rows(index).Item("ItemCategory")
                        DataGridView1.Item("ItemGrade", n).Value = .Rows(index).Item("ItemGrade")
                        DataGridView1.Item("dgvProductName", n).Value = .Rows(index).Item("ItemName")
                        DataGridView1.Item("Qty", n).Value = .Rows(index).Item("QUANTITY")
                        DataGridView1.Item("dgvWeight", n).Value = .Rows(index).Item("WEIGHT")
                        DataGridView1.Item("dgvSize", n).Value = .Rows(index).Item("SIZE")
                        DataGridView1.Item("UnitPrice", n).Value = .Rows(index).Item("PRICE")
                        DataGridView1.Item("UnitVAT", n).Value = .Rows(index).Item("VAT")
                        DataGridView1.Item("Stock", n).Value = .Rows(index).Item("ItemStockInHand")
                        DataGridView1.Item("Batch", n).Value = .Rows(index).Item("BATCH")
                        DataGridView1.Item("ExpireDate", n).Value = .Rows(index).Item("ExpireDate")
                        n = n + 1
                    Next
                    TextBoxTotalVATModified.Text = .Rows(0).Item("TotalVATModified")
                    TextBoxNetInvoiceAmountModified.Text = .Rows(0).Item("NetInvoiceAmountModified")
                End With
            End If
        Catch ex As Exception
            ' Any failure while loading is only shown here; whatever was filled before it stays on
            ' the form.
            MessageBox.Show(ex.Message, mazedatech)
        End Try
    End Sub
    ''' <summary>
    ''' Requires a source before searching and builds a query of final receipts from that source
    ''' only. Single quotes are doubled so that a name containing an apostrophe stays inside the
    ''' string literal.
    ''' </summary>
    Private Sub ButtonInvoiceNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonInvoiceNumber.Click
        Dim SearchDialog As FormGeneralSearch = New FormGeneralSearch
        If (ComboBoxReceiveFrom.Text = "") Then
            MessageBox.Show("Select Receive From.", mazedatech)
            Exit Sub
        End If
        SearchDialog.PassQuery("select Challan_Number as [Invoice Number], ReceiveFrom, convert(varchar(30),Receive_Date,103) as [Receive Date] , TotalTradePrice, TotalVat, LessDiscountAmount, NetInvoiceAmount, Entry_On from scm_DepartmentItemReceiveMaster Where ReceiveFrom='" + ComboBoxReceiveFrom.Text.Replace("'", "''") + "'")
    End Sub
    ''' <summary>
    ''' Recomputes the totals from the remaining real rows after a removal and renumbers SN so the
    ''' serials stay contiguous. Unlike VatModification, it sums the stored cell values without
    ''' recalculating line prices or VAT, and it reuses the last LessDiscountAmount.
    ''' </summary>
    Private Sub DataGridView1_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs)
        Try
            TotalTradePrice = 0
            TotalInventorySalePrice = 0
            TotalVAT = 0
            Dim i As Integer
            With DataGridView1
                Try
                    For i = 0 To .Rows.Count - 2
                        .Item("SN", i).Value = i + 1
                        ' Val reads a blank or non-numeric cell as 0, so such a line adds nothing
                        ' to the sums.
                        TotalTradePrice = TotalTradePrice + Val(.Item("TotalPrice", i).Value)
                        TotalInventorySalePrice = TotalInventorySalePrice + Val(.Item("TotalSalePrice", i).Value)
                        TotalVAT = TotalVAT + Val(.Item("UnitVAT", i).Value)
                    Next i
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
            ' Example: trade 1000, VAT 150 and discount 50 give a net of 1100. With 200 previously
            ' outstanding and no adjustment, the outstanding total is 1300.
            NetInvoiceAmount = TotalTradePrice + TotalVAT - LessDiscountAmount
            TotalOutstandingAmount = PreviousOutstandingAmount + NetInvoiceAmount - AdjustmentAmount
            showCurrentState()
        Catch ex As Exception
            MessageBox.Show(ex.Message, mazedatech)
        End Try
    End Sub

    ''' <summary>
    ''' This box and the net amount box both feed the same recomputation, so the alternate net
    ''' amount follows either change, including changes made by code.
    ''' </summary>
    Private Sub TextBoxTotalVATModified_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxTotalVATModified.TextChanged
        VATModified()
    End Sub
    Private Sub VATModified()
        ' Swaps the computed VAT for the typed alternate VAT. With a net of 1150 that includes 150
        ' VAT, typing 120 gives 1,120.00, and the N2 format adds the group separator.
        TextBoxNetInvoiceAmountModified.Text = (NetInvoiceAmount - TotalVAT + Val(TextBoxTotalVATModified.Text)).ToString("N2")
    End Sub
    Private Sub TextBoxNetInvoiceAmount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxNetInvoiceAmount.TextChanged
        VATModified()
    End Sub

    ''' <summary>
    ''' The four alternate VAT and net amount controls are shown or hidden together with the check
    ''' box. Hiding them does not clear their values.
    ''' </summary>
    Private Sub CheckBoxAlternateVat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxAlternateVat.CheckedChanged
        LabelAlternateVAT.Visible = CheckBoxAlternateVat.Checked
        LabelAlternateNetAmount.Visible = CheckBoxAlternateVat.Checked
        TextBoxTotalVATModified.Visible = CheckBoxAlternateVat.Checked
        TextBoxNetInvoiceAmountModified.Visible = CheckBoxAlternateVat.Checked
    End Sub

    Private Sub ButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrintPreview.Click
        PrintReport()
    End Sub
    Private Sub PrintReport()
        ' Nothing is printed when the grid has no rows besides the new-entry row.
        If DataGridView1.Rows.Count <= 1 Then Exit Sub
        ' The date range and flags are fixed, so the challan number is the only value that selects
        ' rows. The final report name is tried first.
        SqlText = "Exec scm_spReports @ReportName='scmDepartmentItemReceive', @DateFrom='1/1/2000', @DateTo='1/1/2030', @Administrator=1, @EntryBy='', @InvoiceNo=?, @ID='', @ReceiptNumber='', @ReceiveFromType='IC', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
        Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@InvoiceNo", TextBoxInvoiceNumber.Text)
            da.SelectCommand = cmd
            ' Constraints on the shared dataset are switched off so that a result breaking a key
            ' or rule already defined there does not stop the fill.
            ds.EnforceConstraints = False
            If ds.Tables("StockInReport") IsNot Nothing Then
                ds.Tables("StockInReport").Clear()
            End If
            da.Fill(ds, "StockInReport")
            If ds.Tables("StockInReport").Rows.Count = 0 Then 'if final table is empty then check the draft table
                SqlText = "Exec scm_spReports @ReportName='scmDepartmentItemReceiveDraft', @DateFrom='1/1/2000', @DateTo='1/1/2030', @Administrator=1, @EntryBy='', @InvoiceNo=?, @ID='', @ReceiptNumber='', @ReceiveFromType='IC', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
                cmd = New OleDbCommand(SqlText, Conn)
                cmd.Parameters.AddWithValue("@InvoiceNo", TextBoxInvoiceNumber.Text)
                da.SelectCommand = cmd
                ds.EnforceConstraints = False
                If ds.Tables("StockInReport") IsNot Nothing Then
                    ds.Tables("StockInReport").Clear()
                End If
                da.Fill(ds, "StockInReport")
            End If
        Catch ex As OleDb.OleDbException
            ' Only OleDb errors are caught here; they restore the cursor and abandon printing.
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Try
            Dim rptDoc As ReportDocument
            rptDoc = New ReportDocument()
            ' The report file is loaded from the Reports folder under ResourcePath. Its ReportType
            ' parameter gets Final or Draft from the last lookup, and Warehouse comes from the
            ' Receive At box.
            rptDoc.Load(ResourcePath & "\Reports\CrystalReport_scm_DepartmentItemReceive.rpt")
            rptDoc.SetDataSource(ds.Tables("StockInReport"))
            rptDoc.SetParameterValue("ReportType", LabelSaveAs.Text)
            rptDoc.SetParameterValue("Warehouse", TextBoxReceiveAt.Text)
            Dim fReportViewer As Report
            fReportViewer = New Report()
            fReportViewer.CrystalReportViewer1.ReportSource = rptDoc
            fReportViewer.WindowState = FormWindowState.Maximized
            ' The viewer opens maximized as a child of this form's MDI parent and is shown
            ' modelessly.
            fReportViewer.MdiParent = Me.MdiParent
            fReportViewer.Show()
            ds.Tables("StockInReport").Clear()
        Catch ex As System.Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Reached both after success and after a reporting error, since only the data step exits
        ' early.
        Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Checks the source first, then the invoice number, moving focus to the first missing one
    ''' before showing its message.
    ''' </summary>
    Private Sub DataGridView1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        If ComboBoxReceiveFrom.Text = "" Then
            ComboBoxReceiveFrom.Focus()
            MessageBox.Show("Provide Receive From.")
            Exit Sub
        End If
        If TextBoxInvoiceNumber.Text = "" Then
            TextBoxInvoiceNumber.Focus()
            MessageBox.Show("Provide Invoice Number.")
            Exit Sub
        End If
    End Sub

    Private Sub ComboBoxInvoiceType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxInvoiceType.SelectedIndexChanged
        ' The due date applies only to Credit invoices. Any other type hides it and leaves its
        ' value as it was.
        If ComboBoxInvoiceType.Text = "Credit" Then
            LabelDueDate.Visible = True
            DateTimePickerDueDate.Visible = True
        Else
            LabelDueDate.Visible = False
            DateTimePickerDueDate.Visible = False
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub ComboBoxProductName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxProductName.SelectedIndexChanged
    End Sub

    Private Sub DataGridView1_RowEnter(sender As Object, e As DataGridViewCellEventArgs)
        ' Numbers the entered row from its index, so the new-entry row also gets the next serial
        ' while the user is on it.
        DataGridView1.Item("SN", e.RowIndex).Value = e.RowIndex + 1
    End Sub
    ''' <summary>
    ''' Works out each line and the invoice totals from the grid: net trade price = quantity ×
    ''' unit price, sale total = quantity × unit sale price, and the line VAT from its percent
    ''' (the form's VAT percent when Auto VAT is ticked, else the item's own; a line with neither
    ''' keeps the VAT typed in). The sums and the discount go into the form-level amounts that
    ''' the save uses, and the totals are shown.
    ''' </summary>
    Private Sub VatModification()
        TotalTradePrice = 0 : TotalVAT = 0 : TotalInventorySalePrice = 0
        With DataGridView1
            For i As Integer = 0 To .Rows.Count - 1
                If .Rows(i).IsNewRow Then Continue For
                ' Example: quantity 10 at 25 gives a trade total of 250, and at 15 percent VAT the
                ' line VAT is 37.50. Val stops at the first comma, so a cell holding 1,250 counts
                ' as 1 here.
                .Item("TotalPrice", i).Value = Val(.Item("Qty", i).Value) * Val(.Item("UnitPrice", i).Value)
                .Item("TotalSalePrice", i).Value = Val(.Item("Qty", i).Value) * Val(.Item("UnitSalePrice", i).Value)
                If CheckBoxAutoVatP.Checked Then .Item("UnitVATP", i).Value = Val(TextBoxVATPercent.Text)
                ' A zero or blank percent leaves the line's typed VAT untouched. Rounding to two
                ' places happens on each line, before summing.
                If Val(.Item("UnitVATP", i).Value) > 0 Then .Item("UnitVAT", i).Value = Math.Round(.Item("TotalPrice", i).Value * Val(.Item("UnitVATP", i).Value) / 100, 2)
                TotalTradePrice += .Item("TotalPrice", i).Value
                TotalVAT += Val(.Item("UnitVAT", i).Value)
                TotalInventorySalePrice += .Item("TotalSalePrice", i).Value
            Next
        End With
        ' Commas are removed because Val stops at the first one; a discount of 1,500 would
        ' otherwise read as 1.
        LessDiscountAmount = Val(TextBoxLessDiscountAmount.Text.Replace(",", ""))
        NetInvoiceAmount = TotalTradePrice + TotalVAT - LessDiscountAmount
        TotalOutstandingAmount = PreviousOutstandingAmount + NetInvoiceAmount - AdjustmentAmount
        showCurrentState()
    End Sub
    ''' <summary>
    ''' Shows the totals, whole numbers when Rounding is ticked, as scm_ItemReceive does.
    ''' </summary>
    Private Sub showCurrentState()
        ' Example: 1234.567 shows as 1235 with Rounding ticked and as 1234.57 without. Math.Round
        ' rounds halves to even, so 2.5 shows as 2. The sale price and plain VAT boxes are shown
        ' unrounded.
        Dim Digits As Integer = If(CheckBoxRounding.Checked, 0, 2)
        TextBoxTotalTradePrice.Text = Math.Round(TotalTradePrice, Digits)
        TextBoxTotalSalePrice.Text = TotalInventorySalePrice
        TextBoxTotalVAT.Text = TotalVAT
        ' Writing the alternate VAT and net amount boxes fires their TextChanged handlers, so
        ' VATModified recalculates the alternate net amount from the new totals. Any alternate VAT
        ' the user typed is replaced each time the totals are shown.
        TextBoxTotalVATModified.Text = Math.Round(TotalVAT, Digits)
        TextBoxNetInvoiceAmount.Text = Math.Round(NetInvoiceAmount, Digits)
    End Sub

End Class
