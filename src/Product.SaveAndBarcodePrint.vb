Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class Product
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the product shown: a new code is inserted, an existing one is overwritten after
    ''' confirmation, as ProductIngredience saves. The list then shows the saved product.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Nothing is written when NotValidData reports a problem with the entered values.
        If NotValidData() Then Exit Sub
        ' A code with no PRODUCT row gets an INSERT below, and a code that already has a row gets
        ' an UPDATE, so saving the same code twice edits the row instead of duplicating it.
        Dim isNew As Boolean = NoRecordExists("PRODUCT", "PRODUCT_CODE", txtProductCode.Text, "", "")
        If isNew Then
            ' Besides the 63 shared values, the insert takes PRODUCT_STOCK_IN_HAND as the 64th
            ' marker, and getdate() fills the entry date.
            SqlText = "INSERT INTO PRODUCT (PRODUCT_NAME, PRODUCT_NAME_DISPLAY, PRODUCT_DESCRIPTION, PRODUCT_CATEGORY, PRODUCT_SALES_UNIT, PRODUCT_UNIT_COST, PRODUCT_VAT, PRODUCT_PROFIT, PRODUCT_SALES_PRICE, PRODUCT_ACTIVE, PRODUCT_REMARKS, PRODUCT_SAVINGS, PRODUCT_GROUP, PRODUCT_SUB_GROUP, PRODUCT_BRAND, PRODUCT_SUPPLIER, PRODUCT_SL_NO, PRODUCT_MANUFACTURER, PRODUCT_ORIGIN, PRODUCT_MODEL, PRODUCT_WARRANTY, PRODUCT_VALIDITY, PRODUCT_LENGTH, PRODUCT_WIDTH, PRODUCT_HIGHT, PRODUCT_WEIGHT, PRODUCT_REORDER_LEVEL, PRODICT_RED_LEVEL, PRODUCT_EXPIRY_DATE, PRODUCT_SIZE, PRODUCT_COLOR, PRODUCT_BATCH_NUMBER, PRODUCT_STYLE, PRODUCT_DISCOUNT_AMOUNT, PRODUCT_DISCOUNT_PERCENT, PRODUCT_AUTHOR, PRODUCT_BEGINING_STOCK, BeginingStockCostPrice, BeginingStockSalesPrice, PRODUCT_MANUFACTURING_DATE, MOTHER_PRODUCT, " &
                      "ProductQuantity1, ProductPrice1, ProductQuantity2, ProductPrice2, ProductQuantity3, ProductPrice3, ProductQuantity4, ProductPrice4, ProductQuantity5, ProductPrice5, ProductQuantity6, ProductPrice6, IsHotItem, HotItemQuantity, MRPVatP, Vatable, ProductLabel, ProductDepartment, PRODUCT_CALCULATED_UNIT_COST, PRODUCT_CALCULATED_SALES_PRICE, PRODUCT_ENTRY_BY, PRODUCT_CODE, PRODUCT_STOCK_IN_HAND, PRODUCT_ENTRY_DATE) " &
                      "VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,getdate())"
        Else
            ' Answering No leaves the stored row untouched and the form unchanged.
            If MessageBox.Show("Product code already exists, do you want to overwrite?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then Exit Sub
            ' The update never sets PRODUCT_STOCK_IN_HAND, so editing a product keeps its stock in
            ' hand. PRODUCT_CODE moves to the WHERE clause, so its marker comes after
            ' PRODUCT_ENTRY_BY, just as the code column follows it in the insert.
            SqlText = "UPDATE PRODUCT SET PRODUCT_NAME=?, PRODUCT_NAME_DISPLAY=?, PRODUCT_DESCRIPTION=?, PRODUCT_CATEGORY=?, PRODUCT_SALES_UNIT=?, PRODUCT_UNIT_COST=?, PRODUCT_VAT=?, PRODUCT_PROFIT=?, PRODUCT_SALES_PRICE=?, PRODUCT_ACTIVE=?, PRODUCT_REMARKS=?, PRODUCT_SAVINGS=?, PRODUCT_GROUP=?, PRODUCT_SUB_GROUP=?, PRODUCT_BRAND=?, PRODUCT_SUPPLIER=?, PRODUCT_SL_NO=?, PRODUCT_MANUFACTURER=?, PRODUCT_ORIGIN=?, PRODUCT_MODEL=?, PRODUCT_WARRANTY=?, PRODUCT_VALIDITY=?, PRODUCT_LENGTH=?, PRODUCT_WIDTH=?, PRODUCT_HIGHT=?, PRODUCT_WEIGHT=?, PRODUCT_REORDER_LEVEL=?, PRODICT_RED_LEVEL=?, PRODUCT_EXPIRY_DATE=?, PRODUCT_SIZE=?, PRODUCT_COLOR=?, PRODUCT_BATCH_NUMBER=?, PRODUCT_STYLE=?, PRODUCT_DISCOUNT_AMOUNT=?, PRODUCT_DISCOUNT_PERCENT=?, PRODUCT_AUTHOR=?, PRODUCT_BEGINING_STOCK=?, BeginingStockCostPrice=?, BeginingStockSalesPrice=?, PRODUCT_MANUFACTURING_DATE=?, MOTHER_PRODUCT=?, " &
                      "ProductQuantity1=?, ProductPrice1=?, ProductQuantity2=?, ProductPrice2=?, ProductQuantity3=?, ProductPrice3=?, ProductQuantity4=?, ProductPrice4=?, ProductQuantity5=?, ProductPrice5=?, ProductQuantity6=?, ProductPrice6=?, IsHotItem=?, HotItemQuantity=?, MRPVatP=?, Vatable=?, ProductLabel=?, ProductDepartment=?, PRODUCT_CALCULATED_UNIT_COST=?, PRODUCT_CALCULATED_SALES_PRICE=?, PRODUCT_ENTRY_BY=?, PRODUCT_ENTRY_DATE=getdate() WHERE PRODUCT_CODE=?"
        End If
        ' cmd is a field shared with the other database calls, so this replaces whatever command
        ' it held.
        cmd = New OleDbCommand(SqlText, Conn)
        ' OleDb matches ? markers by position, not by name, so the adds below must keep the column
        ' order of both statements.
        With cmd.Parameters
            .AddWithValue("?", TextBoxProductName.Text)
            .AddWithValue("?", TextBoxProductNameDisplay.Text)
            .AddWithValue("?", TextBoxDescription.Text)
            .AddWithValue("?", cboCategory.Text)
            .AddWithValue("?", cboSalesUnit.Text)
            ' CDec, unlike Val, raises an error for empty or non-numeric text, so cost, VAT,
            ' profit and sales price must hold numbers before a save. Val in the other numeric
            ' fields turns such text into 0.
            .AddWithValue("?", CDec(TextBoxUnitCost.Text))
            .AddWithValue("?", CDec(TextBoxVAT.Text))
            .AddWithValue("?", CDec(TextBoxProfit.Text))
            .AddWithValue("?", CDec(TextBoxSalesPrice.Text))
            .AddWithValue("?", CheckBoxActive.Checked)
            .AddWithValue("?", TextBoxRemarks.Text)
            .AddWithValue("?", Val(TextBoxMealSaving.Text))
            .AddWithValue("?", ComboBoxGroup.Text)
            .AddWithValue("?", ComboBoxSubGroup.Text)
            .AddWithValue("?", ComboBoxBrand.Text)
            .AddWithValue("?", ComboBoxSupplier.Text)
            .AddWithValue("?", TextBoxSerialNumber.Text)
            .AddWithValue("?", TextBoxManufacturer.Text)
            .AddWithValue("?", TextBoxOrigin.Text)
            .AddWithValue("?", ComboBoxModel.Text)
            .AddWithValue("?", TextBoxWarranty.Text)
            .AddWithValue("?", TextBoxValidity.Text)
            .AddWithValue("?", Val(TextBoxLength.Text))
            .AddWithValue("?", Val(TextBoxWidth.Text))
            .AddWithValue("?", Val(TextBoxHeight.Text))
            .AddWithValue("?", Val(TextBoxWeight.Text))
            .AddWithValue("?", Val(TextBoxReorderLevel.Text))
            .AddWithValue("?", Val(TextBoxRedLevel.Text))
            ' Only the date part of each picker is stored, so a time of day never reaches the row.
            .AddWithValue("?", DateTimePickerExpiryDate.Value.Date)
            .AddWithValue("?", ComboBoxSize.Text)
            .AddWithValue("?", ComboBoxColor.Text)
            .AddWithValue("?", TextBoxBatchNumber.Text)
            .AddWithValue("?", ComboBoxStyle.Text)
            .AddWithValue("?", Val(TextBoxDiscountAmount.Text))
            .AddWithValue("?", Val(TextBoxDiscountPercent.Text))
            .AddWithValue("?", TextBoxAuthor.Text)
            .AddWithValue("?", Val(TextBoxBeginingStock.Text))
            .AddWithValue("?", Val(TextBoxBeginingStockCostPrice.Text))
            .AddWithValue("?", Val(TextBoxBeginingStockSalesPrice.Text))
            .AddWithValue("?", DateTimePickerManufacture.Value.Date)
            .AddWithValue("?", TextBoxMotherProduct.Text)
            ' The boxes show quantity times unit price (LoadDataFromGrid), so the unit price is kept.
            For Each tier In {TextBoxProductQuantity1, TextBoxProductPrice1, TextBoxProductQuantity2, TextBoxProductPrice2, TextBoxProductQuantity3, TextBoxProductPrice3, TextBoxProductQuantity4, TextBoxProductPrice4, TextBoxProductQuantity5, TextBoxProductPrice5, TextBoxProductQuantity6, TextBoxProductPrice6}
                If tier.Name.Contains("Quantity") Then
                    .AddWithValue("?", Val(tier.Text))
                Else
                    ' The array alternates quantity and price, so the last parameter added is this
                    ' tier's quantity. For example, quantity 3 with the box showing 30 stores 10.
                    ' A zero quantity stores 0 and avoids the division.
                    .AddWithValue("?", If(Val(.Item(.Count - 1).Value) = 0, 0, Val(tier.Text) / Val(.Item(.Count - 1).Value)))
                End If
            Next
            .AddWithValue("?", CheckBoxHotItem.Checked)
            .AddWithValue("?", Val(TextBoxHotItemQuantity.Text))
            .AddWithValue("?", Val(TextBoxMRPVATP.Text))
            .AddWithValue("?", CheckBoxVatable.Checked)
            .AddWithValue("?", TextBoxProductLabel.Text)
            .AddWithValue("?", ComboBoxProductDepartment.Text)
            .AddWithValue("?", Val(TextBoxCalculatedCost.Text))
            .AddWithValue("?", Val(TextBoxCalculatedPrice.Text))
            ' UserName fills PRODUCT_ENTRY_BY on insert and on update, so the last person to save
            ' is recorded.
            .AddWithValue("?", UserName)
            ' In the insert this fills PRODUCT_CODE. In the update it fills the WHERE marker,
            ' which is why it is added last for updates.
            .AddWithValue("?", txtProductCode.Text)
            ' A new product starts with its beginning stock in hand.
            If isNew Then .AddWithValue("?", Val(TextBoxBeginingStock.Text))
        End With
        ' Conn is opened for just this command, and it must be closed on entry, since opening an
        ' open connection raises an error.
        Conn.Open()
        Try
            cmdresults = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        ' Reloading with the saved code lists only that product. LoadDataP then refills the detail
        ' fields from that grid row.
        LoadDataP(ProductListSql(txtProductCode.Text), Trim(txtProductCode.Text))
    End Sub

    ''' <summary>
    ''' LoadDataP for a query whose ? markers take Values in order.
    ''' </summary>
    Private Sub LoadDataP(ByVal SqlText As String, ByVal ParamArray Values() As Object)
        ' A new DataSet on each call means earlier results never mix with this one.
        Dim ds1 As New DataSet
        cmd = New OleDbCommand(SqlText, Conn)
        ' With no values, as ButtonShowAllProduct calls it, the query runs unchanged.
        For Each Value As Object In Values
            cmd.Parameters.AddWithValue("?", Value)
        Next
        da.SelectCommand = cmd
        ' The result is always named PRODUCT, whatever table the query reads.
        da.Fill(ds1, "PRODUCT")
        DataGridView1.Rows.Clear()
        For Each Row As DataRow In ds1.Tables("PRODUCT").Rows
            Dim index As Integer = DataGridView1.Rows.Add()
            For Each Name As String In {"PRODUCT_CODE", "PRODUCT_NAME", "PRODUCT_NAME_DISPLAY", "PRODUCT_GROUP", "PRODUCT_SUB_GROUP", "PRODUCT_COLOR", "PRODUCT_CATEGORY", "PRODUCT_SALES_UNIT", "PRODUCT_UNIT_COST", "PRODUCT_SALES_PRICE", "PRODUCT_BRAND", "PRODUCT_SUPPLIER", "PRODUCT_SERIAL_NUMBER", "ProductDepartment", "PRODUCT_MODEL", "PRODUCT_EXPIRY_DATE", "PRODUCT_SIZE", "PRODUCT_STYLE"}
                ' Every name except PRODUCT_SERIAL_NUMBER must be both a grid column and a query
                ' column, or the row lookup raises an error. The serial column reads
                ' PRODUCT_SL_NO.
                DataGridView1.Item(Name, index).Value = Row(If(Name = "PRODUCT_SERIAL_NUMBER", "PRODUCT_SL_NO", Name))
            Next
        Next
        ' Reset the detail fields to new-product defaults: VAT and profit 0, active and vatable
        ' checked, meal savings "0.00".
        TextBoxProductName.Text = ""
        TextBoxProductNameDisplay.Text = ""
        TextBoxDescription.Text = ""
        cboCategory.Text = ""
        TextBoxUnitCost.Text = ""
        ' This fires TextBoxVAT_TextChanged while unit cost is already empty, so LabelCostWithVat
        ' becomes 0.
        TextBoxVAT.Text = 0
        TextBoxProfit.Text = 0
        ' This fires CalculateSalesDiscountPrfit. If the profit box is enabled, it rewrites the
        ' price as 0 + 0 * 0 = "0.00" and stops at the zero amount, so the box ends as "0.00", not
        ' empty.
        TextBoxSalesPrice.Text = ""
        CheckBoxActive.Checked = True
        TextBoxRemarks.Text = ""
        TextBoxMealSaving.Text = "0.00"
        ' Both discount boxes run the same calculation through TextBoxCalculatedCost_TextChanged.
        TextBoxDiscountAmount.Text = ""
        TextBoxDiscountPercent.Text = ""
        TextBoxAuthor.Text = ""
        ' Setting 0 satisfies the numeric checks in the stock TextChanged handlers, so they do not
        ' rewrite these boxes.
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

        ' Clear every used-item mark, so ticks from the previously shown product do not carry
        ' over.
        With DataGridView2
            ' Each cleared cell fires DataGridView2_CellValueChanged. Once all ticks are off, the
            ' calculated cost becomes 0.
            For i As Integer = 0 To .Rows.Count - 1
                .Item("USED_ITEM", i).Value = False
                .Item("QUANITY_USED", i).Value = ""
            Next
        End With
        ' With an empty result there is no row to read, so the defaults above stay in place.
        If ds1.Tables("PRODUCT").Rows.Count > 0 Then LoadDataFromGrid()
    End Sub

    ''' <summary>The list query of ButtonShowAllProduct, narrowed to the code ? when one is given.</summary>
    Private Function ProductListSql(ByVal code As String) As String
        ' The filter is added only for a non-empty code, so the caller must pass the code as the
        ' single value for the ? marker.
        Return "SELECT PRODUCT_CODE, PRODUCT_NAME, PRODUCT_NAME_DISPLAY,PRODUCT_COLOR,PRODUCT_SUPPLIER, [PRODUCT_GROUP], [PRODUCT_SUB_GROUP], PRODUCT_SALES_PRICE, PRODUCT_EXPIRY_DATE, PRODUCT_SL_NO, PRODUCT_MODEL, PRODUCT_BRAND, PRODUCT_CATEGORY, PRODUCT_SALES_UNIT,PRODUCT_SIZE,PRODUCT_STYLE,PRODUCT_STOCK_IN_HAND,PRODUCT_BEGINING_STOCK,PRODUCT_UNIT_COST, Coalesce(ProductDepartment,'') as ProductDepartment FROM PRODUCT" &
            If(code = "", "", " WHERE PRODUCT_CODE = ?")
    End Function

    ''' <summary>Typing a code that exists shows that product, as ProductIngredience does.</summary>
    Private Sub txtProductCode_TextChanged(sender As Object, e As EventArgs) Handles txtProductCode.TextChanged
        ' This runs on every keystroke, and only text matching an existing code loads a product.
        ' Empty or unknown codes leave the form as typed.
        If txtProductCode.Text = "" OrElse NoRecordExists("PRODUCT", "PRODUCT_CODE", Trim(txtProductCode.Text), "", "") Then Exit Sub
        LoadDataP(ProductListSql(txtProductCode.Text), Trim(txtProductCode.Text))
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Clicking a row header gives column -1, which has no header text to read. A column-header
        ' click still picks the search column.
        If e.ColumnIndex < 0 Then Exit Sub
        ' dgv and col are read by TextBoxSearchValue_KeyPress, so this click decides which grid
        ' column Enter searches.
        dgv = DataGridView1
        col = e.ColumnIndex
        GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(col).HeaderText
    End Sub

    ''' <summary>Ticking an ingredient or changing its quantity works out the product's calculated cost.</summary>
    Private Sub DataGridView2_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellValueChanged
        ' Header cell changes have row -1 and do not trigger a recount.
        If e.RowIndex < 0 Then Exit Sub
        Dim total As Double = 0
        For Each row As DataGridViewRow In DataGridView2.Rows
            ' A Nothing tick counts as unticked. Appending "" turns a Nothing cost or quantity
            ' into "", which Val reads as 0. For example, a ticked row with cost 2.5 and quantity
            ' 4 adds 10.
            If Not row.IsNewRow AndAlso CBool(If(row.Cells("USED_ITEM").Value, False)) Then total += Val(row.Cells("INGREDIENCE_UNIT_COST").Value & "") * Val(row.Cells("QUANITY_USED").Value & "")
        Next
        ' Setting this text fires TextBoxCalculatedCost_TextChanged, which reruns the price and
        ' discount calculation.
        TextBoxCalculatedCost.Text = total
    End Sub

    ''' <summary>
    ''' One handler serves cost, discount amount and discount percent, so a change to any of them
    ''' updates the derived boxes.
    ''' </summary>
    Private Sub TextBoxCalculatedCost_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCalculatedCost.TextChanged, TextBoxDiscountAmount.TextChanged, TextBoxDiscountPercent.TextChanged
        CalculateSalesDiscountPrfit()
    End Sub

    ''' <summary>As the profit and sales price labels do: one of amount and percent is typed, the other worked out.</summary>
    Private Sub LabelDiscount_Click(sender As Object, e As EventArgs) Handles LabelDiscount.Click
        ' The order matters: percent takes amount's old state, and amount then takes the opposite.
        ' Afterward exactly one box is enabled, whatever states they started in.
        TextBoxDiscountPercent.Enabled = TextBoxDiscountAmount.Enabled
        TextBoxDiscountAmount.Enabled = Not TextBoxDiscountPercent.Enabled
    End Sub

    ''' <summary>A name typed into a list that lacks it is added to that list, as cboSalesUnit_LostFocus does.</summary>
    Private Sub ComboBoxGroup_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxGroup.LostFocus, ComboBoxSubGroup.LostFocus, ComboBoxStyle.LostFocus, ComboBoxSize.LostFocus, ComboBoxColor.LostFocus, ComboBoxModel.LostFocus, cboCategory.LostFocus, ComboBoxBrand.LostFocus, ComboBoxSupplier.LostFocus
        ' Several combo boxes share this handler, so the box that lost focus comes from sender.
        Dim combo As ComboBox = CType(sender, ComboBox)
        Dim str1 As String = Trim(combo.Text)
        ' Only non-empty text that no list item matches goes on to the save prompt.
        If str1 = "" OrElse combo.FindStringExact(str1) >= 0 Then Exit Sub
        If MessageBox.Show("New list value, Do you want to save this?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        If combo Is ComboBoxSupplier Then
            ' Suppliers are kept in PARTY, not in a code list. The new code is the highest numeric
            ' PARTY_CODE plus 1, or 101 when there is none. For example, 250 gives 251.
            Dim code As String = GetSingleData("PARTY", "Code", "Select max(PARTY_CODE) Code from PARTY where isnumeric(PARTY_CODE)<>0")
            cmd = New OleDbCommand("INSERT INTO PARTY (PARTY_CODE, PARTY_NAME, PARTY_ACTIVE) VALUES (?,?,1)", Conn)
            cmd.Parameters.AddWithValue("?", CStr(Val(If(code = "", "100", code)) + 1))
            cmd.Parameters.AddWithValue("?", str1)
            Conn.Open()
            Try
                cmdresults = cmd.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            Conn.Close()
            ' SUPPLIER here only names the DataSet table for the reload. The rows come from PARTY.
            tblName = "SUPPLIER"
            SqlText = "SELECT PARTY_CODE, PARTY_NAME FROM PARTY"
        Else
            ' Every handled box except the supplier needs an entry here. A box added to the
            ' Handles list without one makes this lookup raise KeyNotFoundException.
            tblName = New Dictionary(Of Control, String) From {{ComboBoxGroup, "PRODUCT_GROUP"}, {ComboBoxSubGroup, "PRODUCT_SUB_GROUP"}, {ComboBoxStyle, "PRODUCT_STYLE"}, {ComboBoxSize, "PRODUCT_SIZE"}, {ComboBoxColor, "PRODUCT_COLOR"}, {ComboBoxModel, "PRODUCT_MODEL"}, {cboCategory, "PRODUCT_CATEGORY"}, {ComboBoxBrand, "PRODUCT_BRAND"}}(combo)
            InsertNewValue(tblName, "Code", "Select max(Code) Code from " & tblName & " where isnumeric(Code)<>0", str1, " ")
            SqlText = "SELECT CODE, NAME FROM " & tblName & " ORDER BY CODE"
        End If
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        ' Clearing first stops Fill from appending the reloaded rows to the cached ones.
        If ds.Tables(tblName) IsNot Nothing Then ds.Tables(tblName).Clear()
        da.Fill(ds, tblName)
        ' Supplier rows carry PARTY_NAME, while the code lists carry NAME.
        PopulateComboV2(combo, ds.Tables(tblName), If(combo Is ComboBoxSupplier, "PARTY_NAME", "NAME"))
        ' The typed value is put back after the list is rebuilt.
        combo.Text = str1
    End Sub

    Private Sub ButtonBarcodeOption_Click(sender As Object, e As EventArgs) Handles ButtonBarcodeOption.Click
        ' Each click flips the barcode print options between shown and hidden.
        GroupBoxBarcodePrint.Visible = Not GroupBoxBarcodePrint.Visible
    End Sub

    Private Sub ButtonBarcodePrint_Click(sender As Object, e As EventArgs) Handles ButtonBarcodePrint.Click
        ReportBarCodeV5()
    End Sub
End Class
