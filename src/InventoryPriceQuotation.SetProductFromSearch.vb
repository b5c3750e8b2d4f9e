' Adds a product chosen by name as a new line of the price-quotation grid, filling its stock
' details and six quantity/price tiers. The product's data comes from the already loaded
' "spStockStatus" table in dsSales, and its sales unit comes from a separate GetSingleData query
' on the product table. The same tier figures are copied into the grid cells and into twelve
' labels. The row index it writes to is kept in the shared field DatagridProductNameRow. Any error
' is shown in a message box instead of being passed to the caller.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing

Partial Public Class InventoryPriceQuotation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds one quotation line per product, and its cells are addressed by column name.
    ''' </summary>
    Private WithEvents DataGridView1 As System.Windows.Forms.DataGridView

    Private Sub setProductFromSearch(ByVal ProductName As String)
        Try
            ' Skips duplicates: if any row already shows this product name, the method returns
            ' without touching the grid or labels.
            For r As Integer = 0 To DataGridView1.Rows.Count - 1
                If DataGridView1.Item("InventoryName", r).Value = ProductName Then
                    Exit Sub
                End If
            Next

            ' The index is taken before Rows.Add. If the grid shows its built-in new-row
            ' placeholder, Add inserts above it, so the added row takes this index.
            DatagridProductNameRow = DataGridView1.Rows.Count - 1

            ' Apostrophes are doubled so the name stays valid inside the filter's quoted literal,
            ' for example O'Neil becomes O''Neil. Only the first matching row is used.
            foundRows = dsSales.Tables("spStockStatus").Select("PRODUCT_NAME='" & Replace(ProductName, "'", "''") & "'")
            If foundRows.Length > 0 Then



                DataGridView1.Rows.Add()

                DataGridView1.Item("ProductCode", DatagridProductNameRow).Value = foundRows(0)("Product_Code")
                DataGridView1.Item("InventoryName", DatagridProductNameRow).Value = foundRows(0)("PRODUCT_NAME")
                ' A separate query for the sales unit, with the product code escaped in the same
                ' way.
                DataGridView1.Item("Unit", DatagridProductNameRow).Value = (GetSingleData("product", "PRODUCT_SALES_UNIT", "select top 1 PRODUCT_SALES_UNIT from product Where Product_Code='" & Replace(foundRows(0)("Product_Code").ToString(), "'", "''") & "'"))
                DataGridView1.Item("StockQuantity", DatagridProductNameRow).Value = (foundRows(0)("PRODUCT_STOCK_IN_HAND"))
                DataGridView1.Item("AMOUNT", DatagridProductNameRow).Value = foundRows(0)("PRODUCT_SALES_PRICE")
                DataGridView1.Item("VATP", DatagridProductNameRow).Value = foundRows(0)("PRODUCT_VAT")

                DataGridView1.Item("ProductQuantity1", DatagridProductNameRow).Value = Val(foundRows(0)("ProductQuantity1"))
                ' The price column holds the tier's line total, quantity times unit price. For
                ' example, quantity 3 at 12.5 gives 37.5.
                DataGridView1.Item("ProductPrice1", DatagridProductNameRow).Value = Val(foundRows(0)("ProductQuantity1")) * Val(foundRows(0)("ProductPrice1"))

                DataGridView1.Item("ProductQuantity2", DatagridProductNameRow).Value = Val(foundRows(0)("ProductQuantity2"))
                DataGridView1.Item("ProductPrice2", DatagridProductNameRow).Value = Val(foundRows(0)("ProductQuantity2")) * Val(foundRows(0)("ProductPrice2"))

                DataGridView1.Item("ProductQuantity3", DatagridProductNameRow).Value = Val(foundRows(0)("ProductQuantity3"))
                DataGridView1.Item("ProductPrice3", DatagridProductNameRow).Value = Val(foundRows(0)("ProductQuantity3")) * Val(foundRows(0)("ProductPrice3"))

                DataGridView1.Item("ProductQuantity4", DatagridProductNameRow).Value = Val(foundRows(0)("ProductQuantity4"))
                DataGridView1.Item("ProductPrice4", DatagridProductNameRow).Value = Val(foundRows(0)("ProductQuantity4")) * Val(foundRows(0)("ProductPrice4"))

                DataGridView1.Item("ProductQuantity5", DatagridProductNameRow).Value = Val(foundRows(0)("ProductQuantity5"))
                DataGridView1.Item("ProductPrice5", DatagridProductNameRow).Value = Val(foundRows(0)("ProductQuantity5")) * Val(foundRows(0)("ProductPrice5"))

                DataGridView1.Item("ProductQuantity6", DatagridProductNameRow).Value = Val(foundRows(0)("ProductQuantity6"))
                DataGridView1.Item("ProductPrice6", DatagridProductNameRow).Value = Val(foundRows(0)("ProductQuantity6")) * Val(foundRows(0)("ProductPrice6"))

                ' The labels repeat the tier figures for display, with totals formatted to two
                ' decimals, so 37.5 shows as 37.50.
                LabelProductQuantity1.Text = Val(foundRows(0)("ProductQuantity1"))
                LabelProductPrice1.Text = Val(Val(foundRows(0)("ProductQuantity1")) * Val(foundRows(0)("ProductPrice1"))).ToString("N2")

                LabelProductQuantity2.Text = Val(foundRows(0)("ProductQuantity2"))
                LabelProductPrice2.Text = Val(Val(foundRows(0)("ProductQuantity2")) * Val(foundRows(0)("ProductPrice2"))).ToString("N2")

                LabelProductQuantity3.Text = Val(foundRows(0)("ProductQuantity3"))
                LabelProductPrice3.Text = Val(Val(foundRows(0)("ProductQuantity3")) * Val(foundRows(0)("ProductPrice3"))).ToString("N2")

                LabelProductQuantity4.Text = Val(foundRows(0)("ProductQuantity4"))
                LabelProductPrice4.Text = Val(Val(foundRows(0)("ProductQuantity4")) * Val(foundRows(0)("ProductPrice4"))).ToString("N2")

                LabelProductQuantity5.Text = Val(foundRows(0)("ProductQuantity5"))
                LabelProductPrice5.Text = Val(Val(foundRows(0)("ProductQuantity5")) * Val(foundRows(0)("ProductPrice5"))).ToString("N2")

                LabelProductQuantity6.Text = Val(foundRows(0)("ProductQuantity6"))
                LabelProductPrice6.Text = Val(Val(foundRows(0)("ProductQuantity6")) * Val(foundRows(0)("ProductPrice6"))).ToString("N2")

            End If
        Catch ex As Exception
            ' A failure after Rows.Add leaves the new row only partly filled. The message uses
            ' belnelor as its caption.
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
    ''' <summary>
    ''' It has no Handles clause and an empty body, so as shown it reacts to nothing.
    ''' </summary>
    Private Sub TextBoxItemCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

End Class
