' Fills the product form from the database and checks its entries. LoadDataP runs a
' caller-supplied query into DataGridView1, resets every detail field to its blank default, clears
' the ingredient selections in DataGridView2 and, if any rows came back, hands over to
' LoadDataFromGrid. LoadDataFromGrid fills the header fields from the grid's current row and
' fetches the remaining columns for that product code into the PRODUCT_DETAILS table of ds. Both
' loaders share the form-level Conn, da, cmd, ds and SqlText, and each replaces da.SelectCommand
' before filling. NotValidData reports the first field that fails, and the TextChanged handlers
' recompute cost with VAT and call CalculateSalesDiscountPrfit.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class Product
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True at the first failing check after showing its message and focusing the offending
    ''' control, so the order of the checks decides which field the user is sent to; returns False
    ''' only when every check passes.
    ''' </summary>
    Private Function NotValidData() As Boolean
        'fromPAYMENT_TOTAL I have to check some data validation
        NotValidData = False
        ' The trimmed name is written back into the textbox, so any later read of
        ' TextBoxProductName.Text gets the value without surrounding spaces.
        TextBoxProductName.Text = TextBoxProductName.Text.Trim
        If txtProductCode.Text = "" Then
            MessageBox.Show("Provide product code", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            txtProductCode.Focus()
            Exit Function
        End If
        If Trim(TextBoxProductName.Text) = "" Then
            MessageBox.Show("Provide product name", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxProductName.Focus()
            Exit Function
        End If
        If Trim(cboSalesUnit.Text) = "" Then
            MessageBox.Show("Provide unit", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            cboSalesUnit.Focus()
            Exit Function
        End If
        ' IsNumeric only tests that the text converts to a number; there is no range check here,
        ' so zero or negative cost, VAT, profit, price, reorder level or savings pass.
        If Not IsNumeric(TextBoxUnitCost.Text) Then
            MessageBox.Show("Provide proper unit cost", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxUnitCost.Focus()
            Exit Function
        End If
        If Not IsNumeric(TextBoxVAT.Text) Then
            MessageBox.Show("Provide VAT", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxVAT.Focus()
            Exit Function
        End If
        If Not IsNumeric(TextBoxProfit.Text) Then
            MessageBox.Show("Provide profit margin", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxProfit.Focus()
            Exit Function
        End If
        ' Reached only after the profit text passed IsNumeric; the comparison is exact and
        ' case-sensitive, and writing 0 stores "0", which also fires TextBoxProfit_TextChanged.
        If TextBoxProfit.Text = "infinity" Then
            TextBoxProfit.Text = 0
        End If
        If Not IsNumeric(TextBoxSalesPrice.Text) Then
            MessageBox.Show("Provide sales price", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxSalesPrice.Focus()
            Exit Function
        End If
        If Not IsNumeric(TextBoxReorderLevel.Text) Then
            MessageBox.Show("Provide re-order level", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxReorderLevel.Focus()
            Exit Function
        End If

        If Not IsNumeric(TextBoxMealSaving.Text) Then
            MessageBox.Show("Provide meal savings", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxMealSaving.Focus()
            Exit Function
        End If
        ' Only rows whose USED_ITEM cell is true are checked, so an unticked row may hold any
        ' quantity text, including none.
        For index As Integer = 0 To DataGridView2.Rows.Count - 1
            If DataGridView2.Item("USED_ITEM", index).Value Then
                If Not IsNumeric(DataGridView2.Item("QUANITY_USED", index).Value) Then
                    MessageBox.Show("Provide proper quantity", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    NotValidData = True
                    DataGridView2.Focus()
                    ' Stops at the first bad row; because nothing follows the loop, the function
                    ' returns True with focus on the grid as a whole rather than the failing cell.
                    Exit For
                End If
            End If
        Next
    End Function


    ''' <summary>
    ''' SqlText must return every column copied below, including PRODUCT_SL_NO, ProductDepartment
    ''' and PRODUCT_EXPIRY_DATE, or the Item lookup throws.
    ''' </summary>
    Private Sub LoadDataP(ByVal SqlText As String)
        ' A fresh DataSet on each call keeps rows from an earlier query from being appended to
        ' this result.
        Dim ds1 As New DataSet
        Dim dt As DataTable
        ' Replaces the shared cmd and da.SelectCommand; LoadDataFromGrid sets da.SelectCommand
        ' again for its own query.
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        da.Fill(ds1, "PRODUCT")
        ' Clearing first means the grid holds exactly the rows of this query; index and i advance
        ' together, so grid row i mirrors table row i.
        DataGridView1.Rows.Clear()
        dt = ds1.Tables("PRODUCT")
        Dim index As Integer = 0
        Dim i As Integer
        For i = 0 To dt.Rows.Count - 1
            DataGridView1.Rows.Add()
            DataGridView1.Item("PRODUCT_CODE", index).Value = dt.Rows(i).Item("PRODUCT_CODE")
            DataGridView1.Item("PRODUCT_NAME", index).Value = dt.Rows(i).Item("PRODUCT_NAME")
            DataGridView1.Item("PRODUCT_NAME_DISPLAY", index).Value = dt.Rows(i).Item("PRODUCT_NAME_DISPLAY")
            DataGridView1.Item("PRODUCT_GROUP", index).Value = dt.Rows(i).Item("PRODUCT_GROUP")
            DataGridView1.Item("PRODUCT_SUB_GROUP", index).Value = dt.Rows(i).Item("PRODUCT_SUB_GROUP")
            DataGridView1.Item("PRODUCT_COLOR", index).Value = dt.Rows(i).Item("PRODUCT_COLOR")
            DataGridView1.Item("PRODUCT_CATEGORY", index).Value = dt.Rows(i).Item("PRODUCT_CATEGORY")
            DataGridView1.Item("PRODUCT_SALES_UNIT", index).Value = dt.Rows(i).Item("PRODUCT_SALES_UNIT")
            DataGridView1.Item("PRODUCT_UNIT_COST", index).Value = dt.Rows(i).Item("PRODUCT_UNIT_COST")
            DataGridView1.Item("PRODUCT_SALES_PRICE", index).Value = dt.Rows(i).Item("PRODUCT_SALES_PRICE")
            DataGridView1.Item("PRODUCT_BRAND", index).Value = dt.Rows(i).Item("PRODUCT_BRAND")
            DataGridView1.Item("PRODUCT_SUPPLIER", index).Value = dt.Rows(i).Item("PRODUCT_SUPPLIER")
            ' The grid column and the database column have different names here; every other
            ' column name matches on both sides.
            DataGridView1.Item("PRODUCT_SERIAL_NUMBER", index).Value = dt.Rows(i).Item("PRODUCT_SL_NO")
            DataGridView1.Item("ProductDepartment", index).Value = dt.Rows(i).Item("ProductDepartment")
            DataGridView1.Item("PRODUCT_MODEL", index).Value = dt.Rows(i).Item("PRODUCT_MODEL")
            DataGridView1.Item("PRODUCT_EXPIRY_DATE", index).Value = dt.Rows(i).Item("PRODUCT_EXPIRY_DATE")
            DataGridView1.Item("PRODUCT_SIZE", index).Value = dt.Rows(i).Item("PRODUCT_SIZE")
            DataGridView1.Item("PRODUCT_STYLE", index).Value = dt.Rows(i).Item("PRODUCT_STYLE")
            index = index + 1
        Next
        dt = Nothing
        ' Resets the detail fields so nothing from the previously shown product remains when the
        ' query returns no rows, since LoadDataFromGrid is then skipped.
        TextBoxProductName.Text = ""
        TextBoxProductNameDisplay.Text = ""
        TextBoxDescription.Text = ""
        cboCategory.Text = ""
        ' Assigning these texts fires the TextChanged handlers at the end of this file whenever
        ' the text actually changes, so cost-with-VAT and the sales calculation rerun during the
        ' reset.
        TextBoxUnitCost.Text = ""
        TextBoxVAT.Text = 0
        TextBoxProfit.Text = 0
        TextBoxSalesPrice.Text = ""
        ' A new entry defaults to active and vatable with hot item off, matching the coalesce
        ' defaults Vatable 1 and IsHotItem 0 used when loading.
        CheckBoxActive.Checked = True
        TextBoxRemarks.Text = ""
        TextBoxMealSaving.Text = "0.00"
        TextBoxDiscountAmount.Text = ""
        TextBoxDiscountPercent.Text = ""
        TextBoxAuthor.Text = ""
        TextBoxStock.Text = 0
        TextBoxBeginingStock.Text = 0
        TextBoxBeginingStockCostPrice.Text = 0
        TextBoxBeginingStockSalesPrice.Text = 0
        TextBoxProductLabel.Text = ""
        TextBoxProductQuantity1.Text = ""
        TextBoxProductPrice1.Text = ""
        TextBoxProductQuantity2.Text = ""
        TextBoxProductPrice2.Text = ""
        TextBoxProductQuantity3.Text = ""
        TextBoxProductPrice3.Text = ""
        TextBoxProductQuantity4.Text = ""
        TextBoxProductPrice4.Text = ""
        TextBoxProductQuantity5.Text = ""
        TextBoxProductPrice5.Text = ""
        TextBoxProductQuantity6.Text = ""
        TextBoxProductPrice6.Text = ""
        CheckBoxHotItem.Checked = False
        TextBoxHotItemQuantity.Text = ""
        TextBoxMRPVATP.Text = ""
        CheckBoxVatable.Checked = True

        ' Clears every ingredient tick and quantity so the DataGridView2 selection from the
        ' previous product does not carry over.
        With DataGridView2
            For i = 0 To .Rows.Count - 1
                .Item("USED_ITEM", i).Value = False
                .Item("QUANITY_USED", i).Value = ""
            Next
        End With
        ' LoadDataFromGrid reads DataGridView1.CurrentRow.Index before its Try, so it is called
        ' only when the grid received at least one row.
        If ds1.Tables("PRODUCT").Rows.Count > 0 Then
            LoadDataFromGrid()
        End If
    End Sub
    ''' <summary>
    ''' Header fields and the detail query both come from the grid's current row, so the screen
    ''' shows one product even when the list's first or selected row is not txtProductCode's.
    ''' </summary>
    Private Sub LoadDataFromGrid()
        'to load data from the grid to detail table
        Dim i As Integer = DataGridView1.CurrentRow.Index
        ' The Try also covers the grid reads. A NULL optional column (size, color, model, ...)
        ' reads as "" through & "", as products saved by ProductIngredience leave them NULL.
        Try
            With DataGridView1
                TextBoxProductName.Text = .Item("PRODUCT_NAME", i).Value & ""
                TextBoxProductNameDisplay.Text = .Item("PRODUCT_NAME_DISPLAY", i).Value & ""
                TextBoxSalesPrice.Text = .Item("PRODUCT_SALES_PRICE", i).Value & ""
                cboSalesUnit.Text = .Item("PRODUCT_SALES_UNIT", i).Value & ""
                ComboBoxSize.Text = .Item("PRODUCT_SIZE", i).Value & ""
                ComboBoxGroup.Text = .Item("PRODUCT_GROUP", i).Value & ""
                ComboBoxSubGroup.Text = .Item("PRODUCT_SUB_GROUP", i).Value & ""
                ComboBoxStyle.Text = .Item("PRODUCT_STYLE", i).Value & ""
                cboCategory.Text = .Item("PRODUCT_CATEGORY", i).Value & ""
                ComboBoxColor.Text = .Item("PRODUCT_COLOR", i).Value & ""
                ComboBoxBrand.Text = .Item("PRODUCT_BRAND", i).Value & ""
                ComboBoxModel.Text = .Item("PRODUCT_MODEL", i).Value & ""
                ' A row being added to the list (SelectionChanged) holds no date yet; a stored one is shown.
                If IsDate(.Item("PRODUCT_EXPIRY_DATE", i).Value) Then DateTimePickerExpiryDate.Value = CDate(.Item("PRODUCT_EXPIRY_DATE", i).Value)
                TextBoxSerialNumber.Text = .Item("PRODUCT_SERIAL_NUMBER", i).Value & ""
                ComboBoxProductDepartment.Text = .Item("ProductDepartment", i).Value & ""
            End With
            ' Every column that can be NULL is read with & "" or wrapped in coalesce. Assigning
            ' DBNull to a Text or Checked property below throws, and the Catch then abandons all
            ' the fields not yet filled.
            SqlText = "SELECT Top 1 PRODUCT_CODE ,PRODUCT_DESCRIPTION, PRODUCT_CATEGORY," &
                                        " PRODUCT_UNIT_COST, PRODUCT_VAT, PRODUCT_PROFIT, PRODUCT_ACTIVE," &
                                        " PRODUCT_REMARKS, PRODUCT_SAVINGS," &
                                        "[PRODUCT_SUPPLIER], [PRODUCT_MANUFACTURER],[PRODUCT_ORIGIN],[PRODUCT_WARRANTY]," &
                                        "[PRODUCT_VALIDITY],[PRODUCT_LENGTH],[PRODUCT_WIDTH],[PRODUCT_HIGHT],[PRODUCT_WEIGHT]," &
                                        " [PRODUCT_REORDER_LEVEL],  [PRODICT_RED_LEVEL],[PRODUCT_BATCH_NUMBER], [PRODUCT_DISCOUNT_AMOUNT]," &
                                        "[PRODUCT_DISCOUNT_PERCENT],[PRODUCT_AUTHOR]," &
                                        "PRODUCT_STOCK_IN_HAND,PRODUCT_BEGINING_STOCK,coalesce(BeginingStockCostPrice,0) as BeginingStockCostPrice,coalesce(BeginingStockSalesPrice,0) as BeginingStockSalesPrice,PRODUCT_MANUFACTURING_DATE, MOTHER_PRODUCT, " &
                                        "coalesce([ProductQuantity1],0) as [ProductQuantity1],coalesce([ProductPrice1],0) as [ProductPrice1]," &
                                        "coalesce([ProductQuantity2],0) as [ProductQuantity2],coalesce([ProductPrice2],0) as [ProductPrice2]," &
                                        "coalesce([ProductQuantity3],0) as [ProductQuantity3],coalesce([ProductPrice3],0) as [ProductPrice3]," &
                                        "coalesce([ProductQuantity4],0) as [ProductQuantity4],coalesce([ProductPrice4],0) as [ProductPrice4]," &
                                        "coalesce([ProductQuantity5],0) as [ProductQuantity5],coalesce([ProductPrice5],0) as [ProductPrice5]," &
                                        "coalesce([ProductQuantity6],0) as [ProductQuantity6],coalesce([ProductPrice6],0) as [ProductPrice6]," &
                                        "coalesce(IsHotItem,0) as IsHotItem," &
                                        "coalesce(HotItemQuantity,0) as HotItemQuantity, coalesce(MRPVatP,0) as MRPVatP, coalesce(Vatable,1) as Vatable, coalesce(ProductLabel,'') as ProductLabel" &
                                        " FROM PRODUCT where PRODUCT_CODE=?"
            ' OleDb binds parameters by position to the ? placeholder, so the name given below
            ' does not affect matching.
            da.SelectCommand = New OleDbCommand(SqlText, Conn)
            ' & "" turns a DBNull or Nothing code into an empty string, which simply matches no
            ' product.
            da.SelectCommand.Parameters.AddWithValue("@PRODUCT_CODE", DataGridView1.Item("PRODUCT_CODE", i).Value & "")
            ' Fill appends to an existing table, so without this Clear Rows(0) would still be the
            ' previously loaded product.
            If ds.Tables("PRODUCT_DETAILS") IsNot Nothing Then
                ds.Tables("PRODUCT_DETAILS").Clear()
            End If
            da.Fill(ds, "PRODUCT_DETAILS")
            ' When no row matches, the fields keep whatever LoadDataP or an earlier load left in
            ' them.
            If ds.Tables("PRODUCT_DETAILS").Rows.Count < 1 Then
                Exit Sub
            End If
            With ds.Tables("PRODUCT_DETAILS").Rows(0)
                TextBoxDescription.Text = .Item("PRODUCT_DESCRIPTION") & ""
                ComboBoxSupplier.Text = .Item("PRODUCT_SUPPLIER") & ""
                TextBoxUnitCost.Text = .Item("PRODUCT_UNIT_COST") & ""
                TextBoxVAT.Text = .Item("PRODUCT_VAT") & ""
                TextBoxProfit.Text = .Item("PRODUCT_PROFIT") & ""
                CheckBoxActive.Checked = .Item("PRODUCT_ACTIVE")
                TextBoxRemarks.Text = .Item("PRODUCT_REMARKS") & ""
                TextBoxMealSaving.Text = .Item("PRODUCT_SAVINGS") & ""
                TextBoxManufacturer.Text = .Item("PRODUCT_MANUFACTURER") & ""
                TextBoxOrigin.Text = .Item("PRODUCT_ORIGIN") & ""
                TextBoxWarranty.Text = .Item("PRODUCT_WARRANTY") & ""
                TextBoxValidity.Text = .Item("PRODUCT_VALIDITY") & ""
                TextBoxLength.Text = .Item("PRODUCT_LENGTH") & ""
                TextBoxWidth.Text = .Item("PRODUCT_WIDTH") & ""
                TextBoxHeight.Text = .Item("PRODUCT_HIGHT") & ""
                TextBoxWeight.Text = .Item("PRODUCT_WEIGHT") & ""
                TextBoxBatchNumber.Text = .Item("PRODUCT_BATCH_NUMBER") & ""
                TextBoxDiscountAmount.Text = .Item("PRODUCT_DISCOUNT_AMOUNT") & ""
                TextBoxDiscountPercent.Text = .Item("PRODUCT_DISCOUNT_PERCENT") & ""
                TextBoxAuthor.Text = .Item("PRODUCT_AUTHOR") & ""
                TextBoxRedLevel.Text = .Item("PRODICT_RED_LEVEL") & ""
                ' Val turns a missing reorder level into 0, so the field always shows a number,
                ' for example "" becomes 0.
                TextBoxReorderLevel.Text = Val(.Item("PRODUCT_REORDER_LEVEL") & "")
                TextBoxStock.Text = .Item("PRODUCT_STOCK_IN_HAND") & ""
                TextBoxBeginingStock.Text = .Item("PRODUCT_BEGINING_STOCK") & ""
                ' These three columns are coalesced in the query, so they can be assigned without
                ' & "".
                TextBoxBeginingStockCostPrice.Text = .Item("BeginingStockCostPrice")
                TextBoxBeginingStockSalesPrice.Text = .Item("BeginingStockSalesPrice")
                TextBoxProductLabel.Text = .Item("ProductLabel")
                ' A product saved without a manufacturing date keeps the picker's date.
                If Not IsDBNull(.Item("PRODUCT_MANUFACTURING_DATE")) Then DateTimePickerManufacture.Value = .Item("PRODUCT_MANUFACTURING_DATE")
                TextBoxMotherProduct.Text = .Item("MOTHER_PRODUCT") & ""
                TextBoxProductQuantity1.Text = Val(.Item("ProductQuantity1"))
                ' The price field shows quantity times unit price, not the stored price; quantity
                ' 3 and price 2.5 display 7.5, and a quantity of 0 always displays 0.
                TextBoxProductPrice1.Text = Val(.Item("ProductQuantity1")) * Val(.Item("ProductPrice1"))
                TextBoxProductQuantity2.Text = Val(.Item("ProductQuantity2"))
                TextBoxProductPrice2.Text = Val(.Item("ProductQuantity2")) * Val(.Item("ProductPrice2"))
                TextBoxProductQuantity3.Text = Val(.Item("ProductQuantity3"))
                TextBoxProductPrice3.Text = Val(.Item("ProductQuantity3")) * Val(.Item("ProductPrice3"))
                TextBoxProductQuantity4.Text = Val(.Item("ProductQuantity4"))
                TextBoxProductPrice4.Text = Val(.Item("ProductQuantity4")) * Val(.Item("ProductPrice4"))
                TextBoxProductQuantity5.Text = Val(.Item("ProductQuantity5"))
                TextBoxProductPrice5.Text = Val(.Item("ProductQuantity5")) * Val(.Item("ProductPrice5"))
                TextBoxProductQuantity6.Text = Val(.Item("ProductQuantity6"))
                TextBoxProductPrice6.Text = Val(.Item("ProductQuantity6")) * Val(.Item("ProductPrice6"))
                ' IsHotItem and Vatable are coalesced to 0 and 1, so a missing value leaves hot
                ' item unchecked and vatable checked.
                CheckBoxHotItem.Checked = .Item("IsHotItem")
                TextBoxHotItemQuantity.Text = Val(.Item("HotItemQuantity"))
                TextBoxMRPVATP.Text = Val(.Item("MRPVatP"))
                CheckBoxVatable.Checked = .Item("Vatable")
            End With
        Catch exp As Exception
            ' Any failure, including one in the grid reads, only shows the message; fields
            ' assigned before the failing line keep their new values.
            MessageBox.Show(exp.Message(), RegisterMicrosoftVisualStudio.belnelor)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the current cell's row rather than the event's row index; a DBNull code leaves
    ''' txtProductCode unchanged.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        Dim mycell As DataGridViewCell
        mycell = DataGridView1.CurrentCell
        If IsDBNull(DataGridView1.Item("PRODUCT_CODE", mycell.RowIndex).Value) Then
        Else
            txtProductCode.Text = DataGridView1.Item("PRODUCT_CODE", mycell.RowIndex).Value
        End If
    End Sub
    ''' <summary>
    ''' A double-click on the grid empties txtProductCode.
    ''' </summary>
    Private Sub DataGridView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick
        txtProductCode.Text = ""
    End Sub

    ''' <summary>
    ''' Hovering turns the save caption red and leaving restores black, as a visual cue only.
    ''' </summary>
    Private Sub btnSave_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.MouseHover
        btnSave.ForeColor = Color.Red
    End Sub
    Private Sub btnSave_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.MouseLeave
        btnSave.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Cost with VAT is cost plus cost times VAT percent, rounded to 2 decimals; cost 80 and VAT
    ''' 7.5 give 80 + 6 = 86, and Val reads blank or non-numeric text as 0, so a blank VAT shows the
    ''' plain cost.
    ''' </summary>
    Private Sub TextBoxUnitCost_TextChanged(sender As Object, e As EventArgs) Handles TextBoxUnitCost.TextChanged
        LabelCostWithVat.Text = Math.Round(Val(TextBoxUnitCost.Text) + Val(TextBoxUnitCost.Text) * Val(TextBoxVAT.Text) * 0.01, 2)
        CalculateSalesDiscountPrfit()
    End Sub

    ''' <summary>
    ''' A profit change reruns the same sales calculation as a cost change, but leaves
    ''' LabelCostWithVat as it is.
    ''' </summary>
    Private Sub TextBoxProfit_TextChanged(sender As Object, e As EventArgs) Handles TextBoxProfit.TextChanged
        CalculateSalesDiscountPrfit()
    End Sub
End Class
