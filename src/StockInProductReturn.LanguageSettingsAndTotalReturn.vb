' Keeps the return grid's row amounts and the two total boxes in step while cells are edited,
' switches the form's captions between Bengali and English, limits the stock view to
' administrators, and clears the entry fields and both grids on request. A change in a return-grid
' cell caps the row amount at quantity times unit price less the discount percent. If the return
' quantity changed, the handler also clamps it to the sold quantity and recomputes the amount.
' Both totals are then refreshed through the two summing functions, which strip thousands
' separators before parsing. Writing a cell from inside the handler raises the same event again,
' so most edits run the handler more than once.
Imports System.Data.DataTable
Imports System.Data.SqlClient
Imports ClassLibraryMicrosoftVisualStudio
Imports System.Drawing
Partial Public Class StockInProductReturn
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Amounts are written with "N2", which adds group separators, so commas are removed before
    ''' Val; otherwise Val("1,234.50") would stop at the comma and give 1.
    ''' </summary>
    Private Sub DataGridView2_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellValueChanged
        Try
            ' A row index of -1 means the header row, which has no values to check.
            If (e.RowIndex = -1) Then
                Exit Sub
            End If
            ' Cap check, for example quantity 3, price 100 and discount 10 give 300 - 30 = 270, so
            ' a typed amount of 300 is reset to "270.00" while 250 is kept. Writing the value
            ' raises CellValueChanged again for the amount column; in that nested call the amount
            ' equals the cap, so the check fails and only the totals refresh.
            If (Val(Convert.ToString(DataGridView2.Item("RETURN_AMOUNT", e.RowIndex).Value).Replace(",", "")) > Val(Val(DataGridView2.Item("RETURN_QUNTITY", e.RowIndex).Value) * Val(DataGridView2.Item("RETURN_UNIT_PRICE", e.RowIndex).Value) - (Val(DataGridView2.Item("RETURN_QUNTITY", e.RowIndex).Value) * Val(DataGridView2.Item("RETURN_UNIT_PRICE", e.RowIndex).Value) * Val(DataGridView2.Item("RETURN_DISCOUNT_P", e.RowIndex).Value)) / 100)) Then
                DataGridView2.Item("RETURN_AMOUNT", e.RowIndex).Value = Val(Val(DataGridView2.Item("RETURN_QUNTITY", e.RowIndex).Value) * Val(DataGridView2.Item("RETURN_UNIT_PRICE", e.RowIndex).Value) - (Val(DataGridView2.Item("RETURN_QUNTITY", e.RowIndex).Value) * Val(DataGridView2.Item("RETURN_UNIT_PRICE", e.RowIndex).Value) * Val(DataGridView2.Item("RETURN_DISCOUNT_P", e.RowIndex).Value)) / 100).ToString("N2")
            End If
            ' Edits to any column other than return quantity only refresh the totals. The Double
            ' results reach Text through implicit conversion, so they show no N2 grouping.
            If Not e.ColumnIndex = DataGridView2.Columns("RETURN_QUNTITY").Index Then
                TextBoxTotalAmount.Text = getTotalReturn()
                TextBoxTotalAmountCash.Text = getTotalReturnCash()

                Exit Sub
            End If
            ' For example, a sold quantity of 5 and a typed return of 8 set the cell back to 5.
            ' That write re-enters this handler for the quantity column, which recomputes the
            ' amount in the nested pass.
            If (Val(DataGridView2.Item("RETURN_QUNTITY", e.RowIndex).Value) > Val(DataGridView2.Item("RETURN_SALE_QUANTITY", e.RowIndex).Value)) Then
                DataGridView2.Item("RETURN_QUNTITY", e.RowIndex).Value = Val(DataGridView2.Item("RETURN_SALE_QUANTITY", e.RowIndex).Value)
            End If
            ' A quantity change always recomputes the amount from the current quantity, price and
            ' discount, so any lower amount typed by hand earlier is replaced.
            DataGridView2.Item("RETURN_AMOUNT", e.RowIndex).Value = Val(Val(DataGridView2.Item("RETURN_QUNTITY", e.RowIndex).Value) * Val(DataGridView2.Item("RETURN_UNIT_PRICE", e.RowIndex).Value) - (Val(DataGridView2.Item("RETURN_QUNTITY", e.RowIndex).Value) * Val(DataGridView2.Item("RETURN_UNIT_PRICE", e.RowIndex).Value) * Val(DataGridView2.Item("RETURN_DISCOUNT_P", e.RowIndex).Value)) / 100).ToString("N2")
            TextBoxTotalAmount.Text = getTotalReturn()
            TextBoxTotalAmountCash.Text = getTotalReturnCash()
        Catch ex As Exception
            ' Any failure, such as a missing column name, is shown to the user and the cell keeps
            ' whatever value it had reached.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Adds the RETURN_AMOUNT cell of every row, skipping cells whose value is Nothing. An empty
    ''' grid gives 0. On an exception the sum gathered so far is returned, not an error.
    ''' </summary>
    Private Function getTotalReturn() As Double
        Dim Total As Double = 0

        Try
            For i = 0 To DataGridView2.Rows.Count - 1
                If Not IsNothing(DataGridView2.Item("RETURN_AMOUNT", i).Value) Then
                    Total += Val(DataGridView2.Item("RETURN_AMOUNT", i).Value.ToString.Replace(",", ""))
                End If
            Next
            Return Total

        Catch ex As Exception
            Return Total
        End Try
    End Function
    ''' <summary>
    ''' Same summing rule as getTotalReturn but over the ReturnAmountCash column. The cell-change
    ''' handler never writes that column, so this total shows whatever values the column already
    ''' holds.
    ''' </summary>
    Private Function getTotalReturnCash() As Double
        Dim Total As Double = 0

        Try
            For i = 0 To DataGridView2.Rows.Count - 1
                If Not IsNothing(DataGridView2.Item("ReturnAmountCash", i).Value) Then
                    Total += Val(DataGridView2.Item("ReturnAmountCash", i).Value.ToString.Replace(",", ""))
                End If
            Next
            Return Total

        Catch ex As Exception
            Return Total
        End Try
    End Function
    ''' <summary>
    ''' Only the exact, case-sensitive code "BN" picks Bengali captions. Any other value, including
    ''' Nothing (compared as an empty string), falls to the English branch.
    ''' </summary>
    Private Sub languageSettings(ByVal SystemLanguage As String)

        If SystemLanguage = "BN" Then

            LabelSaleDateFrom.Text = "তারিখ হতে"
            LabelSaleDateTo.Text = "পর্যন্ত"


            LabelDateFrom.Text = "তারিখ হতে"
            LabelDateTo.Text = "তারিখ পর্যন্ত"

            LabelInvoiceNo.Text = "ইনভয়েস"
            LabelCode.Text = "কোড"
            LabelName.Text = "নাম"
            LabelPrice.Text = "মূল্য"
            LabelDiscount.Text = "ডিসকাউন্ট"
            LabelSaleDate.Text = "বিক্রি তারিখ"
            LabelQuantity.Text = "পরিমাণ"
            LabelInvoice.Text = "ইনভয়েস"
            LabelRemarks.Text = "মন্তব্য"
            LabelReturnQty.Text = "ফেরত সংখ্যা"
            LabelAdjustAmount.Text = "ফেরত/সমন্বয় পরিমাণের মূল্য"

            INVOICE_NUMBER.HeaderText = "ইনভয়েস নং"
            PRODUCT_NAME.HeaderText = "পণ্যের নাম"
            SALES_DATE.HeaderText = "বিক্রি তারিখ"
            Quantity.HeaderText = "পরিমাণ"
            SALE_AMOUNT.HeaderText = "বিক্রি পরিমাণ"
            DISCOUNT_AMOUNT.HeaderText = "ডিস্কাউন্ট"
            DISCOUNT_P.HeaderText = "ডিস্ক%"
            SALES_PERSON.HeaderText = "বিক্রেতা"
            UNIT_PRICE.HeaderText = "দর"
            CustomerName.HeaderText = "ক্রেতা"
            ITEM_CODE.HeaderText = "কোড"

            RETURN_INVOICE_NUMBER.HeaderText = "ইনভয়েস"
            RETURN_PRODUCT_NAME.HeaderText = "নাম"
            RETURN_UNIT_PRICE.HeaderText = "দর"
            RETURN_DISCOUNT_AMOUNT.HeaderText = "ডিস্কাউন্ট"
            RETURN_DISCOUNT_P.HeaderText = "ডিস্ক%"
            RETURN_SALE_QUANTITY.HeaderText = "পরিমাণ"
            RETURN_QUNTITY.HeaderText = "ফেরত"
            RETURN_AMOUNT.HeaderText = "মূল্য"
            RETURN_REMARKS.HeaderText = "মন্তব্য"
            RETURN_SALES_DATE.HeaderText = "বিক্রি তারিখ"
            RETURN_ITEM_CODE.HeaderText = "কোড"
            RETURN_DATE.HeaderText = "ফেরত তারিখ"

            ProductNameReturn.HeaderText = "নাম"
            ReturnQty.HeaderText = "পরিমাণ"
            SaleReturnAmount.HeaderText = "মূল্য"
            REMARKS.HeaderText = "মন্তব্য"
            SALE_DATE.HeaderText = "বিক্রি তারিখ"
            SALE_PRICE.HeaderText = "বিক্রি মূল্য"
            SaleInvoiceNo.HeaderText = "ইনভয়েস"
            PRODUCT_CODE.HeaderText = "কোড"
            ENTRY_BY.HeaderText = "এন্ট্রি করেছে"

            ButtonShowSales.Text = "দেখাও"
            ButtonShow.Text = "দেখাও"
            btnSave.Text = "ফেরত"
            ButtonSaleReturReport.Text = "বিক্রি ফেরত রিপোর্ট"
            ButtonPrintReceipt.Text = "রিসিপ্ট প্রিন্ট"
            ' Only labels placed directly on the form are enlarged, not labels inside containers.
            ' Each call with "BN" adds another 3 to the size, and the English branch does not
            ' reset it.
            For Each item In Me.Controls.OfType(Of Label)()
                item.Font = New Font(item.Font.Name, item.Font.Size + 3, item.Font.Style, item.Font.Unit)

            Next
        Else


            ' English captions for the same labels, grid headers and buttons as the branch above,
            ' so a control added to one branch needs its text in the other.
            LabelSaleDateFrom.Text = "Date From"
            LabelSaleDateTo.Text = "To"


            LabelDateFrom.Text = "Date From"
            LabelDateTo.Text = "Date To"

            LabelInvoiceNo.Text = "Invoice No"
            LabelCode.Text = "Code"
            LabelName.Text = "Name"
            LabelPrice.Text = "Price"
            LabelDiscount.Text = "Discount"
            LabelSaleDate.Text = "Sale Date"
            LabelQuantity.Text = "Quantity"
            LabelInvoice.Text = "Invoice"
            LabelRemarks.Text = "Remarks"
            LabelReturnQty.Text = "Return Qty"
            LabelAdjustAmount.Text = "Return/Adjust Amount for this item quantity"

            INVOICE_NUMBER.HeaderText = "Invoice No"
            PRODUCT_NAME.HeaderText = "Product Name"
            SALES_DATE.HeaderText = "Sale Date"
            Quantity.HeaderText = "Quantity"
            SALE_AMOUNT.HeaderText = "Sale Amount"
            DISCOUNT_AMOUNT.HeaderText = "Discount Amount"
            DISCOUNT_P.HeaderText = "Disc%"
            SALES_PERSON.HeaderText = "Sales Person"
            UNIT_PRICE.HeaderText = "Unit Price"
            CustomerName.HeaderText = "CustomerName"
            ITEM_CODE.HeaderText = "Item Code"

            RETURN_INVOICE_NUMBER.HeaderText = "Inv No"
            RETURN_PRODUCT_NAME.HeaderText = "Product Name"
            RETURN_UNIT_PRICE.HeaderText = "Unit Price"
            RETURN_DISCOUNT_AMOUNT.HeaderText = "Discount"
            RETURN_DISCOUNT_P.HeaderText = "Disc%"
            RETURN_SALE_QUANTITY.HeaderText = "Sale Qty"
            RETURN_QUNTITY.HeaderText = "Return Qty"
            RETURN_AMOUNT.HeaderText = "Amount"
            RETURN_REMARKS.HeaderText = "Remarks"
            RETURN_SALES_DATE.HeaderText = "Sale Date"
            RETURN_ITEM_CODE.HeaderText = "Item Code"
            RETURN_DATE.HeaderText = "Return Date"

            ProductNameReturn.HeaderText = "Product Name"
            ReturnQty.HeaderText = "Quantity"
            SaleReturnAmount.HeaderText = "Amount"
            REMARKS.HeaderText = "Remarks"
            SALE_DATE.HeaderText = "Sale Date"
            SALE_PRICE.HeaderText = "Sale Price"
            SaleInvoiceNo.HeaderText = "Invoice No"
            PRODUCT_CODE.HeaderText = "Product Code"
            ENTRY_BY.HeaderText = "Entry By"

            ButtonShowSales.Text = "Show"
            ButtonShow.Text = "Show"
            btnSave.Text = "Return"
            ButtonSaleReturReport.Text = "Sale Return Report"
            ButtonPrintReceipt.Text = "Print Receipt"
        End If


    End Sub
    Private Sub FilterInventoryManagement_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    End Sub

    Private Sub DataGridViewMaterialReceive_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewMaterialReceive.CellContentClick

    End Sub


    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub DataGridView2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick

    End Sub

    ''' <summary>
    ''' The stock view opens only when the user type, compared in lower case, is "administrator".
    ''' For any other type the click has no effect.
    ''' </summary>
    Private Sub ButtonStock_Click(sender As Object, e As EventArgs) Handles ButtonStock.Click
        If RegisterMicrosoftVisualStudio.UserType.ToLower = "administrator" Then
            ShowItemStock(TextBoxItem.Text)
        End If

    End Sub


    Private Sub TextBoxItemCode_TextChanged(sender As Object, e As EventArgs) Handles TextBoxItemCode.TextChanged

    End Sub

    ''' <summary>
    ''' Clears the product entry boxes and every row of both grids. Clearing rows does not raise
    ''' CellValueChanged, so the two total boxes keep their last values.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        txtProductCode.Text = ""
        TextBoxProductName.Text = ""
        TextBoxSaleDate.Text = ""
        TextBoxSalePrice.Text = ""
        TextBoxRemarks.Text = ""
        TextBoxQuantity.Text = ""
        TextBoxDiscount.Text = ""


        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()

    End Sub

    Private Sub TextBoxSearchTrack_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchTrack.TextChanged

    End Sub

End Class
