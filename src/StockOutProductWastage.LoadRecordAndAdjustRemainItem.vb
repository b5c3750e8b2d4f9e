Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class StockOutProductWastage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The supplier combo shows party names with party codes as values; the text is then blanked so
    ''' no supplier starts selected.
    ''' </summary>
    Private Sub StockOutProductWastage_Load(sender As Object, e As EventArgs) Handles Me.Load
        WindowState = FormWindowState.Maximized
        da.SelectCommand = New OleDbCommand("SELECT PARTY_CODE, PARTY_NAME FROM PARTY", Conn)
        ' The "Supplier" table is emptied before Fill, so loading again does not append the
        ' parties twice.
        If ds.Tables("Supplier") IsNot Nothing Then ds.Tables("Supplier").Clear()
        da.Fill(ds, "Supplier")
        PopulateComboV2(ComboBoxSupplier, ds.Tables("Supplier"), "PARTY_NAME", "PARTY_CODE")
        ComboBoxSupplier.Text = ""
    End Sub

    ''' <summary>The supplier's invoices, to pick the one whose remaining items are looked at.</summary>
    Private Sub ButtonInvoiceNumber_Click(sender As Object, e As EventArgs) Handles ButtonInvoiceNumber.Click
        If ComboBoxSupplier.Text = "" Then
            MessageBox.Show("Select supplier.", belnelor)
            Exit Sub
        End If
        Dim search As New FormGeneralSearch
        search.Text = "Invoice_List_" & Now.ToString
        ' The one ? takes the supplier name from the combo. Receive_Date is formatted with style
        ' 103, which gives day/month/year.
        search.PassQuery("select Challan_Number as [Invoice Number], (select PARTY_NAME from Party where Party.PARTY_CODE=STOCK_IN_PRODUCT_RECEIVE_MASTER.Supplier) as [Supplier Name], convert(varchar(30),Receive_Date,103) as [Receive Date], NetInvoiceAmount, Entry_On from STOCK_IN_PRODUCT_RECEIVE_MASTER Where SUPPLIER=(select PARTY_CODE from Party where PARTY_NAME=?)", ComboBoxSupplier.Text)
    End Sub

    Private Sub ButtonInvoiceNumber_GotFocus(sender As Object, e As EventArgs) Handles ButtonInvoiceNumber.GotFocus
        ' A leading # marks an invoice number in the general search, as on the receive form.
        gSearchValue = gSearchValue & "#"
    End Sub

    ''' <summary>
    ''' The lots of the invoice still in stock: one row per item, batch and receipt with the quantity
    ''' remaining, its cost and expiry. QUANTITY is then set to what is really left.
    ''' </summary>
    Private Sub ButtonLoadRecord_Click(sender As Object, e As EventArgs) Handles ButtonLoadRecord.Click
        ' Remain rows are grouped per product, batch, price, receive date and expiry, and count(*)
        ' is used as the quantity left. A null BATCH is treated as '1' in both the join and the
        ' grouping, so unbatched lots still match. The two ? markers take the invoice number
        ' first, then the supplier name.
        Dim lots As New DataTable
        da.SelectCommand = New OleDbCommand("select r.Product_Code, coalesce(r.BATCH,'1') as BATCH, count(*) as Remain, r.Price, r.Receive_Date, r.ExpireDate, p.PARTY_NAME, s.CHALLAN_NUMBER " &
            "from STOCK_IN_PRODUCT_RECEIVE_REMAIN r inner join STOCK_IN_PRODUCT_RECEIVE s on s.PRODUCT_CODE = r.Product_Code and coalesce(s.BATCH,'1') = coalesce(r.BATCH,'1') and s.RECEIVE_DATE = r.Receive_Date " &
            "inner join PARTY p on p.PARTY_CODE = s.SUPPLIER where s.CHALLAN_NUMBER = ? and p.PARTY_NAME = ? group by r.Product_Code, coalesce(r.BATCH,'1'), r.Price, r.Receive_Date, r.ExpireDate, p.PARTY_NAME, s.CHALLAN_NUMBER", Conn)
        da.SelectCommand.Parameters.AddWithValue("?", TextBoxInvoiceNumber.Text.Trim)
        da.SelectCommand.Parameters.AddWithValue("?", ComboBoxSupplier.Text)
        da.Fill(lots)
        DataGridView1.Rows.Clear()
        For Each lot As DataRow In lots.Rows
            Dim i As Integer = DataGridView1.Rows.Add()
            With DataGridView1.Rows(i)
                ' Tag keeps the loaded remaining count; adjusting compares the edited QUANTITY
                ' against it.
                .Tag = lot("Remain")
                .Cells("ITEM_CODE1").Value = lot("Product_Code")
                .Cells("CHALLAN_NUMBER").Value = lot("CHALLAN_NUMBER")
                .Cells("SUPPLIER").Value = lot("PARTY_NAME")
                .Cells("RETURN_DATE").Value = Now.Date
                .Cells("BatchNo").Value = lot("BATCH")
                .Cells("QUANTITY").Value = lot("Remain")
                .Cells("ITEM_PRICE").Value = lot("Price")
                .Cells("UnitCost").Value = lot("Price")
                .Cells("CostPrice").Value = lot("Price")
                ' Price times remaining count, e.g. 2.5 × 4 gives 10; appending "" turns DBNull
                ' into "" before Val.
                .Cells("TotalCost").Value = Val(lot("Price") & "") * Val(lot("Remain") & "")
                .Cells("ReceiveDate").Value = lot("Receive_Date")
                .Cells("ExpireDate").Value = lot("ExpireDate")
                .Cells("ReceiveSupplier").Value = lot("PARTY_NAME")
                .Cells("ReceiveInvoice").Value = lot("CHALLAN_NUMBER")
                .Cells("ENTRY_BY").Value = UserName
            End With
        Next
        ' Reapplies the batch filter to the freshly loaded rows.
        TextBoxBatch_TextChanged(sender, e)
    End Sub

    ''' <summary>Only the lots of the batch typed are shown; an empty box shows them all.</summary>
    Private Sub TextBoxBatch_TextChanged(sender As Object, e As EventArgs) Handles TextBoxBatch.TextChanged
        For Each row As DataGridViewRow In DataGridView1.Rows
            ' The match is a case-insensitive prefix test: "ab" shows batch "AB12" but not "XAB".
            If Not row.IsNewRow Then row.Visible = TextBoxBatch.Text.Trim = "" OrElse (row.Cells("BatchNo").Value & "").StartsWith(TextBoxBatch.Text.Trim, StringComparison.OrdinalIgnoreCase)
        Next
    End Sub

    ''' <summary>
    ''' Each shown lot whose QUANTITY was set below what remained is written down to it: the units
    ''' wasted are taken out of the lot and the item's stock in hand.
    ''' </summary>
    Private Sub ButtonAdjustRemainItem_Click(sender As Object, e As EventArgs) Handles ButtonAdjustRemainItem.Click
        ' Commits any cell still being edited so its QUANTITY value is read.
        DataGridView1.EndEdit()
        ' Only visible rows whose Tag exceeds QUANTITY count. For example, Tag 10 with QUANTITY 7
        ' wastes 3; rows hidden by the batch filter or with a raised quantity are ignored.
        Dim Wasted = DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow AndAlso r.Visible AndAlso Val(r.Tag & "") - Val(r.Cells("QUANTITY").Value & "") > 0).ToList()
        If Wasted.Count = 0 Then
            MessageBox.Show("Provide the quantity remaining.", belnelor)
            Exit Sub
        End If
        If MessageBox.Show("Do you want to adjust the remaining items?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' All statements go into one command, with values added in the order of their ? markers,
        ' six per row.
        Dim AdjustCommand As New OleDbCommand("", Conn), Sql As String = ""
        For Each row As DataGridViewRow In Wasted
            Dim Qty As Double = Val(row.Tag & "") - Val(row.Cells("QUANTITY").Value & "")
            Sql &= "update Product set PRODUCT_STOCK_IN_HAND=PRODUCT_STOCK_IN_HAND-? Where PRODUCT_CODE=?;" &
                   "Exec spInventoryStockRemain @TransactionType='sale',@ItemCode=?,@qty=?,@ReceiveDate='1/1/2000',@CostPrice='0',@ExpireDate='1/1/2020',@Batch='',@ReceiveType='W',@EntryBy=?,@ManualBatch=?;"
            ' The order is quantity and code for the update, code and quantity for the procedure,
            ' the first ten characters of the user name, then the batch.
            For Each Value As Object In {Qty, row.Cells("ITEM_CODE1").Value, row.Cells("ITEM_CODE1").Value, Qty, Mid(UserName, 1, 10), row.Cells("BatchNo").Value}
                AdjustCommand.Parameters.AddWithValue("?", Value)
            Next
        Next
        AdjustCommand.CommandText = Sql
        Conn.Open()
        Try
            AdjustCommand.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        ' Reloading resets each Tag to the new remaining count.
        ButtonLoadRecord_Click(sender, e)
    End Sub

    Private Sub ButtonStock_Click(sender As Object, e As EventArgs) Handles ButtonStock.Click
        ' With no current row, nothing happens.
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ShowItemStock(DataGridView1.CurrentRow.Cells("ITEM_CODE1").Value & "")
    End Sub
End Class
