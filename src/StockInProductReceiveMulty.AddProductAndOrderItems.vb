' Runs the stock-receive form's product and order-item handling. It sets Bengali or English
' captions, loads products (optionally filtered by group) into the RECEIVINGPRODUCT table and the
' name combo, and creates a new item as a copy of an existing "mother" product. Purchase-order
' lines are loaded into DataGridView1 as the order number is typed, and a product picked in the
' combo is placed on a grid row. The shared cmd, da, ds and SqlText fields are replaced on each
' query, so every query fully rebuilds its command before filling.
Imports ClassLibraryMicrosoftVisualStudio
Imports System.Data.OleDb

Partial Public Class StockInProductReceiveMulty
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any value other than "BN" gives the English captions. Only the Bengali branch changes fonts.
    ''' </summary>
    Private Sub languageSettings(ByVal SystemLanguage As String)
        If SystemLanguage = "BN" Then
            Me.LabelSupplier.Text = "সরবরাহকারী"
            Me.LabelOrderDate.Text = "চাহিদা তারিখ"
            Me.LabelGRN.Text = "চাহিদা নং"
            Me.ButtonInvoiceNumber.Text = "ইনভয়েস নং"
            Me.LabelReceiveDate.Text = "তারিখ"
            Me.CheckBoxRounding.Text = "রাউন্ডিং"
            Me.ButtonAddNewProduct.Text = "পণ্য সংযোগ"
            Me.GroupBoxAccessVerification.Text = "প্রবেশ পরীক্ষা"
            Me.LabelUserName.Text = "নাম"
            Me.LabelPassword.Text = "পাসওয়ার্ড"
            Me.LabelReceivedBy.Text = "গ্রহণকারী"
            Me.LabelRemarks.Text = "বিবিধ"
            Me.LabelAdjustAmount.Text = "প্রদান"
            Me.LabelPreviousOutstanding.Text = "অতীতের বাকি"
            Me.LabelTotalOutstanding.Text = "মোট বাকি"
            Me.CheckBoxAlternateVat.Text = "ভিন্ন হিশেবে ভ্যাট"
            Me.LabelAlternateVAT.Text = "ভিন্ন হিশেবে মোট ভ্যাট"
            Me.LabelAlternateNetAmount.Text = "ভিন্ন হিশেবে মোট পরিমাণ"
            Me.LabelTotalTradePrice.Text = "মোট ট্রেড মূল্য"
            Me.LabelTotalVAT.Text = "মোট ভ্যাট"
            Me.LabelLessDiscount.Text = "ডিস্কাউন্ট"
            Me.LabelNetInvoiceAmount.Text = "ইনভয়েস এমাউন্ট"
            Me.ButtonSave.Text = "সংরক্ষণ"
            Me.ButtonPrintPreview.Text = "প্রিন্ট প্রিভিউ"
            Me.ProductCode.HeaderText = "কোড"
            Me.dgvProductName.HeaderText = "পণ্য"
            Me.Batch.HeaderText = "ব্যাচ/লট"
            Me.ExpireDate.HeaderText = "মেয়াদ উত্তীর্ণ"
            Me.Qty.HeaderText = "পরিমাণ"
            Me.UnitPrice.HeaderText = "দর"
            Me.UnitVAT.HeaderText = "ভ্যাট"
            Me.TotalPrice.HeaderText = "মোট মূল্য"
            Me.Stock.HeaderText = "স্টক"
            Me.LabelSelectByGroup.Text = "গ্রুপ অনুযায়ী নির্ধারণ"

            ' Me.Controls holds only the form's direct children, so labels inside group boxes or
            ' panels keep their size. Each call adds another 3 units in the font's own unit.
            For Each c As Label In Me.Controls.OfType(Of Label)()
                c.Font = New Font(c.Font.Name, c.Font.Size + 3, c.Font.Style, c.Font.Unit)
            Next
        Else
            Me.LabelSupplier.Text = "Supplier"
            Me.LabelOrderDate.Text = "Order Number"
            Me.LabelGRN.Text = "GRN"
            Me.ButtonInvoiceNumber.Text = "Invoice Number"
            Me.LabelReceiveDate.Text = "Date"
            Me.CheckBoxRounding.Text = "Rounding"
            Me.ButtonAddNewProduct.Text = "Add Product"
            Me.GroupBoxAccessVerification.Text = "Access Check"
            Me.LabelUserName.Text = "User Name"
            Me.LabelPassword.Text = "Password"
            Me.LabelReceivedBy.Text = "Receive By"
            Me.LabelRemarks.Text = "Remarks"
            Me.LabelAdjustAmount.Text = "Adjustment Amount"
            Me.LabelPreviousOutstanding.Text = "Previous Outstanding Amount"
            Me.LabelTotalOutstanding.Text = "Total Outstanding Amount"
            Me.CheckBoxAlternateVat.Text = "Alternate VAT/GST"
            Me.LabelAlternateVAT.Text = "Alternate Total VAT/GST"
            Me.LabelAlternateNetAmount.Text = "Alternate Net Amount"
            Me.LabelTotalTradePrice.Text = "Total Trade Price"
            Me.LabelTotalVAT.Text = "Total VAT/GST"
            Me.LabelLessDiscount.Text = "Less Discount Amount"
            Me.LabelNetInvoiceAmount.Text = "Net Invoice Amount"
            Me.ButtonSave.Text = "&Save"
            Me.ButtonPrintPreview.Text = "&Print Preview"
            Me.ProductCode.HeaderText = "Item Code"
            Me.dgvProductName.HeaderText = "Item Name"
            Me.Batch.HeaderText = "Batch/Lot"
            Me.ExpireDate.HeaderText = "Expire Date"
            Me.Qty.HeaderText = "Qty"
            Me.UnitPrice.HeaderText = "Unit (T.P.)"
            Me.UnitVAT.HeaderText = "Unit VAT"
            Me.TotalPrice.HeaderText = "Total Price"
            Me.Stock.HeaderText = "Stock"
            Me.LabelSelectByGroup.Text = "Select By Group"
        End If
    End Sub

    Private Sub ComboBoxProductGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxProductGroup.SelectedIndexChanged
        ' Until frmshown is nonzero, changing the group does not reload the product list.
        If frmshown = 0 Then
            Exit Sub
        End If
        Call FillProductList()
    End Sub

    ''' <summary>
    ''' Creates a new item from a mother product, then selects it in the grid. The checks run in
    ''' order and stop at the first empty field, moving focus to that field.
    ''' </summary>
    Private Sub ButtonAddProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddProduct.Click
        If ComboBoxSupplier.Text = "" Then
            MessageBox.Show("Provide Supplier Name")
            ComboBoxSupplier.Focus()
            Exit Sub
        End If
        If TextBoxInvoiceNumber.Text = "" Then
            MessageBox.Show("Provide Invoice Number")
            TextBoxInvoiceNumber.Focus()
            Exit Sub
        End If
        If ComboBoxMotherProduct.Text = "" Then
            MessageBox.Show("Provide Item Name")
            ComboBoxMotherProduct.Focus()
            Exit Sub
        End If
        If TextBoxItemCode.Text = "" Then
            MessageBox.Show("Provide Item Code")
            TextBoxItemCode.Focus()
            Exit Sub
        End If
        SqlText = "Select * from Product Where Product_Code=?"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        ' The mother product's code is found by its name, with quotes doubled so the name can sit
        ' in the SQL literal. That code then loads the mother's full row.
        cmd.Parameters.AddWithValue("?", GetSingleData("Product", "Product_Code", "Select Product_Code from Product Where Product_Name='" & ComboBoxMotherProduct.Text.Replace("'", "''") & "'"))
        da.SelectCommand = cmd
        ' The table is emptied rather than dropped, so Fill reuses its schema and no rows from an
        ' earlier lookup remain.
        If Not ds.Tables("MotherProduct") Is Nothing Then
            ds.Tables("MotherProduct").Clear()
        End If
        da.Fill(ds, "MotherProduct")
        ' The mother's name may be typed text that matches no product. In that case the code
        ' lookup finds nothing, no row loads, and nothing is inserted.
        If ds.Tables("MotherProduct").Rows.Count = 0 Then
            MessageBox.Show("Provide Item Name")
            ComboBoxMotherProduct.Focus()
            Exit Sub
        End If

        If MessageBox.Show("Do you want to save new item?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If
        With ds.Tables("MotherProduct").Rows(0)
            ' OLE DB parameters are positional, so the AddWithValue calls below must stay in the
            ' same order as this column list. getdate() fills the entry date and the literal 0
            ' fills PRODUCT_STOCK_IN_HAND, so neither has a parameter.
            SqlText = "INSERT INTO PRODUCT ([PRODUCT_CODE],[PRODUCT_NAME],PRODUCT_NAME_DISPLAY,[PRODUCT_DESCRIPTION],[PRODUCT_CATEGORY],[PRODUCT_SALES_UNIT],[PRODUCT_UNIT_COST],[PRODUCT_VAT],[PRODUCT_PROFIT],[PRODUCT_SALES_PRICE],[PRODUCT_ACTIVE],[PRODUCT_REMARKS],[PRODUCT_ENTRY_DATE],[PRODUCT_ENTRY_BY],[PRODUCT_CALCULATED_UNIT_COST],[PRODUCT_CALCULATED_SALES_PRICE],[PRODUCT_SAVINGS],[PRODUCT_GROUP],[PRODUCT_SUB_GROUP],[PRODUCT_BRAND],[PRODUCT_SUPPLIER],[PRODUCT_SL_NO],[PRODUCT_MANUFACTURER],[PRODUCT_ORIGIN],[PRODUCT_MODEL],[PRODUCT_WARRANTY],[PRODUCT_VALIDITY],[PRODUCT_LENGTH],[PRODUCT_WIDTH],[PRODUCT_HIGHT],[PRODUCT_WEIGHT], [PRODUCT_REORDER_LEVEL],  [PRODICT_RED_LEVEL], [PRODUCT_EXPIRY_DATE], [PRODUCT_SIZE], [PRODUCT_COLOR], [PRODUCT_BATCH_NUMBER], [PRODUCT_STYLE], [PRODUCT_DISCOUNT_AMOUNT],[PRODUCT_DISCOUNT_PERCENT],[PRODUCT_AUTHOR],[PRODUCT_STOCK_IN_HAND],[PRODUCT_MANUFACTURING_DATE],[MOTHER_PRODUCT]) " _
            & " VALUES (?,?,?,?,?,?,?,?,?,?,?,?,getdate(),?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,0,?,?)"

            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", TextBoxItemCode.Text)
            cmd.Parameters.AddWithValue("?", ComboBoxMotherProduct.Text & " (" & TextBoxItemCode.Text & ")")
            ' The display name is the mother's name with every "#" removed.
            cmd.Parameters.AddWithValue("?", ComboBoxMotherProduct.Text.Replace("#", ""))
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODUCT_DESCRIPTION")))
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODUCT_CATEGORY")))
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODUCT_SALES_UNIT")))
            ' Numeric fields are passed as stored, without FieldValue, so a null stays DBNull
            ' instead of becoming an empty string.
            cmd.Parameters.AddWithValue("?", .Item("PRODUCT_UNIT_COST"))
            cmd.Parameters.AddWithValue("?", .Item("PRODUCT_VAT"))
            cmd.Parameters.AddWithValue("?", .Item("PRODUCT_PROFIT"))
            cmd.Parameters.AddWithValue("?", .Item("PRODUCT_SALES_PRICE"))
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODUCT_ACTIVE")))
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODUCT_REMARKS")))
            cmd.Parameters.AddWithValue("?", UserName)
            cmd.Parameters.AddWithValue("?", .Item("PRODUCT_CALCULATED_UNIT_COST"))
            cmd.Parameters.AddWithValue("?", .Item("PRODUCT_CALCULATED_SALES_PRICE"))
            cmd.Parameters.AddWithValue("?", .Item("PRODUCT_SAVINGS"))
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODUCT_GROUP")))
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODUCT_SUB_GROUP")))
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODUCT_BRAND")))
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODUCT_SUPPLIER")))
            ' The item code is reused as the serial number.
            cmd.Parameters.AddWithValue("?", TextBoxItemCode.Text)
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODUCT_MANUFACTURER")))
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODUCT_ORIGIN")))
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODUCT_MODEL")))
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODUCT_WARRANTY")))
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODUCT_VALIDITY")))
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODUCT_LENGTH")))
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODUCT_WIDTH")))
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODUCT_HIGHT")))
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODUCT_WEIGHT")))
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODUCT_REORDER_LEVEL")))
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODICT_RED_LEVEL")))
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODUCT_EXPIRY_DATE")))
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODUCT_SIZE")))
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODUCT_COLOR")))
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODUCT_BATCH_NUMBER")))
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODUCT_STYLE")))
            cmd.Parameters.AddWithValue("?", .Item("PRODUCT_DISCOUNT_AMOUNT"))
            cmd.Parameters.AddWithValue("?", .Item("PRODUCT_DISCOUNT_PERCENT"))
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODUCT_AUTHOR")))
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODUCT_MANUFACTURING_DATE")))
            ' MOTHER_PRODUCT takes the mother's own code, which links the new item to the product
            ' it was copied from.
            cmd.Parameters.AddWithValue("?", FieldValue(.Item("PRODUCT_CODE")))
            da.SelectCommand = cmd
            If Not ds.Tables("NEWProductEnter") Is Nothing Then
                ds.Tables("NEWProductEnter").Clear()
            End If
            ' The INSERT runs through the adapter's Fill. It returns no rows, so NEWProductEnter
            ' stays empty.
            da.Fill(ds, "NEWProductEnter")
        End With
        ' Reloading puts the new item into RECEIVINGPRODUCT. Otherwise setProduct's lookup by name
        ' would find nothing.
        Call FillProductList()
        ComboBoxProductName.Text = ComboBoxMotherProduct.Text & " (" & TextBoxItemCode.Text & ")"
        Call setProduct()
    End Sub


    ''' <summary>
    ''' Turns DBNull or Nothing into an empty string and returns any other value unchanged. It is
    ''' used only for the text-like columns in the copy.
    ''' </summary>
    Private Function FieldValue(ByVal value As Object) As Object
        If IsDBNull(value) OrElse value Is Nothing Then
            Return String.Empty
        End If
        Return value
    End Function

    Private Sub ComboBoxInvoiceType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxInvoiceType.SelectedIndexChanged
        ' The due date is shown only for the exact text "Credit". Any other invoice type hides it.
        If ComboBoxInvoiceType.Text = "Credit" Then
            LabelDueDate.Visible = True
            DateTimePickerDueDate.Visible = True
        Else
            LabelDueDate.Visible = False
            DateTimePickerDueDate.Visible = False
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
    Private Sub ComboBoxProductName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxProductName.SelectedIndexChanged

    End Sub

    Private Sub DataGridView1_RowEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        ' Each row entered gets SN renumbered from its position, starting at 1. This keeps
        ' numbering in step after rows are removed.
        Me.DataGridView1("SN", e.RowIndex).Value = e.RowIndex + 1
    End Sub
    Private Sub TextBoxOrderNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOrderNo.TextChanged
    End Sub
    Private Sub TextBoxOrderNo_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxOrderNo.KeyUp
        ' The order's items reload on every key release, including keys that do not change the
        ' text.
        LoadOrderItems()
    End Sub

    ''' <summary>
    ''' Records whether the grid currently holds lines loaded from an order. LoadOrderItems uses it
    ''' to decide whether to clear the grid.
    ''' </summary>
    Private OrderItemsShown As Boolean

    Private Sub LoadOrderItems()
        Try

            ' The item code is found by matching the product name to InventoryName. If no product
            ' has that name, InventoryCode comes back null and the grid's code cell stays empty.
            SqlText = "select (select PRODUCT_CODE from Product Where Product_Name=InventoryName) as InventoryCode, InventoryName, OrderQuantity, Rate from InventoryPurchaseOrderItems Where PurchaseOrderNumber=?"

            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", TextBoxOrderNo.Text)
            da.SelectCommand = cmd
            If Not ds.Tables("ExistingInvoiceRecords") Is Nothing Then
                ds.Tables("ExistingInvoiceRecords").Clear()
            End If
            da.Fill(ds, "ExistingInvoiceRecords")
            ' The grid is cleared when the order has items, and when it still shows the items of
            ' the order typed before; items entered by hand stay for an order number with none.
            If ds.Tables("ExistingInvoiceRecords").Rows.Count > 0 Or OrderItemsShown Then DataGridView1.Rows.Clear()
            ' Set after the clear test, so the next call knows whether this call filled the grid.
            OrderItemsShown = ds.Tables("ExistingInvoiceRecords").Rows.Count > 0
            If ds.Tables("ExistingInvoiceRecords").Rows.Count > 0 Then
                With ds.Tables("ExistingInvoiceRecords")
                    ' Rows are added only after the grid was cleared, so r starts at 0 and always
                    ' equals s. Each Rows.Add also raises RowsAdded, which reruns VatModification.
                    Dim r As Integer = 0
                    For s = 0 To ds.Tables("ExistingInvoiceRecords").Rows.Count - 1
                        DataGridView1.Rows.Add()
                        DataGridView1.Item("SN", r).Value = r + 1
                        DataGridView1.Item("ProductCode", r).Value = .Rows(s)("InventoryCode")
                        DataGridView1.Item("dgvProductName", r).Value = .Rows(s)("InventoryName")
                        DataGridView1.Item("Qty", r).Value = .Rows(s)("OrderQuantity")
                        DataGridView1.Item("UnitPrice", r).Value = .Rows(s)("Rate")
                        ' The expiry date starts as today's date, stored as a dd/MM/yyyy string
                        ' rather than a date.
                        DataGridView1.Item("ExpireDate", r).Value = Format(Now.Date, "dd/MM/yyyy").ToString
                        r += 1
                    Next s
                End With
            End If
        Catch ex As Exception
            ' Any failure is shown captioned with belnelor. Rows already added by then stay in the
            ' grid.
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub LabelRemoveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelRemoveItem.Click
        ' When the grid has only one row, nothing is removed. Otherwise the current row is removed
        ' unless it is the new-row placeholder.
        If DataGridView1.Rows.Count = 1 Then
            Exit Sub
        End If
        If Not IsNothing(DataGridView1.CurrentRow) AndAlso Not DataGridView1.CurrentRow.IsNewRow Then
            DataGridView1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)
        End If
    End Sub

    Private Sub CheckBoxIncludeDefaultVAT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxIncludeDefaultVAT.CheckedChanged
        ' Changing whether default VAT is included, or adding any grid row, reruns VatModification
        ' on the grid.
        VatModification()
    End Sub
    Private Sub DataGridView1_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DataGridView1.RowsAdded
        VatModification()
    End Sub

    ''' <summary>
    ''' Loads the products (of the group chosen in Select By Group, when one is) into
    ''' RECEIVINGPRODUCT and the name combo, as StockOutProductTransfer does.
    ''' </summary>
    Public Sub FillProductList()
        ' The same group text fills both placeholders. An empty group makes the first test true,
        ' so every product loads. Otherwise only products whose PRODUCT_GROUP equals that text
        ' load.
        cmd = New OleDbCommand("select Product_Code, Product_Name, PRODUCT_STOCK_IN_HAND,PRODUCT_UNIT_COST, PRODUCT_SALES_PRICE, PRODUCT_VAT, PRODUCT_SUPPLIER from product Where ?='' or PRODUCT_GROUP=?", Conn)
        cmd.Parameters.AddWithValue("@ProductGroup", ComboBoxProductGroup.Text)
        cmd.Parameters.AddWithValue("@PRODUCT_GROUP", ComboBoxProductGroup.Text)
        da.SelectCommand = cmd
        If Not ds.Tables("RECEIVINGPRODUCT") Is Nothing Then ds.Tables("RECEIVINGPRODUCT").Clear()
        da.Fill(ds, "RECEIVINGPRODUCT")
        ' The combo shows Product_Name with Product_Code behind it. The table is cleared above, so
        ' products from a previous group do not linger.
        PopulateComboV2(ComboBoxProductName, ds.Tables("RECEIVINGPRODUCT"), "Product_Name", "Product_Code")
    End Sub

    ''' <summary>
    ''' Puts the product chosen in the name combo into the grid row being edited, with its stock,
    ''' prices, VAT and, with Auto Batch, a new batch, as setProductFromSearch does for a new row.
    ''' A product already on another row is left alone.
    ''' </summary>
    Private Sub setProduct()
        Try
            ' If the chosen name is already on another row, the method stops here. In that case
            ' the combo stays visible and the target row is unchanged.
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                If i <> DatagridProductNameRow And DataGridView1("dgvProductName", i).Value = ComboBoxProductName.Text Then Exit Sub
            Next
            ' The lookup is by exact name, with quotes doubled so the name can be used in the
            ' filter. If nothing matches, no cells change, but the combo is still hidden.
            foundRows = ds.Tables("RECEIVINGPRODUCT").Select("Product_Name='" & ComboBoxProductName.Text.Replace("'", "''") & "'")
            If foundRows.Length > 0 Then
                DataGridView1("ProductCode", DatagridProductNameRow).Value = foundRows(0)("Product_Code")
                DataGridView1("dgvProductName", DatagridProductNameRow).Value = foundRows(0)("Product_Name")
                DataGridView1("AutoBatch", DatagridProductNameRow).Value = IIf(CheckBoxAutoBatch.Checked, 1, 0)
                DataGridView1("Stock", DatagridProductNameRow).Value = foundRows(0)("PRODUCT_STOCK_IN_HAND")
                DataGridView1("AutoVat", DatagridProductNameRow).Value = IIf(CheckBoxAutoVatP.Checked, 1, 0)
                DataGridView1("UnitPrice", DatagridProductNameRow).Value = foundRows(0)("PRODUCT_UNIT_COST")
                ' UnitVATP takes the product's VAT only while default VAT is included; otherwise
                ' it is 0.
                DataGridView1("UnitVATP", DatagridProductNameRow).Value = IIf(CheckBoxIncludeDefaultVAT.Checked, foundRows(0)("PRODUCT_VAT"), 0)
                DataGridView1("UnitSalePrice", DatagridProductNameRow).Value = foundRows(0)("PRODUCT_SALES_PRICE")
                ' A batch is generated from the product code only when Auto Batch is ticked.
                ' Otherwise Batch keeps whatever the row already had.
                If CheckBoxAutoBatch.Checked Then DataGridView1("Batch", DatagridProductNameRow).Value = getAutoBatch(foundRows(0)("Product_Code"))
            End If
            ComboBoxProductName.Visible = False
            ' Marking the current cell dirty makes the grid treat the row as edited, even though
            ' the values were set in code.
            DataGridView1.NotifyCurrentCellDirty(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
End Class
