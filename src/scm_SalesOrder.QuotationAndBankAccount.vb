' Fills a sales order form from a stored quotation and from bank account records, and keeps the
' item grid's serial-number column current. Quotation loading joins header and item rows by
' quotation number, copies header values into the text boxes, and adds grid rows for items. The
' two bank combo boxes are chained: choosing a bank reloads its active account numbers, and
' choosing an account fills the branch, SWIFT code and address. Every query reuses the shared
' SqlText, cmd, da and ds, and both bank handlers do nothing while DisplayStatus is 0.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class scm_SalesOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each joined row repeats the quotation header, so header values come from row 0 only. A
    ''' quotation with no items gives no joined rows, which leaves the grid empty and the text boxes
    ''' untouched.
    ''' </summary>
    Private Sub ShowQuotationRecords(ByVal QuotationNumber As String)
        Try
            SqlText = "select * from [scm_Quotation] inner join [scm_QuotationItems] on [scm_Quotation].[QuotationNumber]=[scm_QuotationItems].[QuotationNumber] Where [scm_Quotation].[QuotationNumber]=?"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            ' A Nothing quotation number is passed as an empty string; OleDb binds "?"
            ' placeholders by position, not by name.
            cmd.Parameters.AddWithValue("?", If(QuotationNumber, ""))
            da.SelectCommand = cmd
            ' Constraint checking is switched off on the whole shared dataset here and stays off
            ' after this method returns.
            ds.EnforceConstraints = False
            ' Clearing before Fill stops rows from an earlier quotation piling up in the reused
            ' table.
            If ds.Tables("ExitsingRecords") IsNot Nothing Then ds.Tables("ExitsingRecords").Clear()
            da.Fill(ds, "ExitsingRecords")

            DataGridView1.Rows.Clear()
            If ds.Tables("ExitsingRecords").Rows.Count > 0 Then
                With ds.Tables("ExitsingRecords")
                    ' A DBNull in any header column raises an exception that the Catch reports,
                    ' and the fields after it keep their old text.
                    TextBoxSalesOrderTo.Text = .Rows(0)("QuotationTo")
                    TextBoxSalesOrderToContactPerson.Text = .Rows(0)("QuotationToContactPerson")
                    TextBoxSalesOrderToContactNo.Text = .Rows(0)("QuotationToContactNo")
                    TextBoxSalesOrderToEmail.Text = .Rows(0)("QuotationToEmail")
                    TextBoxSalesOrderToAddress.Text = .Rows(0)("QuotationToAddress")
                    DateTimePickerSalesOrderDate.Value = .Rows(0)("QuotationDate")
                    TextBoxSalesOrderNote.Text = .Rows(0)("QuotationNote")
                    TextBoxVat.Text = .Rows(0)("QuotationVAT")
                    TextBoxTax.Text = .Rows(0)("QuotationTax")
                    TextBoxOtherCost.Text = .Rows(0)("QuotationOtherCost")
                    TextBoxDiscount.Text = .Rows(0)("QuotationDiscount")
                    TextBoxTotalAmount.Text = .Rows(0)("QuotationSubTotal")

                    TextBoxTotal.Text = .Rows(0)("QuotationTotalCost")
                    TextBoxNetPayable.Text = .Rows(0)("QuotationNetPayable")


                    ' n counts added grid rows apart from i because item rows with an empty
                    ' product name are skipped; items A, "", B give grid rows 0 and 1.
                    Dim n = 0
                    For i = 0 To ds.Tables("ExitsingRecords").Rows.Count - 1
                        If .Rows(i)("ProductName") <> "" Then
                            DataGridView1.Rows.Add()
                            DataGridView1("dgvProductName", n).Value = .Rows(i)("ProductName")
                            DataGridView1("StyleNo", n).Value = .Rows(i)("StyleNo")
                            DataGridView1("StockQuantity", n).Value = .Rows(i)("StockQuantity")
                            DataGridView1("Qty", n).Value = .Rows(i)("OrderQuantity")
                            DataGridView1("InventoryDetails", n).Value = .Rows(i)("InventoryDetails")
                            DataGridView1("Unit", n).Value = .Rows(i)("Unit")
                            DataGridView1("AMOUNT", n).Value = .Rows(i)("Rate")
                            DataGridView1("Total", n).Value = .Rows(i)("Total")
                            DataGridView1("Remarks", n).Value = .Rows(i)("Remarks")
                            ' The PO number starts empty and both delivery dates start as today,
                            ' since the quotation supplies neither.
                            DataGridView1("POOrderNo", n).Value = ""
                            DataGridView1("BuyerProposedDeliveryDate", n).Value = Now.Date
                            DataGridView1("FactoryProposedDeliveryDate", n).Value = Now.Date
                            n = n + 1
                        End If
                    Next
                End With
            End If
        Catch ex As Exception
            ' Any query or copy failure ends in this message box, and the method returns normally.
            MessageBox.Show(ex.Message, mazedatech)
        End Try
    End Sub

    Private Sub ComboBoxBankName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxBankName.SelectedIndexChanged
        If DisplayStatus = 0 Then Exit Sub

        ' The union adds a blank entry so the account combo can show no selection; only active
        ' accounts for the chosen bank are listed.
        SqlText = "select '' as AccountNumber Union select AccountNumber from BankAccounts Where BankName=? and Active=1"

        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("?", ComboBoxBankName.Text)
        da.SelectCommand = cmd
        If ds.Tables("AccountNumber") IsNot Nothing Then ds.Tables("AccountNumber").Clear()
        da.Fill(ds, "AccountNumber")
        PopulateComboV2(ComboBoxBankACNo, ds.Tables("AccountNumber"), "AccountNumber", "AccountNumber")
    End Sub

    Private Sub ComboBoxBankACNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxBankACNo.SelectedIndexChanged
        If DisplayStatus = 0 Then Exit Sub

        ' Only one matching account is used. No match, as for the blank entry, clears the three
        ' detail boxes, and ToString turns DBNull into empty text.
        SqlText = "select top 1 [AccountNumber],[AccountType],[BankName],[Details],[BankCode],[Branch],[Address],[SwiftCode],[Active] from BankAccounts Where BankName=? and AccountNumber=?"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("?", ComboBoxBankName.Text)
        cmd.Parameters.AddWithValue("?", ComboBoxBankACNo.Text)
        da.SelectCommand = cmd
        If ds.Tables("AccountDetails") IsNot Nothing Then ds.Tables("AccountDetails").Clear()
        da.Fill(ds, "AccountDetails")

        If ds.Tables("AccountDetails").Rows.Count > 0 Then
            TextBoxBankBranch.Text = ds.Tables("AccountDetails").Rows(0)("Branch").ToString()
            TextBoxBankSwiftCode.Text = ds.Tables("AccountDetails").Rows(0)("SwiftCode").ToString()
            TextBoxBankAddress.Text = ds.Tables("AccountDetails").Rows(0)("Address").ToString()
        Else
            TextBoxBankBranch.Text = ""
            TextBoxBankSwiftCode.Text = ""
            TextBoxBankAddress.Text = ""
        End If
    End Sub

    Private Sub ComboBoxStyleNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxStyleNo.SelectedIndexChanged

    End Sub

    Private Sub DataGridView1_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        ' Rows.Count - 2 leaves the last grid row unnumbered; with 4 rows, rows 0 to 2 get 1 to 3.
        SetGridSN(DataGridView1, "SN", DataGridView1.Rows.Count - 2)
    End Sub

    Private Sub DataGridView1_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles DataGridView1.RowsAdded
        SetGridSN(DataGridView1, "SN", DataGridView1.Rows.Count - 2)
    End Sub

    ''' <summary>
    ''' Numbers the grid's rows 0 to LastRow from 1 in column ColumnName.
    ''' </summary>
    Private Sub SetGridSN(ByVal dgv As DataGridView, ByVal ColumnName As String, ByVal LastRow As Integer)
        ' A negative LastRow, from a grid of zero or one row, means the loop does not run.
        For i As Integer = 0 To LastRow
            dgv.Item(ColumnName, i).Value = i + 1
        Next
    End Sub
End Class
