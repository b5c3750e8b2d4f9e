' Supports the lot-wise sales form: it shows the clicked row's details, lets the user enter
' discounts, VAT and charges either as a percent or as an amount, cancels pending product returns,
' checks and prints challans, and loads the chosen customer. Clicking a label switches its
' adjustment between percent entry and amount entry by enabling one text box and disabling its
' partner. The TextChanged handlers then fill the disabled box from the enabled one, using
' TextBoxTotalAmount. The handlers share form-level state (calculatedamount, SqlText, cmd, Conn,
' da, dsSales), and each one overwrites it before using it.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class SalesLotWise
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ignores header clicks (row -1). Otherwise it copies the clicked row's six quantity/price
    ''' pairs into labels. Val turns a blank or non-numeric cell into 0, so a blank ProductPrice3
    ''' shows as "0.00".
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If e.RowIndex = -1 Then Exit Sub
        If e.ColumnIndex <> -1 Then
            GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(e.ColumnIndex).HeaderText
            ' col keeps the clicked column index for searching, and the search box caption names
            ' that column.
            col = e.ColumnIndex
            LabelProductQuantity1.Text = Val(DataGridView1.Item("ProductQuantity1", e.RowIndex).Value)
            LabelProductPrice1.Text = Val(DataGridView1.Item("ProductPrice1", e.RowIndex).Value).ToString("N2")

            LabelProductQuantity2.Text = Val(DataGridView1.Item("ProductQuantity2", e.RowIndex).Value)
            LabelProductPrice2.Text = Val(DataGridView1.Item("ProductPrice2", e.RowIndex).Value).ToString("N2")

            LabelProductQuantity3.Text = Val(DataGridView1.Item("ProductQuantity3", e.RowIndex).Value)
            LabelProductPrice3.Text = Val(DataGridView1.Item("ProductPrice3", e.RowIndex).Value).ToString("N2")

            LabelProductQuantity4.Text = Val(DataGridView1.Item("ProductQuantity4", e.RowIndex).Value)
            LabelProductPrice4.Text = Val(DataGridView1.Item("ProductPrice4", e.RowIndex).Value).ToString("N2")

            LabelProductQuantity5.Text = Val(DataGridView1.Item("ProductQuantity5", e.RowIndex).Value)
            LabelProductPrice5.Text = Val(DataGridView1.Item("ProductPrice5", e.RowIndex).Value).ToString("N2")

            LabelProductQuantity6.Text = Val(DataGridView1.Item("ProductQuantity6", e.RowIndex).Value)
            LabelProductPrice6.Text = Val(DataGridView1.Item("ProductPrice6", e.RowIndex).Value).ToString("N2")
        End If
        With DataGridView1
            ' AMOUNT stays editable only when the current row's PRODICTREDLEVEL is "1". Any other
            ' value makes the cell read-only.
            .Item("AMOUNT", .CurrentRow.Index).ReadOnly = IIf(.Item("PRODICTREDLEVEL", .CurrentRow.Index).Value = "1", False, True)
        End With
    End Sub
    Private Sub TextBoxCustomerDiscountAmount_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBoxCustomerDiscountAmount.MouseClick
        TextBoxCustomerDiscountAmount.SelectAll()
    End Sub
    ''' <summary>
    ''' Copies the amount to the display box and recomputes totals through salescalculatetotal, then
    ''' derives the percent. For example, a discount of 50 on a total of 400 gives 50*100/400 =
    ''' 12.5, shown as "12.50".
    ''' </summary>
    Private Sub TextBoxCustomerDiscountAmount_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCustomerDiscountAmount.TextChanged
        TextBoxCustomerDiscountDisplay.Text = TextBoxCustomerDiscountAmount.Text
        salescalculatetotal()
        ' Non-numeric or empty text is reset to "0". That assignment raises TextChanged again, so
        ' this handler runs once more with a numeric value.
        If Not IsNumeric(TextBoxCustomerDiscountAmount.Text) Then
            calculatedamount = 0
            TextBoxCustomerDiscountAmount.Text = "0"
        ElseIf IsNumeric(TextBoxTotalAmount.Text) AndAlso CDbl(TextBoxTotalAmount.Text) = 0 Then
            calculatedamount = 0
        Else
            calculatedamount = IIf(Not IsNumeric(TextBoxCustomerDiscountAmount.Text), 0, CDbl(TextBoxCustomerDiscountAmount.Text) * 100) / IIf(Not IsNumeric(TextBoxTotalAmount.Text), 1, TextBoxTotalAmount.Text)
        End If
        ' The percent is written only in amount mode (percent box disabled). In percent mode the
        ' percent box is the source, so the Enabled checks stop the two boxes from feeding each
        ' other.
        If TextBoxCustomerDiscountPercent.Enabled = False Then TextBoxCustomerDiscountPercent.Text = calculatedamount.ToString("N2")
    End Sub
    ''' <summary>
    ''' Toggles VAT entry: a label ending in "%" means the percent box is enabled, otherwise the
    ''' total box is enabled. The last two label texts follow the same pair pattern. Any other text
    ''' leaves both boxes unchanged.
    ''' </summary>
    Private Sub LabelVAT_Click(sender As Object, e As EventArgs) Handles LabelVAT.Click
        If LabelVAT.Text = "(+) VAT/GST/TAX%" Then
            LabelVAT.Text = "(+) VAT/GST/TAX"
            TextBoxVATPercent.Enabled = False
            TextBoxTotalVAT.Enabled = True
        ElseIf LabelVAT.Text = "(+) VAT/GST/TAX" Then
            LabelVAT.Text = "(+) VAT/GST/TAX%"
            TextBoxVATPercent.Enabled = True
            TextBoxTotalVAT.Enabled = False
        ElseIf LabelVAT.Text = "(+) ভ্যাট %" Then
            LabelVAT.Text = "(+) ভ্যাট"
            TextBoxVATPercent.Enabled = False
            TextBoxTotalVAT.Enabled = True
        ElseIf LabelVAT.Text = "(+) ভ্যাট" Then
            LabelVAT.Text = "(+) ভ্যাট %"
            TextBoxVATPercent.Enabled = True
            TextBoxTotalVAT.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Same percent/amount toggle for charges, driven by the exact label text.
    ''' </summary>
    Private Sub LabelCharges_Click(sender As Object, e As EventArgs) Handles LabelCharges.Click
        If LabelCharges.Text = "(+) Charges (any)%" Then
            LabelCharges.Text = "(+) Charges (any)"
            TextBoxServiceChargePercent.Enabled = False
            TextBoxTotalServiceCharge.Enabled = True
        ElseIf LabelCharges.Text = "(+) Charges (any)" Then
            LabelCharges.Text = "(+) Charges (any)%"
            TextBoxServiceChargePercent.Enabled = True
            TextBoxTotalServiceCharge.Enabled = False
        ElseIf LabelCharges.Text = "(+) চার্জ %" Then
            LabelCharges.Text = "(+) চার্জ"
            TextBoxServiceChargePercent.Enabled = False
            TextBoxTotalServiceCharge.Enabled = True
        ElseIf LabelCharges.Text = "(+) চার্জ" Then
            LabelCharges.Text = "(+) চার্জ %"
            TextBoxServiceChargePercent.Enabled = True
            TextBoxTotalServiceCharge.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Discount amount = total * percent * 0.01, so a total of 400 at 5% gives 20.00. Non-numeric
    ''' inputs count as 0, and the result is written only when the amount box is disabled.
    ''' </summary>
    Private Sub TextBoxDiscountPercent_TextChanged(sender As Object, e As EventArgs) Handles TextBoxDiscountPercent.TextChanged
        calculatedamount = IIf(Not IsNumeric(TextBoxTotalAmount.Text), 0, TextBoxTotalAmount.Text) * IIf(Not IsNumeric(TextBoxDiscountPercent.Text), 0, TextBoxDiscountPercent.Text) * 0.01
        If TextBoxTotalDiscount.Enabled = False Then TextBoxTotalDiscount.Text = calculatedamount.ToString("N2")
    End Sub
    ''' <summary>
    ''' Same formula for the customer discount. Writing the amount box raises its TextChanged, which
    ''' recomputes totals; that handler skips its percent write here because the percent box is
    ''' enabled.
    ''' </summary>
    Private Sub TextBoxCustomerDiscountPercent_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCustomerDiscountPercent.TextChanged
        calculatedamount = IIf(Not IsNumeric(TextBoxTotalAmount.Text), 0, TextBoxTotalAmount.Text) * IIf(Not IsNumeric(TextBoxCustomerDiscountPercent.Text), 0, TextBoxCustomerDiscountPercent.Text) * 0.01
        If TextBoxCustomerDiscountAmount.Enabled = False Then TextBoxCustomerDiscountAmount.Text = calculatedamount.ToString("N2")
    End Sub
    ''' <summary>
    ''' Toggles general discount entry between percent and amount by exact label text.
    ''' </summary>
    Private Sub LabelDiscount_Click(sender As Object, e As EventArgs) Handles LabelDiscount.Click
        If LabelDiscount.Text = "(-) Discount%" Then
            LabelDiscount.Text = "(-) Discount"
            TextBoxDiscountPercent.Enabled = False
            TextBoxTotalDiscount.Enabled = True
        ElseIf LabelDiscount.Text = "(-) Discount" Then
            LabelDiscount.Text = "(-) Discount%"
            TextBoxDiscountPercent.Enabled = True
            TextBoxTotalDiscount.Enabled = False
        ElseIf LabelDiscount.Text = "(-) ছাড় %" Then
            LabelDiscount.Text = "(-) ছাড়"
            TextBoxDiscountPercent.Enabled = False
            TextBoxTotalDiscount.Enabled = True
        ElseIf LabelDiscount.Text = "(-) ছাড়" Then
            LabelDiscount.Text = "(-) ছাড় %"
            TextBoxDiscountPercent.Enabled = True
            TextBoxTotalDiscount.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Toggles customer discount entry between percent and amount by exact label text.
    ''' </summary>
    Private Sub LabelCustomerDiscount_Click(sender As Object, e As EventArgs) Handles LabelCustomerDiscount.Click
        If LabelCustomerDiscount.Text = "(-) Customer Disc.%" Then
            LabelCustomerDiscount.Text = "(-) Customer Disc."
            TextBoxCustomerDiscountPercent.Enabled = False
            TextBoxCustomerDiscountAmount.Enabled = True
        ElseIf LabelCustomerDiscount.Text = "(-) Customer Disc." Then
            LabelCustomerDiscount.Text = "(-) Customer Disc.%"
            TextBoxCustomerDiscountPercent.Enabled = True
            TextBoxCustomerDiscountAmount.Enabled = False
        ElseIf LabelCustomerDiscount.Text = "(-) ক্রেতা ছাড় %" Then
            LabelCustomerDiscount.Text = "(-) ক্রেতা ছাড়"
            TextBoxCustomerDiscountPercent.Enabled = False
            TextBoxCustomerDiscountAmount.Enabled = True
        ElseIf LabelCustomerDiscount.Text = "(-) ক্রেতা ছাড়" Then
            LabelCustomerDiscount.Text = "(-) ক্রেতা ছাড় %"
            TextBoxCustomerDiscountPercent.Enabled = True
            TextBoxCustomerDiscountAmount.Enabled = False
        End If
    End Sub
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
    End Sub
    Private Sub DataGridView2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
    End Sub
    ''' <summary>
    ''' Deletes the first NumberOfProductReturned pending return rows. Each row is matched on five
    ''' values taken from the parallel Return* arrays at the same index and passed as strings. The
    ''' counters and return box are cleared afterwards.
    ''' </summary>
    Private Sub ButtonCancelReturn_Click(sender As Object, e As EventArgs) Handles ButtonCancelReturn.Click
        Try
            ' One connection serves the whole loop. If a delete throws, the loop stops, the catch
            ' closes the connection, and the counters keep their values.
            Conn.Open()
            For index = 0 To NumberOfProductReturned - 1
                ' OleDb binds ? placeholders by position, not by name, so the AddWithValue calls
                ' must stay in the same order as the WHERE conditions.
                SqlText = "DELETE FROM STOCK_IN_PRODUCT_RETURN WHERE [PRODUCT_CODE]=? AND SALE_DATE = ? AND RETURN_DATE=? AND SALE_PRICE = ? AND ENTRY_ON =?"
                cmd = New OleDbCommand(SqlText, Conn)
                cmd.Parameters.AddWithValue("@PRODUCT_CODE", CStr(ReturnProductName(index)))
                cmd.Parameters.AddWithValue("@SALE_DATE", CStr(ReturnProductSaleDate(index)))
                cmd.Parameters.AddWithValue("@RETURN_DATE", CStr(ReturnProductReturnDate(index)))
                cmd.Parameters.AddWithValue("@SALE_PRICE", CStr(ReturnProductPrice(index)))
                cmd.Parameters.AddWithValue("@ENTRY_ON", CStr(ReturnProductEntryOn(index)))
                cmdresults = cmd.ExecuteNonQuery()
            Next
            Conn.Close()
            NumberOfProductReturned = 0
            TotalReturnAmount = 0
            TextBoxReturnAmount.Text = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Returns True when the challan number cannot be used: it is blank, it already exists as a
    ''' SALES bill number, or the check itself throws. Each case shows a message; the first two also
    ''' focus the box.
    ''' </summary>
    Private Function NotValidChallan() As Boolean
        Try
            If Trim(TextBoxChallanNumber.Text) = "" Then
                MessageBox.Show("Provide challan number", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                TextBoxChallanNumber.Focus()
                Return True
            End If
            ' The batch returns a single "mark" column, 1 when the bill exists and 0 otherwise.
            ' Single quotes are doubled so a typed quote stays inside the literal.
            SqlText = "if exists (SELECT BILL_NUMBER as BILL_NUMBER FROM SALES WHERE bill_number='" & Replace(Trim(TextBoxChallanNumber.Text), "'", "''") & "') select 1 as mark else select 0 as mark"
            Dim sCheck As String = GetSingleData("Sales", "mark", SqlText)
            ' sCheck is a string; VB converts it implicitly for the comparison with 1.
            If sCheck = 1 Then
                MessageBox.Show("This challan number has already been entered, please provide another challan number", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                TextBoxChallanNumber.Focus()
                Return True
            End If
            Return False
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            Return True
        End Try
    End Function
    ''' <summary>
    ''' Runs SalesBill with the sale time and invoice number, fills the SalesInvoice table and binds
    ''' it to the challan report. The viewer opens only when Print Challan is checked; the report
    ''' still receives its data and the PadPrint value either way.
    ''' </summary>
    Private Sub printChallan(SalesDateTime As String, InvNumber As String)
        SqlText = "exec SalesBill '" & Replace(SalesDateTime, "'", "''") & "'," & InvNumber
        ' LastInvoice keeps the exact command text that was run.
        LastInvoice = SqlText
        Cursor = Cursors.WaitCursor
        Try
            Dim cmd As OleDbCommand = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' Constraints are turned off and the table is cleared, so each fill holds only this
            ' invoice's rows and nothing from an earlier fill.
            dsSales.EnforceConstraints = False
            If dsSales.Tables("SalesInvoice") IsNot Nothing Then dsSales.Tables("SalesInvoice").Clear()
            da.Fill(dsSales, "SalesInvoice")
        Catch ex As OleDbException
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Try
            oRptChallan.SetDataSource(dsSales.Tables("SalesInvoice"))
            ' PadPrint passes the checkbox state into the report as a Boolean parameter.
            oRptChallan.SetParameterValue("PadPrint", CheckBoxPadPrint.Checked)
            If CheckBoxPrintChallan.Checked Then
                Dim frm = New Report
                frm.CrystalReportViewer1.ReportSource = oRptChallan
                frm.WindowState = FormWindowState.Maximized
                ' The viewer opens as a child of this form's MDI parent, maximized.
                frm.MdiParent = MdiParent
                frm.Show()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' The challan number box can be edited only while challan printing is checked.
    ''' </summary>
    Private Sub CheckBoxPrintChallan_Click(sender As Object, e As EventArgs) Handles CheckBoxPrintChallan.Click
        If CheckBoxPrintChallan.Checked Then
            TextBoxChallanNumber.Enabled = True
        Else
            TextBoxChallanNumber.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Clears the track number. Index 0 means no customer is chosen, so it falls back to a fixed
    ''' customer code; otherwise it loads that customer's details.
    ''' </summary>
    Private Sub ComboBoxCustomer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCustomer.SelectedIndexChanged
        TextBoxTrackNumber.Text = ""
        If ComboBoxCustomer.SelectedIndex > 0 Then
            ' Matches on name, a space, then code, so the combo text must use exactly that form.
            ' The address is three fields joined with spaces.
            SqlText = "select  CUSTOMER_CODE, CUSTOMER_NAME, CUSTOMER_ADDRESS_1 + ' ' + CUSTOMER_ADDRESS_2 + ' ' + CUSTOMER_ADDRESS_CITY as CUSTOMER_ADDRESS from customer where CUSTOMER_NAME + ' ' + CUSTOMER_CODE =?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@CUSTOMER", ComboBoxCustomer.Text)
            da.SelectCommand = cmd
            If dsSales.Tables("SelectedCustomer") IsNot Nothing Then dsSales.Tables("SelectedCustomer").Clear()
            da.Fill(dsSales, "SelectedCustomer")
            ' Takes the first matching row for the code, name and address.
            CustomerId = dsSales.Tables("SelectedCustomer").Rows(0).Item("CUSTOMER_CODE")
            TextBoxCustomerName.Text = dsSales.Tables("SelectedCustomer").Rows(0).Item("CUSTOMER_NAME")
            TextBoxCustomerAddress.Text = dsSales.Tables("SelectedCustomer").Rows(0).Item("CUSTOMER_ADDRESS")
        Else
            CustomerId = "1100001"
        End If
    End Sub
End Class
